<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserOrg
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
        Me.components = New System.ComponentModel.Container
        Me.cmdOK = New System.Windows.Forms.Button
        Me.txtUser = New System.Windows.Forms.TextBox
        Me.txtOrg = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtSerial1 = New System.Windows.Forms.MaskedTextBox
        Me.txtSerial2 = New System.Windows.Forms.MaskedTextBox
        Me.txtSerial3 = New System.Windows.Forms.MaskedTextBox
        Me.txtSerial4 = New System.Windows.Forms.MaskedTextBox
        Me.txtSerial5 = New System.Windows.Forms.MaskedTextBox
        Me.tmrFocus = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(444, 345)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'txtUser
        '
        Me.txtUser.Location = New System.Drawing.Point(100, 124)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(319, 20)
        Me.txtUser.TabIndex = 1
        '
        'txtOrg
        '
        Me.txtOrg.Location = New System.Drawing.Point(100, 165)
        Me.txtOrg.Name = "txtOrg"
        Me.txtOrg.Size = New System.Drawing.Size(319, 20)
        Me.txtOrg.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(97, 108)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "N&ame:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(97, 149)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "&Organization:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(97, 236)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "&Serial number:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 84)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(306, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Enter your name and company or organization in the box below."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 210)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(306, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Enter your name and company or organization in the box below."
        '
        'txtSerial1
        '
        Me.txtSerial1.Location = New System.Drawing.Point(100, 282)
        Me.txtSerial1.Mask = ">AAAAA"
        Me.txtSerial1.Name = "txtSerial1"
        Me.txtSerial1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtSerial1.Size = New System.Drawing.Size(66, 20)
        Me.txtSerial1.TabIndex = 13
        '
        'txtSerial2
        '
        Me.txtSerial2.Location = New System.Drawing.Point(172, 282)
        Me.txtSerial2.Mask = ">AAAAA"
        Me.txtSerial2.Name = "txtSerial2"
        Me.txtSerial2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtSerial2.Size = New System.Drawing.Size(66, 20)
        Me.txtSerial2.TabIndex = 14
        '
        'txtSerial3
        '
        Me.txtSerial3.Location = New System.Drawing.Point(244, 282)
        Me.txtSerial3.Mask = ">AAAAA"
        Me.txtSerial3.Name = "txtSerial3"
        Me.txtSerial3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtSerial3.Size = New System.Drawing.Size(66, 20)
        Me.txtSerial3.TabIndex = 15
        '
        'txtSerial4
        '
        Me.txtSerial4.Location = New System.Drawing.Point(316, 282)
        Me.txtSerial4.Mask = ">AAAAA"
        Me.txtSerial4.Name = "txtSerial4"
        Me.txtSerial4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtSerial4.Size = New System.Drawing.Size(66, 20)
        Me.txtSerial4.TabIndex = 16
        '
        'txtSerial5
        '
        Me.txtSerial5.Location = New System.Drawing.Point(388, 282)
        Me.txtSerial5.Mask = ">AAAAA"
        Me.txtSerial5.Name = "txtSerial5"
        Me.txtSerial5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtSerial5.Size = New System.Drawing.Size(66, 20)
        Me.txtSerial5.TabIndex = 17
        '
        'tmrFocus
        '
        Me.tmrFocus.Enabled = True
        Me.tmrFocus.Interval = 1000
        '
        'frmUserOrg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(32, 32)
        Me.Controls.Add(Me.txtSerial5)
        Me.Controls.Add(Me.txtSerial4)
        Me.Controls.Add(Me.txtSerial3)
        Me.Controls.Add(Me.txtSerial2)
        Me.Controls.Add(Me.txtSerial1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtOrg)
        Me.Controls.Add(Me.txtUser)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.Name = "frmUserOrg"
        Me.Opacity = 0
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BBTK v2"
        Me.TransparencyKey = System.Drawing.Color.White
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents txtOrg As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSerial1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtSerial2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtSerial3 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtSerial4 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtSerial5 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents tmrFocus As System.Windows.Forms.Timer
End Class
