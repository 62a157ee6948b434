<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplash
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSplash))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblSerial = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblUser = New System.Windows.Forms.Label()
        Me.lblOrg = New System.Windows.Forms.Label()
        Me.tmrSplash = New System.Windows.Forms.Timer(Me.components)
        Me.comPort = New System.IO.Ports.SerialPort(Me.components)
        Me.tmrStartInputLineCheck = New System.Windows.Forms.Timer(Me.components)
        Me.txtPotValue = New System.Windows.Forms.TextBox()
        Me.valAudioIn1 = New System.Windows.Forms.TextBox()
        Me.valOpto1 = New System.Windows.Forms.TextBox()
        Me.valOpto2 = New System.Windows.Forms.TextBox()
        Me.valAudioOut1 = New System.Windows.Forms.TextBox()
        Me.valOpto3 = New System.Windows.Forms.TextBox()
        Me.valOpto4 = New System.Windows.Forms.TextBox()
        Me.valAudioOut2 = New System.Windows.Forms.TextBox()
        Me.valAudioIn2 = New System.Windows.Forms.TextBox()
        Me.cmdRefresh = New System.Windows.Forms.Button()
        Me.rtbReceived = New System.Windows.Forms.RichTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblSerial)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(503, 320)
        Me.Panel1.TabIndex = 7
        '
        'lblSerial
        '
        Me.lblSerial.AutoSize = True
        Me.lblSerial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSerial.Location = New System.Drawing.Point(96, 212)
        Me.lblSerial.Name = "lblSerial"
        Me.lblSerial.Size = New System.Drawing.Size(39, 13)
        Me.lblSerial.TabIndex = 18
        Me.lblSerial.Text = "Serial"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(220, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(277, 25)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Northwind Timing Suite v2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(251, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(244, 26)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Copyright © 2003-2016 Northwind Timing Ltd" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "All rights reserve" & _
    "d"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(178, 88)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(9, 272)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(482, 39)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(56, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(133, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "This product is licensed to:"
        '
        'lblUser
        '
        Me.lblUser.AutoSize = True
        Me.lblUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUser.Location = New System.Drawing.Point(97, 169)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(33, 13)
        Me.lblUser.TabIndex = 5
        Me.lblUser.Text = "User"
        '
        'lblOrg
        '
        Me.lblOrg.AutoSize = True
        Me.lblOrg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrg.Location = New System.Drawing.Point(97, 191)
        Me.lblOrg.Name = "lblOrg"
        Me.lblOrg.Size = New System.Drawing.Size(27, 13)
        Me.lblOrg.TabIndex = 6
        Me.lblOrg.Text = "Org"
        '
        'tmrSplash
        '
        Me.tmrSplash.Enabled = True
        '
        'comPort
        '
        Me.comPort.BaudRate = 19200
        '
        'tmrStartInputLineCheck
        '
        Me.tmrStartInputLineCheck.Interval = 500
        '
        'txtPotValue
        '
        Me.txtPotValue.Location = New System.Drawing.Point(563, 68)
        Me.txtPotValue.Multiline = True
        Me.txtPotValue.Name = "txtPotValue"
        Me.txtPotValue.Size = New System.Drawing.Size(231, 89)
        Me.txtPotValue.TabIndex = 73
        Me.txtPotValue.TabStop = False
        Me.txtPotValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'valAudioIn1
        '
        Me.valAudioIn1.Location = New System.Drawing.Point(641, 42)
        Me.valAudioIn1.Name = "valAudioIn1"
        Me.valAudioIn1.Size = New System.Drawing.Size(33, 20)
        Me.valAudioIn1.TabIndex = 90
        Me.valAudioIn1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'valOpto1
        '
        Me.valOpto1.Location = New System.Drawing.Point(563, 42)
        Me.valOpto1.Name = "valOpto1"
        Me.valOpto1.Size = New System.Drawing.Size(33, 20)
        Me.valOpto1.TabIndex = 83
        Me.valOpto1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'valOpto2
        '
        Me.valOpto2.Location = New System.Drawing.Point(602, 42)
        Me.valOpto2.Name = "valOpto2"
        Me.valOpto2.Size = New System.Drawing.Size(33, 20)
        Me.valOpto2.TabIndex = 84
        Me.valOpto2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'valAudioOut1
        '
        Me.valAudioOut1.Location = New System.Drawing.Point(680, 42)
        Me.valAudioOut1.Name = "valAudioOut1"
        Me.valAudioOut1.Size = New System.Drawing.Size(33, 20)
        Me.valAudioOut1.TabIndex = 88
        Me.valAudioOut1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'valOpto3
        '
        Me.valOpto3.Location = New System.Drawing.Point(563, 16)
        Me.valOpto3.Name = "valOpto3"
        Me.valOpto3.Size = New System.Drawing.Size(33, 20)
        Me.valOpto3.TabIndex = 85
        Me.valOpto3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'valOpto4
        '
        Me.valOpto4.Location = New System.Drawing.Point(602, 16)
        Me.valOpto4.Name = "valOpto4"
        Me.valOpto4.Size = New System.Drawing.Size(33, 20)
        Me.valOpto4.TabIndex = 86
        Me.valOpto4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'valAudioOut2
        '
        Me.valAudioOut2.Location = New System.Drawing.Point(680, 16)
        Me.valAudioOut2.Name = "valAudioOut2"
        Me.valAudioOut2.Size = New System.Drawing.Size(33, 20)
        Me.valAudioOut2.TabIndex = 87
        Me.valAudioOut2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'valAudioIn2
        '
        Me.valAudioIn2.Location = New System.Drawing.Point(641, 16)
        Me.valAudioIn2.Name = "valAudioIn2"
        Me.valAudioIn2.Size = New System.Drawing.Size(33, 20)
        Me.valAudioIn2.TabIndex = 89
        Me.valAudioIn2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Location = New System.Drawing.Point(563, 297)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(75, 23)
        Me.cmdRefresh.TabIndex = 91
        Me.cmdRefresh.Text = "Resfresh"
        Me.cmdRefresh.UseVisualStyleBackColor = True
        '
        'rtbReceived
        '
        Me.rtbReceived.Location = New System.Drawing.Point(563, 169)
        Me.rtbReceived.Name = "rtbReceived"
        Me.rtbReceived.Size = New System.Drawing.Size(229, 122)
        Me.rtbReceived.TabIndex = 92
        Me.rtbReceived.Text = ""
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(374, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(121, 13)
        Me.Label5.TabIndex = 93
        Me.Label5.Text = "Release Candidate RC4"
        '
        'frmSplash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(503, 320)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.rtbReceived)
        Me.Controls.Add(Me.cmdRefresh)
        Me.Controls.Add(Me.valAudioIn1)
        Me.Controls.Add(Me.valOpto1)
        Me.Controls.Add(Me.valOpto2)
        Me.Controls.Add(Me.valAudioOut1)
        Me.Controls.Add(Me.valOpto3)
        Me.Controls.Add(Me.valOpto4)
        Me.Controls.Add(Me.valAudioOut2)
        Me.Controls.Add(Me.valAudioIn2)
        Me.Controls.Add(Me.txtPotValue)
        Me.Controls.Add(Me.lblOrg)
        Me.Controls.Add(Me.lblUser)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSplash"
        Me.Opacity = 0R
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents lblOrg As System.Windows.Forms.Label
    Friend WithEvents tmrSplash As System.Windows.Forms.Timer
    Friend WithEvents lblSerial As System.Windows.Forms.Label
    Friend WithEvents comPort As System.IO.Ports.SerialPort
    Friend WithEvents tmrStartInputLineCheck As System.Windows.Forms.Timer
    Friend WithEvents txtPotValue As System.Windows.Forms.TextBox
    Friend WithEvents valAudioIn1 As System.Windows.Forms.TextBox
    Friend WithEvents valOpto1 As System.Windows.Forms.TextBox
    Friend WithEvents valOpto2 As System.Windows.Forms.TextBox
    Friend WithEvents valAudioOut1 As System.Windows.Forms.TextBox
    Friend WithEvents valOpto3 As System.Windows.Forms.TextBox
    Friend WithEvents valOpto4 As System.Windows.Forms.TextBox
    Friend WithEvents valAudioOut2 As System.Windows.Forms.TextBox
    Friend WithEvents valAudioIn2 As System.Windows.Forms.TextBox
    Friend WithEvents cmdRefresh As System.Windows.Forms.Button
    Friend WithEvents rtbReceived As System.Windows.Forms.RichTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label

End Class
