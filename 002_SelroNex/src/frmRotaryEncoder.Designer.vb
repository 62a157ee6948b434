<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRotaryEncoder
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
        Me.lblAudioIn1 = New System.Windows.Forms.Label()
        Me.valAudioIn1 = New System.Windows.Forms.Label()
        Me.lblAudioIn2 = New System.Windows.Forms.Label()
        Me.valAudioIn2 = New System.Windows.Forms.Label()
        Me.lblAudioOut1 = New System.Windows.Forms.Label()
        Me.valAudioOut1 = New System.Windows.Forms.Label()
        Me.lblAudioOut2 = New System.Windows.Forms.Label()
        Me.valAudioOut2 = New System.Windows.Forms.Label()
        Me.lblOpto1 = New System.Windows.Forms.Label()
        Me.valOpto1 = New System.Windows.Forms.Label()
        Me.lblOpto2 = New System.Windows.Forms.Label()
        Me.valOpto2 = New System.Windows.Forms.Label()
        Me.lblOpto3 = New System.Windows.Forms.Label()
        Me.valOpto3 = New System.Windows.Forms.Label()
        Me.lblOpto4 = New System.Windows.Forms.Label()
        Me.valOpto4 = New System.Windows.Forms.Label()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdDone = New System.Windows.Forms.Button()
        Me.tmrRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.comPort = New System.IO.Ports.SerialPort(Me.components)
        Me.SuspendLayout()
        '
        'lblAudioIn1
        '
        Me.lblAudioIn1.Location = New System.Drawing.Point(12, 12)
        Me.lblAudioIn1.Size = New System.Drawing.Size(90, 13)
        Me.lblAudioIn1.Text = "Audio in 1"
        Me.lblAudioIn1.Name = "lblAudioIn1"
        '
        'valAudioIn1
        '
        Me.valAudioIn1.Location = New System.Drawing.Point(110, 12)
        Me.valAudioIn1.Size = New System.Drawing.Size(40, 13)
        Me.valAudioIn1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.valAudioIn1.Text = "0"
        Me.valAudioIn1.Name = "valAudioIn1"
        '
        'lblAudioIn2
        '
        Me.lblAudioIn2.Location = New System.Drawing.Point(12, 34)
        Me.lblAudioIn2.Size = New System.Drawing.Size(90, 13)
        Me.lblAudioIn2.Text = "Audio in 2"
        Me.lblAudioIn2.Name = "lblAudioIn2"
        '
        'valAudioIn2
        '
        Me.valAudioIn2.Location = New System.Drawing.Point(110, 34)
        Me.valAudioIn2.Size = New System.Drawing.Size(40, 13)
        Me.valAudioIn2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.valAudioIn2.Text = "0"
        Me.valAudioIn2.Name = "valAudioIn2"
        '
        'lblAudioOut1
        '
        Me.lblAudioOut1.Location = New System.Drawing.Point(12, 56)
        Me.lblAudioOut1.Size = New System.Drawing.Size(90, 13)
        Me.lblAudioOut1.Text = "Audio out 1"
        Me.lblAudioOut1.Name = "lblAudioOut1"
        '
        'valAudioOut1
        '
        Me.valAudioOut1.Location = New System.Drawing.Point(110, 56)
        Me.valAudioOut1.Size = New System.Drawing.Size(40, 13)
        Me.valAudioOut1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.valAudioOut1.Text = "0"
        Me.valAudioOut1.Name = "valAudioOut1"
        '
        'lblAudioOut2
        '
        Me.lblAudioOut2.Location = New System.Drawing.Point(12, 78)
        Me.lblAudioOut2.Size = New System.Drawing.Size(90, 13)
        Me.lblAudioOut2.Text = "Audio out 2"
        Me.lblAudioOut2.Name = "lblAudioOut2"
        '
        'valAudioOut2
        '
        Me.valAudioOut2.Location = New System.Drawing.Point(110, 78)
        Me.valAudioOut2.Size = New System.Drawing.Size(40, 13)
        Me.valAudioOut2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.valAudioOut2.Text = "0"
        Me.valAudioOut2.Name = "valAudioOut2"
        '
        'lblOpto1
        '
        Me.lblOpto1.Location = New System.Drawing.Point(12, 100)
        Me.lblOpto1.Size = New System.Drawing.Size(90, 13)
        Me.lblOpto1.Text = "Opto 1"
        Me.lblOpto1.Name = "lblOpto1"
        '
        'valOpto1
        '
        Me.valOpto1.Location = New System.Drawing.Point(110, 100)
        Me.valOpto1.Size = New System.Drawing.Size(40, 13)
        Me.valOpto1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.valOpto1.Text = "0"
        Me.valOpto1.Name = "valOpto1"
        '
        'lblOpto2
        '
        Me.lblOpto2.Location = New System.Drawing.Point(12, 122)
        Me.lblOpto2.Size = New System.Drawing.Size(90, 13)
        Me.lblOpto2.Text = "Opto 2"
        Me.lblOpto2.Name = "lblOpto2"
        '
        'valOpto2
        '
        Me.valOpto2.Location = New System.Drawing.Point(110, 122)
        Me.valOpto2.Size = New System.Drawing.Size(40, 13)
        Me.valOpto2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.valOpto2.Text = "0"
        Me.valOpto2.Name = "valOpto2"
        '
        'lblOpto3
        '
        Me.lblOpto3.Location = New System.Drawing.Point(12, 144)
        Me.lblOpto3.Size = New System.Drawing.Size(90, 13)
        Me.lblOpto3.Text = "Opto 3"
        Me.lblOpto3.Name = "lblOpto3"
        '
        'valOpto3
        '
        Me.valOpto3.Location = New System.Drawing.Point(110, 144)
        Me.valOpto3.Size = New System.Drawing.Size(40, 13)
        Me.valOpto3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.valOpto3.Text = "0"
        Me.valOpto3.Name = "valOpto3"
        '
        'lblOpto4
        '
        Me.lblOpto4.Location = New System.Drawing.Point(12, 166)
        Me.lblOpto4.Size = New System.Drawing.Size(90, 13)
        Me.lblOpto4.Text = "Opto 4"
        Me.lblOpto4.Name = "lblOpto4"
        '
        'valOpto4
        '
        Me.valOpto4.Location = New System.Drawing.Point(110, 166)
        Me.valOpto4.Size = New System.Drawing.Size(40, 13)
        Me.valOpto4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.valOpto4.Text = "0"
        Me.valOpto4.Name = "valOpto4"
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(170, 12)
        Me.cmdSave.Size = New System.Drawing.Size(110, 23)
        Me.cmdSave.Text = "&Save as defaults"
        Me.cmdSave.Name = "cmdSave"
        '
        'cmdDone
        '
        Me.cmdDone.Location = New System.Drawing.Point(205, 163)
        Me.cmdDone.Size = New System.Drawing.Size(75, 23)
        Me.cmdDone.Text = "&Done"
        Me.cmdDone.Name = "cmdDone"
        '
        'tmrRefresh
        '
        Me.tmrRefresh.Interval = 1000
        '
        'comPort
        '
        '
        'frmRotaryEncoder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 198)
        Me.Controls.Add(Me.lblAudioIn1)
        Me.Controls.Add(Me.valAudioIn1)
        Me.Controls.Add(Me.lblAudioIn2)
        Me.Controls.Add(Me.valAudioIn2)
        Me.Controls.Add(Me.lblAudioOut1)
        Me.Controls.Add(Me.valAudioOut1)
        Me.Controls.Add(Me.lblAudioOut2)
        Me.Controls.Add(Me.valAudioOut2)
        Me.Controls.Add(Me.lblOpto1)
        Me.Controls.Add(Me.valOpto1)
        Me.Controls.Add(Me.lblOpto2)
        Me.Controls.Add(Me.valOpto2)
        Me.Controls.Add(Me.lblOpto3)
        Me.Controls.Add(Me.valOpto3)
        Me.Controls.Add(Me.lblOpto4)
        Me.Controls.Add(Me.valOpto4)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdDone)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRotaryEncoder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Sensor Threshold Manager"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblAudioIn1 As System.Windows.Forms.Label
    Friend WithEvents valAudioIn1 As System.Windows.Forms.Label
    Friend WithEvents lblAudioIn2 As System.Windows.Forms.Label
    Friend WithEvents valAudioIn2 As System.Windows.Forms.Label
    Friend WithEvents lblAudioOut1 As System.Windows.Forms.Label
    Friend WithEvents valAudioOut1 As System.Windows.Forms.Label
    Friend WithEvents lblAudioOut2 As System.Windows.Forms.Label
    Friend WithEvents valAudioOut2 As System.Windows.Forms.Label
    Friend WithEvents lblOpto1 As System.Windows.Forms.Label
    Friend WithEvents valOpto1 As System.Windows.Forms.Label
    Friend WithEvents lblOpto2 As System.Windows.Forms.Label
    Friend WithEvents valOpto2 As System.Windows.Forms.Label
    Friend WithEvents lblOpto3 As System.Windows.Forms.Label
    Friend WithEvents valOpto3 As System.Windows.Forms.Label
    Friend WithEvents lblOpto4 As System.Windows.Forms.Label
    Friend WithEvents valOpto4 As System.Windows.Forms.Label
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdDone As System.Windows.Forms.Button
    Friend WithEvents tmrRefresh As System.Windows.Forms.Timer
    Friend WithEvents comPort As System.IO.Ports.SerialPort
End Class
