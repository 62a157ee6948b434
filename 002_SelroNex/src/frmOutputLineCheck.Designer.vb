<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOutputLineCheck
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOutputLineCheck))
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.ledASC1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledUSB = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledASC2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledASC3 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledASC4 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledAud1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledAud2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTL1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTL2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtBitPattern = New System.Windows.Forms.TextBox()
        Me.comPort = New System.IO.Ports.SerialPort(Me.components)
        Me.cmdOpenPort = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rtfInstructions = New System.Windows.Forms.RichTextBox()
        Me.ledKeyPad4 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledKeyPad3 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledKeyPad1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledMic2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledMic1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledOpto3 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledOpto1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledKeyPad2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledOpto2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledOpto4 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.tmrStartOutputLineCheck = New System.Windows.Forms.Timer(Me.components)
        CType(Me.ledASC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledUSB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledASC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledASC3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledASC4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledAud1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledAud2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTL2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ledKeyPad4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledKeyPad3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledKeyPad1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledMic2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledMic1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledOpto3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledOpto1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledKeyPad2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledOpto2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledOpto4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdOK.Location = New System.Drawing.Point(394, 224)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "&Done"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'ledASC1
        '
        Me.ledASC1.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledASC1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledASC1.Location = New System.Drawing.Point(437, -1)
        Me.ledASC1.Name = "ledASC1"
        Me.ledASC1.OffColor = System.Drawing.Color.DarkRed
        Me.ledASC1.OnColor = System.Drawing.Color.Red
        Me.ledASC1.Size = New System.Drawing.Size(28, 28)
        Me.ledASC1.TabIndex = 1
        '
        'ledUSB
        '
        Me.ledUSB.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledUSB.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledUSB.Location = New System.Drawing.Point(37, 39)
        Me.ledUSB.Name = "ledUSB"
        Me.ledUSB.Size = New System.Drawing.Size(30, 30)
        Me.ledUSB.TabIndex = 2
        Me.ledUSB.Visible = False
        '
        'ledASC2
        '
        Me.ledASC2.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledASC2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledASC2.Location = New System.Drawing.Point(414, -1)
        Me.ledASC2.Name = "ledASC2"
        Me.ledASC2.OffColor = System.Drawing.Color.DarkRed
        Me.ledASC2.OnColor = System.Drawing.Color.Red
        Me.ledASC2.Size = New System.Drawing.Size(28, 28)
        Me.ledASC2.TabIndex = 3
        '
        'ledASC3
        '
        Me.ledASC3.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledASC3.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledASC3.Location = New System.Drawing.Point(391, -1)
        Me.ledASC3.Name = "ledASC3"
        Me.ledASC3.OffColor = System.Drawing.Color.DarkRed
        Me.ledASC3.OnColor = System.Drawing.Color.Red
        Me.ledASC3.Size = New System.Drawing.Size(28, 28)
        Me.ledASC3.TabIndex = 4
        '
        'ledASC4
        '
        Me.ledASC4.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledASC4.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledASC4.Location = New System.Drawing.Point(368, -1)
        Me.ledASC4.Name = "ledASC4"
        Me.ledASC4.OffColor = System.Drawing.Color.DarkRed
        Me.ledASC4.OnColor = System.Drawing.Color.Red
        Me.ledASC4.Size = New System.Drawing.Size(28, 28)
        Me.ledASC4.TabIndex = 5
        '
        'ledAud1
        '
        Me.ledAud1.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledAud1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledAud1.Location = New System.Drawing.Point(345, -1)
        Me.ledAud1.Name = "ledAud1"
        Me.ledAud1.OffColor = System.Drawing.Color.DarkRed
        Me.ledAud1.OnColor = System.Drawing.Color.Red
        Me.ledAud1.Size = New System.Drawing.Size(28, 28)
        Me.ledAud1.TabIndex = 6
        '
        'ledAud2
        '
        Me.ledAud2.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledAud2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledAud2.Location = New System.Drawing.Point(322, -1)
        Me.ledAud2.Name = "ledAud2"
        Me.ledAud2.OffColor = System.Drawing.Color.DarkRed
        Me.ledAud2.OnColor = System.Drawing.Color.Red
        Me.ledAud2.Size = New System.Drawing.Size(28, 28)
        Me.ledAud2.TabIndex = 7
        '
        'ledTTL1
        '
        Me.ledTTL1.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTL1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTL1.Location = New System.Drawing.Point(299, -1)
        Me.ledTTL1.Name = "ledTTL1"
        Me.ledTTL1.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTL1.OnColor = System.Drawing.Color.Red
        Me.ledTTL1.Size = New System.Drawing.Size(28, 28)
        Me.ledTTL1.TabIndex = 8
        '
        'ledTTL2
        '
        Me.ledTTL2.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTL2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTL2.Location = New System.Drawing.Point(276, -1)
        Me.ledTTL2.Name = "ledTTL2"
        Me.ledTTL2.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTL2.OnColor = System.Drawing.Color.Red
        Me.ledTTL2.Size = New System.Drawing.Size(28, 28)
        Me.ledTTL2.TabIndex = 9
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(2, 79)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(467, 108)
        Me.PictureBox1.TabIndex = 10
        Me.PictureBox1.TabStop = False
        '
        'txtBitPattern
        '
        Me.txtBitPattern.Location = New System.Drawing.Point(508, 9)
        Me.txtBitPattern.Name = "txtBitPattern"
        Me.txtBitPattern.Size = New System.Drawing.Size(123, 20)
        Me.txtBitPattern.TabIndex = 11
        Me.txtBitPattern.TabStop = False
        Me.txtBitPattern.Text = "00000000"
        Me.txtBitPattern.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'comPort
        '
        Me.comPort.BaudRate = 19200
        Me.comPort.PortName = "COM8"
        '
        'cmdOpenPort
        '
        Me.cmdOpenPort.Location = New System.Drawing.Point(74, 46)
        Me.cmdOpenPort.Name = "cmdOpenPort"
        Me.cmdOpenPort.Size = New System.Drawing.Size(75, 23)
        Me.cmdOpenPort.TabIndex = 12
        Me.cmdOpenPort.Text = "Open Port"
        Me.cmdOpenPort.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdOpenPort)
        Me.GroupBox1.Controls.Add(Me.ledUSB)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 388)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(393, 100)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Stuff to hide"
        Me.GroupBox1.Visible = False
        '
        'rtfInstructions
        '
        Me.rtfInstructions.BackColor = System.Drawing.Color.White
        Me.rtfInstructions.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtfInstructions.Location = New System.Drawing.Point(3, 6)
        Me.rtfInstructions.Name = "rtfInstructions"
        Me.rtfInstructions.ReadOnly = True
        Me.rtfInstructions.Size = New System.Drawing.Size(465, 67)
        Me.rtfInstructions.TabIndex = 41
        Me.rtfInstructions.Text = resources.GetString("rtfInstructions.Text")
        '
        'ledKeyPad4
        '
        Me.ledKeyPad4.BackColor = System.Drawing.Color.White
        Me.ledKeyPad4.Enabled = False
        Me.ledKeyPad4.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad4.Location = New System.Drawing.Point(-1, -1)
        Me.ledKeyPad4.Name = "ledKeyPad4"
        Me.ledKeyPad4.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad4.TabIndex = 48
        '
        'ledKeyPad3
        '
        Me.ledKeyPad3.BackColor = System.Drawing.Color.White
        Me.ledKeyPad3.Enabled = False
        Me.ledKeyPad3.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad3.Location = New System.Drawing.Point(22, -1)
        Me.ledKeyPad3.Name = "ledKeyPad3"
        Me.ledKeyPad3.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad3.TabIndex = 47
        '
        'ledKeyPad1
        '
        Me.ledKeyPad1.BackColor = System.Drawing.Color.White
        Me.ledKeyPad1.Enabled = False
        Me.ledKeyPad1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad1.Location = New System.Drawing.Point(68, -1)
        Me.ledKeyPad1.Name = "ledKeyPad1"
        Me.ledKeyPad1.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad1.TabIndex = 45
        '
        'ledMic2
        '
        Me.ledMic2.BackColor = System.Drawing.Color.White
        Me.ledMic2.Enabled = False
        Me.ledMic2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledMic2.Location = New System.Drawing.Point(91, -1)
        Me.ledMic2.Name = "ledMic2"
        Me.ledMic2.Size = New System.Drawing.Size(28, 28)
        Me.ledMic2.TabIndex = 42
        '
        'ledMic1
        '
        Me.ledMic1.BackColor = System.Drawing.Color.White
        Me.ledMic1.Enabled = False
        Me.ledMic1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledMic1.Location = New System.Drawing.Point(114, -1)
        Me.ledMic1.Name = "ledMic1"
        Me.ledMic1.Size = New System.Drawing.Size(28, 28)
        Me.ledMic1.TabIndex = 49
        '
        'Led1
        '
        Me.Led1.BackColor = System.Drawing.Color.White
        Me.Led1.Enabled = False
        Me.Led1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led1.Location = New System.Drawing.Point(137, -1)
        Me.Led1.Name = "Led1"
        Me.Led1.Size = New System.Drawing.Size(28, 28)
        Me.Led1.TabIndex = 52
        '
        'Led2
        '
        Me.Led2.BackColor = System.Drawing.Color.White
        Me.Led2.Enabled = False
        Me.Led2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led2.Location = New System.Drawing.Point(160, -1)
        Me.Led2.Name = "Led2"
        Me.Led2.Size = New System.Drawing.Size(28, 28)
        Me.Led2.TabIndex = 53
        '
        'ledOpto3
        '
        Me.ledOpto3.BackColor = System.Drawing.Color.White
        Me.ledOpto3.Enabled = False
        Me.ledOpto3.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto3.Location = New System.Drawing.Point(207, -1)
        Me.ledOpto3.Name = "ledOpto3"
        Me.ledOpto3.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto3.TabIndex = 50
        '
        'ledOpto1
        '
        Me.ledOpto1.BackColor = System.Drawing.Color.White
        Me.ledOpto1.Enabled = False
        Me.ledOpto1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto1.Location = New System.Drawing.Point(253, -1)
        Me.ledOpto1.Name = "ledOpto1"
        Me.ledOpto1.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto1.TabIndex = 43
        '
        'ledKeyPad2
        '
        Me.ledKeyPad2.BackColor = System.Drawing.Color.White
        Me.ledKeyPad2.Enabled = False
        Me.ledKeyPad2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad2.Location = New System.Drawing.Point(45, -1)
        Me.ledKeyPad2.Name = "ledKeyPad2"
        Me.ledKeyPad2.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad2.TabIndex = 46
        '
        'ledOpto2
        '
        Me.ledOpto2.BackColor = System.Drawing.Color.White
        Me.ledOpto2.Enabled = False
        Me.ledOpto2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto2.Location = New System.Drawing.Point(230, -1)
        Me.ledOpto2.Name = "ledOpto2"
        Me.ledOpto2.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto2.TabIndex = 44
        '
        'ledOpto4
        '
        Me.ledOpto4.BackColor = System.Drawing.Color.White
        Me.ledOpto4.Enabled = False
        Me.ledOpto4.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto4.Location = New System.Drawing.Point(184, -1)
        Me.ledOpto4.Name = "ledOpto4"
        Me.ledOpto4.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto4.TabIndex = 51
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.ledKeyPad4)
        Me.Panel1.Controls.Add(Me.ledOpto4)
        Me.Panel1.Controls.Add(Me.ledKeyPad3)
        Me.Panel1.Controls.Add(Me.ledASC1)
        Me.Panel1.Controls.Add(Me.ledASC2)
        Me.Panel1.Controls.Add(Me.ledOpto2)
        Me.Panel1.Controls.Add(Me.ledASC3)
        Me.Panel1.Controls.Add(Me.ledKeyPad1)
        Me.Panel1.Controls.Add(Me.ledASC4)
        Me.Panel1.Controls.Add(Me.ledKeyPad2)
        Me.Panel1.Controls.Add(Me.ledAud1)
        Me.Panel1.Controls.Add(Me.ledMic2)
        Me.Panel1.Controls.Add(Me.ledAud2)
        Me.Panel1.Controls.Add(Me.ledOpto1)
        Me.Panel1.Controls.Add(Me.ledTTL2)
        Me.Panel1.Controls.Add(Me.ledMic1)
        Me.Panel1.Controls.Add(Me.ledTTL1)
        Me.Panel1.Controls.Add(Me.ledOpto3)
        Me.Panel1.Controls.Add(Me.Led1)
        Me.Panel1.Controls.Add(Me.Led2)
        Me.Panel1.Location = New System.Drawing.Point(2, 187)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(467, 27)
        Me.Panel1.TabIndex = 54
        '
        'tmrStartOutputLineCheck
        '
        Me.tmrStartOutputLineCheck.Interval = 500
        '
        'frmOutputLineCheck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdOK
        Me.ClientSize = New System.Drawing.Size(474, 252)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.rtfInstructions)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtBitPattern)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOutputLineCheck"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Output Line Check"
        CType(Me.ledASC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledUSB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledASC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledASC3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledASC4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledAud1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledAud2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTL2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.ledKeyPad4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledKeyPad3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledKeyPad1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledMic2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledMic1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledOpto3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledOpto1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledKeyPad2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledOpto2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledOpto4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents ledASC1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledUSB As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledASC2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledASC3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledASC4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledAud1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledAud2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTL1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTL2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents txtBitPattern As System.Windows.Forms.TextBox
    Friend WithEvents comPort As System.IO.Ports.SerialPort
    Friend WithEvents cmdOpenPort As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rtfInstructions As System.Windows.Forms.RichTextBox
    Friend WithEvents ledKeyPad4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledMic2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledMic1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tmrStartOutputLineCheck As System.Windows.Forms.Timer
End Class
