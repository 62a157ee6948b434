<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOutputLineCheckTTLe
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOutputLineCheckTTLe))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ledKeyPad4 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledMic1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledMic2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLIn1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLIn2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledOpto1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledOpto2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledOpto3 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledOpto4 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledKeyPad1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLeOut8 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledKeyPad2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLeOut7 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledKeyPad3 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLeOut6 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLe2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLeOut5 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLe3 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLeOut1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLe4 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLeOut4 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLe5 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLeOut2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLe6 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLeOut3 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLe7 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTL1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLe8 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTL2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLe1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledAud2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledASC1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledAud1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledASC2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledASC4 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledASC3 = New NationalInstruments.UI.WindowsForms.Led()
        Me.btnDisconnect = New System.Windows.Forms.Button()
        Me.rtfInstructions = New System.Windows.Forms.RichTextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtBitPattern = New System.Windows.Forms.TextBox()
        Me.comPort = New System.IO.Ports.SerialPort(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmdOpenPort = New System.Windows.Forms.Button()
        Me.ledUSB = New NationalInstruments.UI.WindowsForms.Led()
        Me.tmrStartOutputLineCheck = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1.SuspendLayout()
        CType(Me.ledKeyPad4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledMic1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledMic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLIn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLIn2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledOpto1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledOpto2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledOpto3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledOpto4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledKeyPad1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLeOut8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledKeyPad2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLeOut7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledKeyPad3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLeOut6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLe2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLeOut5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLe3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLeOut1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLe4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLeOut4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLe5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLeOut2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLe6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLeOut3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLe7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLe8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTL2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLe1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledAud2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledASC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledAud1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledASC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledASC4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledASC3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ledUSB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.ledKeyPad4)
        Me.Panel1.Controls.Add(Me.ledMic1)
        Me.Panel1.Controls.Add(Me.ledMic2)
        Me.Panel1.Controls.Add(Me.ledTTLIn1)
        Me.Panel1.Controls.Add(Me.ledTTLIn2)
        Me.Panel1.Controls.Add(Me.ledOpto1)
        Me.Panel1.Controls.Add(Me.ledOpto2)
        Me.Panel1.Controls.Add(Me.ledOpto3)
        Me.Panel1.Controls.Add(Me.ledOpto4)
        Me.Panel1.Controls.Add(Me.ledKeyPad1)
        Me.Panel1.Controls.Add(Me.ledTTLeOut8)
        Me.Panel1.Controls.Add(Me.ledKeyPad2)
        Me.Panel1.Controls.Add(Me.ledTTLeOut7)
        Me.Panel1.Controls.Add(Me.ledKeyPad3)
        Me.Panel1.Controls.Add(Me.ledTTLeOut6)
        Me.Panel1.Controls.Add(Me.ledTTLe2)
        Me.Panel1.Controls.Add(Me.ledTTLeOut5)
        Me.Panel1.Controls.Add(Me.ledTTLe3)
        Me.Panel1.Controls.Add(Me.ledTTLeOut1)
        Me.Panel1.Controls.Add(Me.ledTTLe4)
        Me.Panel1.Controls.Add(Me.ledTTLeOut4)
        Me.Panel1.Controls.Add(Me.ledTTLe5)
        Me.Panel1.Controls.Add(Me.ledTTLeOut2)
        Me.Panel1.Controls.Add(Me.ledTTLe6)
        Me.Panel1.Controls.Add(Me.ledTTLeOut3)
        Me.Panel1.Controls.Add(Me.ledTTLe7)
        Me.Panel1.Controls.Add(Me.ledTTL1)
        Me.Panel1.Controls.Add(Me.ledTTLe8)
        Me.Panel1.Controls.Add(Me.ledTTL2)
        Me.Panel1.Controls.Add(Me.ledTTLe1)
        Me.Panel1.Controls.Add(Me.ledAud2)
        Me.Panel1.Controls.Add(Me.ledASC1)
        Me.Panel1.Controls.Add(Me.ledAud1)
        Me.Panel1.Controls.Add(Me.ledASC2)
        Me.Panel1.Controls.Add(Me.ledASC4)
        Me.Panel1.Controls.Add(Me.ledASC3)
        Me.Panel1.Location = New System.Drawing.Point(1, 194)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(869, 27)
        Me.Panel1.TabIndex = 184
        '
        'ledKeyPad4
        '
        Me.ledKeyPad4.BackColor = System.Drawing.Color.White
        Me.ledKeyPad4.Enabled = False
        Me.ledKeyPad4.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad4.Location = New System.Drawing.Point(0, -1)
        Me.ledKeyPad4.Name = "ledKeyPad4"
        Me.ledKeyPad4.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad4.TabIndex = 137
        '
        'ledMic1
        '
        Me.ledMic1.BackColor = System.Drawing.Color.White
        Me.ledMic1.Enabled = False
        Me.ledMic1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledMic1.Location = New System.Drawing.Point(265, -1)
        Me.ledMic1.Name = "ledMic1"
        Me.ledMic1.Size = New System.Drawing.Size(28, 28)
        Me.ledMic1.TabIndex = 138
        '
        'ledMic2
        '
        Me.ledMic2.BackColor = System.Drawing.Color.White
        Me.ledMic2.Enabled = False
        Me.ledMic2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledMic2.Location = New System.Drawing.Point(241, -1)
        Me.ledMic2.Name = "ledMic2"
        Me.ledMic2.Size = New System.Drawing.Size(28, 28)
        Me.ledMic2.TabIndex = 131
        '
        'ledTTLIn1
        '
        Me.ledTTLIn1.BackColor = System.Drawing.Color.White
        Me.ledTTLIn1.Enabled = False
        Me.ledTTLIn1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLIn1.Location = New System.Drawing.Point(218, -1)
        Me.ledTTLIn1.Name = "ledTTLIn1"
        Me.ledTTLIn1.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLIn1.TabIndex = 142
        '
        'ledTTLIn2
        '
        Me.ledTTLIn2.BackColor = System.Drawing.Color.White
        Me.ledTTLIn2.Enabled = False
        Me.ledTTLIn2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLIn2.Location = New System.Drawing.Point(193, -1)
        Me.ledTTLIn2.Name = "ledTTLIn2"
        Me.ledTTLIn2.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLIn2.TabIndex = 141
        '
        'ledOpto1
        '
        Me.ledOpto1.BackColor = System.Drawing.Color.White
        Me.ledOpto1.Enabled = False
        Me.ledOpto1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto1.Location = New System.Drawing.Point(169, -1)
        Me.ledOpto1.Name = "ledOpto1"
        Me.ledOpto1.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto1.TabIndex = 132
        '
        'ledOpto2
        '
        Me.ledOpto2.BackColor = System.Drawing.Color.White
        Me.ledOpto2.Enabled = False
        Me.ledOpto2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto2.Location = New System.Drawing.Point(145, -1)
        Me.ledOpto2.Name = "ledOpto2"
        Me.ledOpto2.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto2.TabIndex = 133
        '
        'ledOpto3
        '
        Me.ledOpto3.BackColor = System.Drawing.Color.White
        Me.ledOpto3.Enabled = False
        Me.ledOpto3.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto3.Location = New System.Drawing.Point(121, -1)
        Me.ledOpto3.Name = "ledOpto3"
        Me.ledOpto3.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto3.TabIndex = 139
        '
        'ledOpto4
        '
        Me.ledOpto4.BackColor = System.Drawing.Color.White
        Me.ledOpto4.Enabled = False
        Me.ledOpto4.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto4.Location = New System.Drawing.Point(96, -1)
        Me.ledOpto4.Name = "ledOpto4"
        Me.ledOpto4.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto4.TabIndex = 140
        '
        'ledKeyPad1
        '
        Me.ledKeyPad1.BackColor = System.Drawing.Color.White
        Me.ledKeyPad1.Enabled = False
        Me.ledKeyPad1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad1.Location = New System.Drawing.Point(73, -1)
        Me.ledKeyPad1.Name = "ledKeyPad1"
        Me.ledKeyPad1.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad1.TabIndex = 134
        '
        'ledTTLeOut8
        '
        Me.ledTTLeOut8.BackColor = System.Drawing.Color.White
        Me.ledTTLeOut8.Enabled = False
        Me.ledTTLeOut8.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.ledTTLeOut8.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLeOut8.Location = New System.Drawing.Point(672, -1)
        Me.ledTTLeOut8.Name = "ledTTLeOut8"
        Me.ledTTLeOut8.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTLeOut8.OnColor = System.Drawing.Color.Red
        Me.ledTTLeOut8.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLeOut8.TabIndex = 170
        '
        'ledKeyPad2
        '
        Me.ledKeyPad2.BackColor = System.Drawing.Color.White
        Me.ledKeyPad2.Enabled = False
        Me.ledKeyPad2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad2.Location = New System.Drawing.Point(49, -1)
        Me.ledKeyPad2.Name = "ledKeyPad2"
        Me.ledKeyPad2.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad2.TabIndex = 135
        '
        'ledTTLeOut7
        '
        Me.ledTTLeOut7.BackColor = System.Drawing.Color.White
        Me.ledTTLeOut7.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.ledTTLeOut7.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLeOut7.Location = New System.Drawing.Point(696, -1)
        Me.ledTTLeOut7.Name = "ledTTLeOut7"
        Me.ledTTLeOut7.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTLeOut7.OnColor = System.Drawing.Color.Red
        Me.ledTTLeOut7.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLeOut7.TabIndex = 169
        '
        'ledKeyPad3
        '
        Me.ledKeyPad3.BackColor = System.Drawing.Color.White
        Me.ledKeyPad3.Enabled = False
        Me.ledKeyPad3.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad3.Location = New System.Drawing.Point(24, -1)
        Me.ledKeyPad3.Name = "ledKeyPad3"
        Me.ledKeyPad3.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad3.TabIndex = 136
        '
        'ledTTLeOut6
        '
        Me.ledTTLeOut6.BackColor = System.Drawing.Color.White
        Me.ledTTLeOut6.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.ledTTLeOut6.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLeOut6.Location = New System.Drawing.Point(720, -1)
        Me.ledTTLeOut6.Name = "ledTTLeOut6"
        Me.ledTTLeOut6.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTLeOut6.OnColor = System.Drawing.Color.Red
        Me.ledTTLeOut6.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLeOut6.TabIndex = 168
        '
        'ledTTLe2
        '
        Me.ledTTLe2.BackColor = System.Drawing.Color.White
        Me.ledTTLe2.Enabled = False
        Me.ledTTLe2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe2.Location = New System.Drawing.Point(434, -1)
        Me.ledTTLe2.Name = "ledTTLe2"
        Me.ledTTLe2.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe2.TabIndex = 144
        '
        'ledTTLeOut5
        '
        Me.ledTTLeOut5.BackColor = System.Drawing.Color.White
        Me.ledTTLeOut5.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.ledTTLeOut5.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLeOut5.Location = New System.Drawing.Point(744, -1)
        Me.ledTTLeOut5.Name = "ledTTLeOut5"
        Me.ledTTLeOut5.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTLeOut5.OnColor = System.Drawing.Color.Red
        Me.ledTTLeOut5.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLeOut5.TabIndex = 167
        '
        'ledTTLe3
        '
        Me.ledTTLe3.BackColor = System.Drawing.Color.White
        Me.ledTTLe3.Enabled = False
        Me.ledTTLe3.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe3.Location = New System.Drawing.Point(410, -1)
        Me.ledTTLe3.Name = "ledTTLe3"
        Me.ledTTLe3.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe3.TabIndex = 145
        '
        'ledTTLeOut1
        '
        Me.ledTTLeOut1.BackColor = System.Drawing.Color.White
        Me.ledTTLeOut1.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.ledTTLeOut1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLeOut1.Location = New System.Drawing.Point(840, -1)
        Me.ledTTLeOut1.Name = "ledTTLeOut1"
        Me.ledTTLeOut1.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTLeOut1.OnColor = System.Drawing.Color.Red
        Me.ledTTLeOut1.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLeOut1.TabIndex = 163
        '
        'ledTTLe4
        '
        Me.ledTTLe4.BackColor = System.Drawing.Color.White
        Me.ledTTLe4.Enabled = False
        Me.ledTTLe4.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe4.Location = New System.Drawing.Point(386, -1)
        Me.ledTTLe4.Name = "ledTTLe4"
        Me.ledTTLe4.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe4.TabIndex = 146
        '
        'ledTTLeOut4
        '
        Me.ledTTLeOut4.BackColor = System.Drawing.Color.White
        Me.ledTTLeOut4.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.ledTTLeOut4.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLeOut4.Location = New System.Drawing.Point(768, -1)
        Me.ledTTLeOut4.Name = "ledTTLeOut4"
        Me.ledTTLeOut4.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTLeOut4.OnColor = System.Drawing.Color.Red
        Me.ledTTLeOut4.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLeOut4.TabIndex = 166
        '
        'ledTTLe5
        '
        Me.ledTTLe5.BackColor = System.Drawing.Color.White
        Me.ledTTLe5.Enabled = False
        Me.ledTTLe5.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe5.Location = New System.Drawing.Point(362, -1)
        Me.ledTTLe5.Name = "ledTTLe5"
        Me.ledTTLe5.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe5.TabIndex = 147
        '
        'ledTTLeOut2
        '
        Me.ledTTLeOut2.BackColor = System.Drawing.Color.White
        Me.ledTTLeOut2.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.ledTTLeOut2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLeOut2.Location = New System.Drawing.Point(816, -1)
        Me.ledTTLeOut2.Name = "ledTTLeOut2"
        Me.ledTTLeOut2.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTLeOut2.OnColor = System.Drawing.Color.Red
        Me.ledTTLeOut2.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLeOut2.TabIndex = 164
        '
        'ledTTLe6
        '
        Me.ledTTLe6.BackColor = System.Drawing.Color.White
        Me.ledTTLe6.Enabled = False
        Me.ledTTLe6.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe6.Location = New System.Drawing.Point(337, -1)
        Me.ledTTLe6.Name = "ledTTLe6"
        Me.ledTTLe6.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe6.TabIndex = 148
        '
        'ledTTLeOut3
        '
        Me.ledTTLeOut3.BackColor = System.Drawing.Color.White
        Me.ledTTLeOut3.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.ledTTLeOut3.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLeOut3.Location = New System.Drawing.Point(792, -1)
        Me.ledTTLeOut3.Name = "ledTTLeOut3"
        Me.ledTTLeOut3.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTLeOut3.OnColor = System.Drawing.Color.Red
        Me.ledTTLeOut3.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLeOut3.TabIndex = 165
        '
        'ledTTLe7
        '
        Me.ledTTLe7.BackColor = System.Drawing.Color.White
        Me.ledTTLe7.Enabled = False
        Me.ledTTLe7.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe7.Location = New System.Drawing.Point(313, -1)
        Me.ledTTLe7.Name = "ledTTLe7"
        Me.ledTTLe7.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe7.TabIndex = 149
        '
        'ledTTL1
        '
        Me.ledTTL1.BackColor = System.Drawing.Color.White
        Me.ledTTL1.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.ledTTL1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTL1.Location = New System.Drawing.Point(505, -1)
        Me.ledTTL1.Name = "ledTTL1"
        Me.ledTTL1.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTL1.OnColor = System.Drawing.Color.Red
        Me.ledTTL1.Size = New System.Drawing.Size(28, 28)
        Me.ledTTL1.TabIndex = 161
        '
        'ledTTLe8
        '
        Me.ledTTLe8.BackColor = System.Drawing.Color.White
        Me.ledTTLe8.Enabled = False
        Me.ledTTLe8.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe8.Location = New System.Drawing.Point(289, -1)
        Me.ledTTLe8.Name = "ledTTLe8"
        Me.ledTTLe8.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe8.TabIndex = 150
        '
        'ledTTL2
        '
        Me.ledTTL2.BackColor = System.Drawing.Color.White
        Me.ledTTL2.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.ledTTL2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTL2.Location = New System.Drawing.Point(482, -1)
        Me.ledTTL2.Name = "ledTTL2"
        Me.ledTTL2.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTL2.OnColor = System.Drawing.Color.Red
        Me.ledTTL2.Size = New System.Drawing.Size(28, 28)
        Me.ledTTL2.TabIndex = 162
        '
        'ledTTLe1
        '
        Me.ledTTLe1.BackColor = System.Drawing.Color.White
        Me.ledTTLe1.Enabled = False
        Me.ledTTLe1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe1.Location = New System.Drawing.Point(457, -1)
        Me.ledTTLe1.Name = "ledTTLe1"
        Me.ledTTLe1.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe1.TabIndex = 143
        '
        'ledAud2
        '
        Me.ledAud2.BackColor = System.Drawing.Color.White
        Me.ledAud2.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.ledAud2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledAud2.Location = New System.Drawing.Point(529, -1)
        Me.ledAud2.Name = "ledAud2"
        Me.ledAud2.OffColor = System.Drawing.Color.DarkRed
        Me.ledAud2.OnColor = System.Drawing.Color.Red
        Me.ledAud2.Size = New System.Drawing.Size(28, 28)
        Me.ledAud2.TabIndex = 160
        '
        'ledASC1
        '
        Me.ledASC1.BackColor = System.Drawing.Color.White
        Me.ledASC1.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.ledASC1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledASC1.Location = New System.Drawing.Point(649, -1)
        Me.ledASC1.Name = "ledASC1"
        Me.ledASC1.OffColor = System.Drawing.Color.DarkRed
        Me.ledASC1.OnColor = System.Drawing.Color.Red
        Me.ledASC1.Size = New System.Drawing.Size(28, 28)
        Me.ledASC1.TabIndex = 155
        '
        'ledAud1
        '
        Me.ledAud1.BackColor = System.Drawing.Color.White
        Me.ledAud1.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.ledAud1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledAud1.Location = New System.Drawing.Point(552, -1)
        Me.ledAud1.Name = "ledAud1"
        Me.ledAud1.OffColor = System.Drawing.Color.DarkRed
        Me.ledAud1.OnColor = System.Drawing.Color.Red
        Me.ledAud1.Size = New System.Drawing.Size(28, 28)
        Me.ledAud1.TabIndex = 159
        '
        'ledASC2
        '
        Me.ledASC2.BackColor = System.Drawing.Color.White
        Me.ledASC2.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.ledASC2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledASC2.Location = New System.Drawing.Point(624, -1)
        Me.ledASC2.Name = "ledASC2"
        Me.ledASC2.OffColor = System.Drawing.Color.DarkRed
        Me.ledASC2.OnColor = System.Drawing.Color.Red
        Me.ledASC2.Size = New System.Drawing.Size(28, 28)
        Me.ledASC2.TabIndex = 156
        '
        'ledASC4
        '
        Me.ledASC4.BackColor = System.Drawing.Color.White
        Me.ledASC4.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.ledASC4.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledASC4.Location = New System.Drawing.Point(576, -1)
        Me.ledASC4.Name = "ledASC4"
        Me.ledASC4.OffColor = System.Drawing.Color.DarkRed
        Me.ledASC4.OnColor = System.Drawing.Color.Red
        Me.ledASC4.Size = New System.Drawing.Size(28, 28)
        Me.ledASC4.TabIndex = 158
        '
        'ledASC3
        '
        Me.ledASC3.BackColor = System.Drawing.Color.White
        Me.ledASC3.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.ledASC3.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledASC3.Location = New System.Drawing.Point(600, -1)
        Me.ledASC3.Name = "ledASC3"
        Me.ledASC3.OffColor = System.Drawing.Color.DarkRed
        Me.ledASC3.OnColor = System.Drawing.Color.Red
        Me.ledASC3.Size = New System.Drawing.Size(28, 28)
        Me.ledASC3.TabIndex = 157
        '
        'btnDisconnect
        '
        Me.btnDisconnect.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnDisconnect.Location = New System.Drawing.Point(795, 231)
        Me.btnDisconnect.Name = "btnDisconnect"
        Me.btnDisconnect.Size = New System.Drawing.Size(75, 23)
        Me.btnDisconnect.TabIndex = 183
        Me.btnDisconnect.Text = "&Done"
        Me.btnDisconnect.UseVisualStyleBackColor = True
        '
        'rtfInstructions
        '
        Me.rtfInstructions.BackColor = System.Drawing.Color.White
        Me.rtfInstructions.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtfInstructions.Location = New System.Drawing.Point(3, 6)
        Me.rtfInstructions.Name = "rtfInstructions"
        Me.rtfInstructions.ReadOnly = True
        Me.rtfInstructions.Size = New System.Drawing.Size(865, 70)
        Me.rtfInstructions.TabIndex = 181
        Me.rtfInstructions.Text = resources.GetString("rtfInstructions.Text")
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(1, 82)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(869, 109)
        Me.PictureBox1.TabIndex = 182
        Me.PictureBox1.TabStop = False
        '
        'txtBitPattern
        '
        Me.txtBitPattern.Location = New System.Drawing.Point(909, 194)
        Me.txtBitPattern.Name = "txtBitPattern"
        Me.txtBitPattern.Size = New System.Drawing.Size(164, 20)
        Me.txtBitPattern.TabIndex = 185
        Me.txtBitPattern.TabStop = False
        Me.txtBitPattern.Text = "0"
        Me.txtBitPattern.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'comPort
        '
        Me.comPort.BaudRate = 19200
        Me.comPort.PortName = "COM8"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdOpenPort)
        Me.GroupBox1.Controls.Add(Me.ledUSB)
        Me.GroupBox1.Location = New System.Drawing.Point(909, 269)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(393, 100)
        Me.GroupBox1.TabIndex = 186
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Stuff to hide"
        Me.GroupBox1.Visible = False
        '
        'cmdOpenPort
        '
        Me.cmdOpenPort.Location = New System.Drawing.Point(72, 47)
        Me.cmdOpenPort.Name = "cmdOpenPort"
        Me.cmdOpenPort.Size = New System.Drawing.Size(75, 23)
        Me.cmdOpenPort.TabIndex = 12
        Me.cmdOpenPort.Text = "Open Port"
        Me.cmdOpenPort.UseVisualStyleBackColor = True
        '
        'ledUSB
        '
        Me.ledUSB.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.ledUSB.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledUSB.Location = New System.Drawing.Point(35, 40)
        Me.ledUSB.Name = "ledUSB"
        Me.ledUSB.Size = New System.Drawing.Size(30, 30)
        Me.ledUSB.TabIndex = 2
        Me.ledUSB.Visible = False
        '
        'tmrStartOutputLineCheck
        '
        Me.tmrStartOutputLineCheck.Interval = 500
        '
        'frmOutputLineCheckTTLe
        '
        Me.AcceptButton = Me.btnDisconnect
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnDisconnect
        Me.ClientSize = New System.Drawing.Size(874, 258)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtBitPattern)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnDisconnect)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.rtfInstructions)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOutputLineCheckTTLe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Elite Output Line Check"
        Me.Panel1.ResumeLayout(False)
        CType(Me.ledKeyPad4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledMic1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledMic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLIn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLIn2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledOpto1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledOpto2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledOpto3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledOpto4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledKeyPad1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLeOut8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledKeyPad2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLeOut7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledKeyPad3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLeOut6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLe2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLeOut5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLe3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLeOut1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLe4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLeOut4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLe5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLeOut2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLe6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLeOut3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLe7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLe8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTL2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLe1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledAud2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledASC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledAud1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledASC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledASC4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledASC3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.ledUSB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ledKeyPad4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledMic1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledMic2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLIn1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLIn2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLeOut8 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLeOut7 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLeOut6 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLeOut5 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLeOut1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLeOut4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe5 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLeOut2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe6 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLeOut3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe7 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTL1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe8 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTL2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLe1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledAud2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledASC1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledAud1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledASC2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledASC4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledASC3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents btnDisconnect As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents rtfInstructions As System.Windows.Forms.RichTextBox
    Friend WithEvents txtBitPattern As System.Windows.Forms.TextBox
    Friend WithEvents comPort As System.IO.Ports.SerialPort
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdOpenPort As System.Windows.Forms.Button
    Friend WithEvents ledUSB As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents tmrStartOutputLineCheck As System.Windows.Forms.Timer
End Class
