<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReadRotayEncoder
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
        Me.ledKeyPad4 = New NationalInstruments.UI.WindowsForms.Led()
        Me.lblKeyPad4 = New System.Windows.Forms.Label()
        Me.ledKeyPad3 = New NationalInstruments.UI.WindowsForms.Led()
        Me.lblKeyPad3 = New System.Windows.Forms.Label()
        Me.ledKeyPad2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.lblKeyPad2 = New System.Windows.Forms.Label()
        Me.ledKeyPad1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.lblKeyPad1 = New System.Windows.Forms.Label()
        Me.ledOpto4 = New NationalInstruments.UI.WindowsForms.Led()
        Me.lblOpto4 = New System.Windows.Forms.Label()
        Me.ledOpto3 = New NationalInstruments.UI.WindowsForms.Led()
        Me.lblOpto3 = New System.Windows.Forms.Label()
        Me.ledOpto2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.lblOpto2 = New System.Windows.Forms.Label()
        Me.ledOpto1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.lblOpto1 = New System.Windows.Forms.Label()
        Me.ledTTLIn2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.lblTTLIn2 = New System.Windows.Forms.Label()
        Me.ledTTLIn1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.lblTTLIn1 = New System.Windows.Forms.Label()
        Me.ledMic2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.lblMic2 = New System.Windows.Forms.Label()
        Me.ledMic1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.lblMic1 = New System.Windows.Forms.Label()
        Me.ledTTLe8 = New NationalInstruments.UI.WindowsForms.Led()
        Me.lblTTLe8 = New System.Windows.Forms.Label()
        Me.ledTTLe7 = New NationalInstruments.UI.WindowsForms.Led()
        Me.lblTTLe7 = New System.Windows.Forms.Label()
        Me.ledTTLe6 = New NationalInstruments.UI.WindowsForms.Led()
        Me.lblTTLe6 = New System.Windows.Forms.Label()
        Me.ledTTLe5 = New NationalInstruments.UI.WindowsForms.Led()
        Me.lblTTLe5 = New System.Windows.Forms.Label()
        Me.ledTTLe4 = New NationalInstruments.UI.WindowsForms.Led()
        Me.lblTTLe4 = New System.Windows.Forms.Label()
        Me.ledTTLe3 = New NationalInstruments.UI.WindowsForms.Led()
        Me.lblTTLe3 = New System.Windows.Forms.Label()
        Me.ledTTLe2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.lblTTLe2 = New System.Windows.Forms.Label()
        Me.ledTTLe1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.lblTTLe1 = New System.Windows.Forms.Label()
        Me.cmdDone = New System.Windows.Forms.Button()
        Me.comPort = New System.IO.Ports.SerialPort(Me.components)
        Me.SuspendLayout()
        '
        'ledKeyPad4
        '
        Me.ledKeyPad4.Location = New System.Drawing.Point(26, 12)
        Me.ledKeyPad4.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad4.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad4.Name = "ledKeyPad4"
        '
        'lblKeyPad4
        '
        Me.lblKeyPad4.Location = New System.Drawing.Point(12, 42)
        Me.lblKeyPad4.Size = New System.Drawing.Size(56, 13)
        Me.lblKeyPad4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblKeyPad4.Text = "Keypad 4"
        Me.lblKeyPad4.Name = "lblKeyPad4"
        '
        'ledKeyPad3
        '
        Me.ledKeyPad3.Location = New System.Drawing.Point(82, 12)
        Me.ledKeyPad3.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad3.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad3.Name = "ledKeyPad3"
        '
        'lblKeyPad3
        '
        Me.lblKeyPad3.Location = New System.Drawing.Point(68, 42)
        Me.lblKeyPad3.Size = New System.Drawing.Size(56, 13)
        Me.lblKeyPad3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblKeyPad3.Text = "Keypad 3"
        Me.lblKeyPad3.Name = "lblKeyPad3"
        '
        'ledKeyPad2
        '
        Me.ledKeyPad2.Location = New System.Drawing.Point(138, 12)
        Me.ledKeyPad2.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad2.Name = "ledKeyPad2"
        '
        'lblKeyPad2
        '
        Me.lblKeyPad2.Location = New System.Drawing.Point(124, 42)
        Me.lblKeyPad2.Size = New System.Drawing.Size(56, 13)
        Me.lblKeyPad2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblKeyPad2.Text = "Keypad 2"
        Me.lblKeyPad2.Name = "lblKeyPad2"
        '
        'ledKeyPad1
        '
        Me.ledKeyPad1.Location = New System.Drawing.Point(194, 12)
        Me.ledKeyPad1.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad1.Name = "ledKeyPad1"
        '
        'lblKeyPad1
        '
        Me.lblKeyPad1.Location = New System.Drawing.Point(180, 42)
        Me.lblKeyPad1.Size = New System.Drawing.Size(56, 13)
        Me.lblKeyPad1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblKeyPad1.Text = "Keypad 1"
        Me.lblKeyPad1.Name = "lblKeyPad1"
        '
        'ledOpto4
        '
        Me.ledOpto4.Location = New System.Drawing.Point(250, 12)
        Me.ledOpto4.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto4.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto4.Name = "ledOpto4"
        '
        'lblOpto4
        '
        Me.lblOpto4.Location = New System.Drawing.Point(236, 42)
        Me.lblOpto4.Size = New System.Drawing.Size(56, 13)
        Me.lblOpto4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblOpto4.Text = "Opto 4"
        Me.lblOpto4.Name = "lblOpto4"
        '
        'ledOpto3
        '
        Me.ledOpto3.Location = New System.Drawing.Point(306, 12)
        Me.ledOpto3.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto3.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto3.Name = "ledOpto3"
        '
        'lblOpto3
        '
        Me.lblOpto3.Location = New System.Drawing.Point(292, 42)
        Me.lblOpto3.Size = New System.Drawing.Size(56, 13)
        Me.lblOpto3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblOpto3.Text = "Opto 3"
        Me.lblOpto3.Name = "lblOpto3"
        '
        'ledOpto2
        '
        Me.ledOpto2.Location = New System.Drawing.Point(362, 12)
        Me.ledOpto2.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto2.Name = "ledOpto2"
        '
        'lblOpto2
        '
        Me.lblOpto2.Location = New System.Drawing.Point(348, 42)
        Me.lblOpto2.Size = New System.Drawing.Size(56, 13)
        Me.lblOpto2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblOpto2.Text = "Opto 2"
        Me.lblOpto2.Name = "lblOpto2"
        '
        'ledOpto1
        '
        Me.ledOpto1.Location = New System.Drawing.Point(418, 12)
        Me.ledOpto1.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto1.Name = "ledOpto1"
        '
        'lblOpto1
        '
        Me.lblOpto1.Location = New System.Drawing.Point(404, 42)
        Me.lblOpto1.Size = New System.Drawing.Size(56, 13)
        Me.lblOpto1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblOpto1.Text = "Opto 1"
        Me.lblOpto1.Name = "lblOpto1"
        '
        'ledTTLIn2
        '
        Me.ledTTLIn2.Location = New System.Drawing.Point(474, 12)
        Me.ledTTLIn2.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLIn2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLIn2.Name = "ledTTLIn2"
        '
        'lblTTLIn2
        '
        Me.lblTTLIn2.Location = New System.Drawing.Point(460, 42)
        Me.lblTTLIn2.Size = New System.Drawing.Size(56, 13)
        Me.lblTTLIn2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTTLIn2.Text = "TTL in 2"
        Me.lblTTLIn2.Name = "lblTTLIn2"
        '
        'ledTTLIn1
        '
        Me.ledTTLIn1.Location = New System.Drawing.Point(530, 12)
        Me.ledTTLIn1.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLIn1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLIn1.Name = "ledTTLIn1"
        '
        'lblTTLIn1
        '
        Me.lblTTLIn1.Location = New System.Drawing.Point(516, 42)
        Me.lblTTLIn1.Size = New System.Drawing.Size(56, 13)
        Me.lblTTLIn1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTTLIn1.Text = "TTL in 1"
        Me.lblTTLIn1.Name = "lblTTLIn1"
        '
        'ledMic2
        '
        Me.ledMic2.Location = New System.Drawing.Point(586, 12)
        Me.ledMic2.Size = New System.Drawing.Size(28, 28)
        Me.ledMic2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledMic2.Name = "ledMic2"
        '
        'lblMic2
        '
        Me.lblMic2.Location = New System.Drawing.Point(572, 42)
        Me.lblMic2.Size = New System.Drawing.Size(56, 13)
        Me.lblMic2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblMic2.Text = "Mic 2"
        Me.lblMic2.Name = "lblMic2"
        '
        'ledMic1
        '
        Me.ledMic1.Location = New System.Drawing.Point(642, 12)
        Me.ledMic1.Size = New System.Drawing.Size(28, 28)
        Me.ledMic1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledMic1.Name = "ledMic1"
        '
        'lblMic1
        '
        Me.lblMic1.Location = New System.Drawing.Point(628, 42)
        Me.lblMic1.Size = New System.Drawing.Size(56, 13)
        Me.lblMic1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblMic1.Text = "Mic 1"
        Me.lblMic1.Name = "lblMic1"
        '
        'ledTTLe8
        '
        Me.ledTTLe8.Location = New System.Drawing.Point(26, 62)
        Me.ledTTLe8.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe8.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe8.Name = "ledTTLe8"
        Me.ledTTLe8.Visible = False
        '
        'lblTTLe8
        '
        Me.lblTTLe8.Location = New System.Drawing.Point(12, 92)
        Me.lblTTLe8.Size = New System.Drawing.Size(56, 13)
        Me.lblTTLe8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTTLe8.Text = "TTLe in 8"
        Me.lblTTLe8.Name = "lblTTLe8"
        Me.lblTTLe8.Visible = False
        '
        'ledTTLe7
        '
        Me.ledTTLe7.Location = New System.Drawing.Point(82, 62)
        Me.ledTTLe7.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe7.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe7.Name = "ledTTLe7"
        Me.ledTTLe7.Visible = False
        '
        'lblTTLe7
        '
        Me.lblTTLe7.Location = New System.Drawing.Point(68, 92)
        Me.lblTTLe7.Size = New System.Drawing.Size(56, 13)
        Me.lblTTLe7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTTLe7.Text = "TTLe in 7"
        Me.lblTTLe7.Name = "lblTTLe7"
        Me.lblTTLe7.Visible = False
        '
        'ledTTLe6
        '
        Me.ledTTLe6.Location = New System.Drawing.Point(138, 62)
        Me.ledTTLe6.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe6.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe6.Name = "ledTTLe6"
        Me.ledTTLe6.Visible = False
        '
        'lblTTLe6
        '
        Me.lblTTLe6.Location = New System.Drawing.Point(124, 92)
        Me.lblTTLe6.Size = New System.Drawing.Size(56, 13)
        Me.lblTTLe6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTTLe6.Text = "TTLe in 6"
        Me.lblTTLe6.Name = "lblTTLe6"
        Me.lblTTLe6.Visible = False
        '
        'ledTTLe5
        '
        Me.ledTTLe5.Location = New System.Drawing.Point(194, 62)
        Me.ledTTLe5.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe5.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe5.Name = "ledTTLe5"
        Me.ledTTLe5.Visible = False
        '
        'lblTTLe5
        '
        Me.lblTTLe5.Location = New System.Drawing.Point(180, 92)
        Me.lblTTLe5.Size = New System.Drawing.Size(56, 13)
        Me.lblTTLe5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTTLe5.Text = "TTLe in 5"
        Me.lblTTLe5.Name = "lblTTLe5"
        Me.lblTTLe5.Visible = False
        '
        'ledTTLe4
        '
        Me.ledTTLe4.Location = New System.Drawing.Point(250, 62)
        Me.ledTTLe4.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe4.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe4.Name = "ledTTLe4"
        Me.ledTTLe4.Visible = False
        '
        'lblTTLe4
        '
        Me.lblTTLe4.Location = New System.Drawing.Point(236, 92)
        Me.lblTTLe4.Size = New System.Drawing.Size(56, 13)
        Me.lblTTLe4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTTLe4.Text = "TTLe in 4"
        Me.lblTTLe4.Name = "lblTTLe4"
        Me.lblTTLe4.Visible = False
        '
        'ledTTLe3
        '
        Me.ledTTLe3.Location = New System.Drawing.Point(306, 62)
        Me.ledTTLe3.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe3.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe3.Name = "ledTTLe3"
        Me.ledTTLe3.Visible = False
        '
        'lblTTLe3
        '
        Me.lblTTLe3.Location = New System.Drawing.Point(292, 92)
        Me.lblTTLe3.Size = New System.Drawing.Size(56, 13)
        Me.lblTTLe3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTTLe3.Text = "TTLe in 3"
        Me.lblTTLe3.Name = "lblTTLe3"
        Me.lblTTLe3.Visible = False
        '
        'ledTTLe2
        '
        Me.ledTTLe2.Location = New System.Drawing.Point(362, 62)
        Me.ledTTLe2.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe2.Name = "ledTTLe2"
        Me.ledTTLe2.Visible = False
        '
        'lblTTLe2
        '
        Me.lblTTLe2.Location = New System.Drawing.Point(348, 92)
        Me.lblTTLe2.Size = New System.Drawing.Size(56, 13)
        Me.lblTTLe2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTTLe2.Text = "TTLe in 2"
        Me.lblTTLe2.Name = "lblTTLe2"
        Me.lblTTLe2.Visible = False
        '
        'ledTTLe1
        '
        Me.ledTTLe1.Location = New System.Drawing.Point(418, 62)
        Me.ledTTLe1.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe1.Name = "ledTTLe1"
        Me.ledTTLe1.Visible = False
        '
        'lblTTLe1
        '
        Me.lblTTLe1.Location = New System.Drawing.Point(404, 92)
        Me.lblTTLe1.Size = New System.Drawing.Size(56, 13)
        Me.lblTTLe1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTTLe1.Text = "TTLe in 1"
        Me.lblTTLe1.Name = "lblTTLe1"
        Me.lblTTLe1.Visible = False
        '
        'cmdDone
        '
        Me.cmdDone.Location = New System.Drawing.Point(609, 65)
        Me.cmdDone.Size = New System.Drawing.Size(75, 23)
        Me.cmdDone.Text = "&Done"
        Me.cmdDone.Name = "cmdDone"
        '
        'comPort
        '
        '
        'frmReadRotayEncoder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(696, 100)
        Me.AutoSize = True
        Me.Controls.Add(Me.ledKeyPad4)
        Me.Controls.Add(Me.lblKeyPad4)
        Me.Controls.Add(Me.ledKeyPad3)
        Me.Controls.Add(Me.lblKeyPad3)
        Me.Controls.Add(Me.ledKeyPad2)
        Me.Controls.Add(Me.lblKeyPad2)
        Me.Controls.Add(Me.ledKeyPad1)
        Me.Controls.Add(Me.lblKeyPad1)
        Me.Controls.Add(Me.ledOpto4)
        Me.Controls.Add(Me.lblOpto4)
        Me.Controls.Add(Me.ledOpto3)
        Me.Controls.Add(Me.lblOpto3)
        Me.Controls.Add(Me.ledOpto2)
        Me.Controls.Add(Me.lblOpto2)
        Me.Controls.Add(Me.ledOpto1)
        Me.Controls.Add(Me.lblOpto1)
        Me.Controls.Add(Me.ledTTLIn2)
        Me.Controls.Add(Me.lblTTLIn2)
        Me.Controls.Add(Me.ledTTLIn1)
        Me.Controls.Add(Me.lblTTLIn1)
        Me.Controls.Add(Me.ledMic2)
        Me.Controls.Add(Me.lblMic2)
        Me.Controls.Add(Me.ledMic1)
        Me.Controls.Add(Me.lblMic1)
        Me.Controls.Add(Me.ledTTLe8)
        Me.Controls.Add(Me.lblTTLe8)
        Me.Controls.Add(Me.ledTTLe7)
        Me.Controls.Add(Me.lblTTLe7)
        Me.Controls.Add(Me.ledTTLe6)
        Me.Controls.Add(Me.lblTTLe6)
        Me.Controls.Add(Me.ledTTLe5)
        Me.Controls.Add(Me.lblTTLe5)
        Me.Controls.Add(Me.ledTTLe4)
        Me.Controls.Add(Me.lblTTLe4)
        Me.Controls.Add(Me.ledTTLe3)
        Me.Controls.Add(Me.lblTTLe3)
        Me.Controls.Add(Me.ledTTLe2)
        Me.Controls.Add(Me.lblTTLe2)
        Me.Controls.Add(Me.ledTTLe1)
        Me.Controls.Add(Me.lblTTLe1)
        Me.Controls.Add(Me.cmdDone)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReadRotayEncoder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Input Line Check"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ledKeyPad4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents lblKeyPad4 As System.Windows.Forms.Label
    Friend WithEvents ledKeyPad3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents lblKeyPad3 As System.Windows.Forms.Label
    Friend WithEvents ledKeyPad2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents lblKeyPad2 As System.Windows.Forms.Label
    Friend WithEvents ledKeyPad1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents lblKeyPad1 As System.Windows.Forms.Label
    Friend WithEvents ledOpto4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents lblOpto4 As System.Windows.Forms.Label
    Friend WithEvents ledOpto3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents lblOpto3 As System.Windows.Forms.Label
    Friend WithEvents ledOpto2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents lblOpto2 As System.Windows.Forms.Label
    Friend WithEvents ledOpto1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents lblOpto1 As System.Windows.Forms.Label
    Friend WithEvents ledTTLIn2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents lblTTLIn2 As System.Windows.Forms.Label
    Friend WithEvents ledTTLIn1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents lblTTLIn1 As System.Windows.Forms.Label
    Friend WithEvents ledMic2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents lblMic2 As System.Windows.Forms.Label
    Friend WithEvents ledMic1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents lblMic1 As System.Windows.Forms.Label
    Friend WithEvents ledTTLe8 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents lblTTLe8 As System.Windows.Forms.Label
    Friend WithEvents ledTTLe7 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents lblTTLe7 As System.Windows.Forms.Label
    Friend WithEvents ledTTLe6 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents lblTTLe6 As System.Windows.Forms.Label
    Friend WithEvents ledTTLe5 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents lblTTLe5 As System.Windows.Forms.Label
    Friend WithEvents ledTTLe4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents lblTTLe4 As System.Windows.Forms.Label
    Friend WithEvents ledTTLe3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents lblTTLe3 As System.Windows.Forms.Label
    Friend WithEvents ledTTLe2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents lblTTLe2 As System.Windows.Forms.Label
    Friend WithEvents ledTTLe1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents lblTTLe1 As System.Windows.Forms.Label
    Friend WithEvents cmdDone As System.Windows.Forms.Button
    Friend WithEvents comPort As System.IO.Ports.SerialPort
End Class
