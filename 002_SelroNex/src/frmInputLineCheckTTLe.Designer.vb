<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInputLineCheckTTLe
    Inherits frmReadRotayEncoder

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
        Me.SuspendLayout()
        '
        'ledTTLe8
        '
        Me.ledTTLe8.Location = New System.Drawing.Point(26, 62)
        Me.ledTTLe8.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe8.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe8.Name = "ledTTLe8"
        '
        'lblTTLe8
        '
        Me.lblTTLe8.Location = New System.Drawing.Point(12, 92)
        Me.lblTTLe8.Size = New System.Drawing.Size(56, 13)
        Me.lblTTLe8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTTLe8.Text = "TTLe in 8"
        Me.lblTTLe8.Name = "lblTTLe8"
        '
        'ledTTLe7
        '
        Me.ledTTLe7.Location = New System.Drawing.Point(82, 62)
        Me.ledTTLe7.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe7.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe7.Name = "ledTTLe7"
        '
        'lblTTLe7
        '
        Me.lblTTLe7.Location = New System.Drawing.Point(68, 92)
        Me.lblTTLe7.Size = New System.Drawing.Size(56, 13)
        Me.lblTTLe7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTTLe7.Text = "TTLe in 7"
        Me.lblTTLe7.Name = "lblTTLe7"
        '
        'ledTTLe6
        '
        Me.ledTTLe6.Location = New System.Drawing.Point(138, 62)
        Me.ledTTLe6.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe6.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe6.Name = "ledTTLe6"
        '
        'lblTTLe6
        '
        Me.lblTTLe6.Location = New System.Drawing.Point(124, 92)
        Me.lblTTLe6.Size = New System.Drawing.Size(56, 13)
        Me.lblTTLe6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTTLe6.Text = "TTLe in 6"
        Me.lblTTLe6.Name = "lblTTLe6"
        '
        'ledTTLe5
        '
        Me.ledTTLe5.Location = New System.Drawing.Point(194, 62)
        Me.ledTTLe5.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe5.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe5.Name = "ledTTLe5"
        '
        'lblTTLe5
        '
        Me.lblTTLe5.Location = New System.Drawing.Point(180, 92)
        Me.lblTTLe5.Size = New System.Drawing.Size(56, 13)
        Me.lblTTLe5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTTLe5.Text = "TTLe in 5"
        Me.lblTTLe5.Name = "lblTTLe5"
        '
        'ledTTLe4
        '
        Me.ledTTLe4.Location = New System.Drawing.Point(250, 62)
        Me.ledTTLe4.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe4.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe4.Name = "ledTTLe4"
        '
        'lblTTLe4
        '
        Me.lblTTLe4.Location = New System.Drawing.Point(236, 92)
        Me.lblTTLe4.Size = New System.Drawing.Size(56, 13)
        Me.lblTTLe4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTTLe4.Text = "TTLe in 4"
        Me.lblTTLe4.Name = "lblTTLe4"
        '
        'ledTTLe3
        '
        Me.ledTTLe3.Location = New System.Drawing.Point(306, 62)
        Me.ledTTLe3.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe3.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe3.Name = "ledTTLe3"
        '
        'lblTTLe3
        '
        Me.lblTTLe3.Location = New System.Drawing.Point(292, 92)
        Me.lblTTLe3.Size = New System.Drawing.Size(56, 13)
        Me.lblTTLe3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTTLe3.Text = "TTLe in 3"
        Me.lblTTLe3.Name = "lblTTLe3"
        '
        'ledTTLe2
        '
        Me.ledTTLe2.Location = New System.Drawing.Point(362, 62)
        Me.ledTTLe2.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe2.Name = "ledTTLe2"
        '
        'lblTTLe2
        '
        Me.lblTTLe2.Location = New System.Drawing.Point(348, 92)
        Me.lblTTLe2.Size = New System.Drawing.Size(56, 13)
        Me.lblTTLe2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTTLe2.Text = "TTLe in 2"
        Me.lblTTLe2.Name = "lblTTLe2"
        '
        'ledTTLe1
        '
        Me.ledTTLe1.Location = New System.Drawing.Point(418, 62)
        Me.ledTTLe1.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe1.Name = "ledTTLe1"
        '
        'lblTTLe1
        '
        Me.lblTTLe1.Location = New System.Drawing.Point(404, 92)
        Me.lblTTLe1.Size = New System.Drawing.Size(56, 13)
        Me.lblTTLe1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTTLe1.Text = "TTLe in 1"
        Me.lblTTLe1.Name = "lblTTLe1"
        '
        'cmdDone
        '
        Me.cmdDone.Location = New System.Drawing.Point(609, 115)
        '
        'frmInputLineCheckTTLe
        '
        Me.ClientSize = New System.Drawing.Size(696, 150)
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
        Me.Name = "frmInputLineCheckTTLe"
        Me.Text = "Elite Input Line Check"
        Me.ResumeLayout(False)

    End Sub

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
End Class
