<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDebugTest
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
        Me.comPort = New System.IO.Ports.SerialPort(Me.components)
        Me.cmdDone = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmdSend = New System.Windows.Forms.Button
        Me.cmdClear = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSend = New System.Windows.Forms.TextBox
        Me.rtbReceived = New System.Windows.Forms.RichTextBox
        Me.tmrUpdateCheck = New System.Windows.Forms.Timer(Me.components)
        Me.wwwUpdateCheck = New System.Windows.Forms.WebBrowser
        Me.cmdCheckURL = New System.Windows.Forms.Button
        Me.txtPCVer = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtARMVer = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmdTest = New System.Windows.Forms.Button
        Me.cmdMenuUpdateCheck = New System.Windows.Forms.Button
        Me.cmdUsageReport = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'comPort
        '
        Me.comPort.BaudRate = 19200
        '
        'cmdDone
        '
        Me.cmdDone.Location = New System.Drawing.Point(617, 541)
        Me.cmdDone.Name = "cmdDone"
        Me.cmdDone.Size = New System.Drawing.Size(75, 23)
        Me.cmdDone.TabIndex = 42
        Me.cmdDone.Text = "Done"
        Me.cmdDone.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 13)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "Send"
        '
        'cmdSend
        '
        Me.cmdSend.Location = New System.Drawing.Point(181, 464)
        Me.cmdSend.Name = "cmdSend"
        Me.cmdSend.Size = New System.Drawing.Size(75, 23)
        Me.cmdSend.TabIndex = 43
        Me.cmdSend.Text = "Send"
        Me.cmdSend.UseVisualStyleBackColor = True
        '
        'cmdClear
        '
        Me.cmdClear.Location = New System.Drawing.Point(565, 493)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(127, 23)
        Me.cmdClear.TabIndex = 44
        Me.cmdClear.Text = "Clear"
        Me.cmdClear.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(259, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "Receive"
        '
        'txtSend
        '
        Me.txtSend.Location = New System.Drawing.Point(12, 23)
        Me.txtSend.Multiline = True
        Me.txtSend.Name = "txtSend"
        Me.txtSend.Size = New System.Drawing.Size(244, 435)
        Me.txtSend.TabIndex = 38
        '
        'rtbReceived
        '
        Me.rtbReceived.Location = New System.Drawing.Point(262, 23)
        Me.rtbReceived.Name = "rtbReceived"
        Me.rtbReceived.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.rtbReceived.Size = New System.Drawing.Size(430, 464)
        Me.rtbReceived.TabIndex = 39
        Me.rtbReceived.Text = ""
        '
        'tmrUpdateCheck
        '
        Me.tmrUpdateCheck.Interval = 250
        '
        'wwwUpdateCheck
        '
        Me.wwwUpdateCheck.Location = New System.Drawing.Point(734, 25)
        Me.wwwUpdateCheck.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wwwUpdateCheck.Name = "wwwUpdateCheck"
        Me.wwwUpdateCheck.Size = New System.Drawing.Size(395, 236)
        Me.wwwUpdateCheck.TabIndex = 45
        '
        'cmdCheckURL
        '
        Me.cmdCheckURL.Location = New System.Drawing.Point(966, 267)
        Me.cmdCheckURL.Name = "cmdCheckURL"
        Me.cmdCheckURL.Size = New System.Drawing.Size(163, 23)
        Me.cmdCheckURL.TabIndex = 46
        Me.cmdCheckURL.Text = "Automatic Update Check"
        Me.cmdCheckURL.UseVisualStyleBackColor = True
        '
        'txtPCVer
        '
        Me.txtPCVer.Location = New System.Drawing.Point(827, 267)
        Me.txtPCVer.Name = "txtPCVer"
        Me.txtPCVer.Size = New System.Drawing.Size(100, 20)
        Me.txtPCVer.TabIndex = 47
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(731, 267)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "PC ver"
        '
        'txtARMVer
        '
        Me.txtARMVer.Location = New System.Drawing.Point(827, 293)
        Me.txtARMVer.Name = "txtARMVer"
        Me.txtARMVer.Size = New System.Drawing.Size(100, 20)
        Me.txtARMVer.TabIndex = 49
        Me.txtARMVer.Text = "20120101"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(731, 296)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 50
        Me.Label4.Text = "ARM ver"
        '
        'cmdTest
        '
        Me.cmdTest.Location = New System.Drawing.Point(1054, 325)
        Me.cmdTest.Name = "cmdTest"
        Me.cmdTest.Size = New System.Drawing.Size(75, 23)
        Me.cmdTest.TabIndex = 51
        Me.cmdTest.Text = "Open IE"
        Me.cmdTest.UseVisualStyleBackColor = True
        '
        'cmdMenuUpdateCheck
        '
        Me.cmdMenuUpdateCheck.Location = New System.Drawing.Point(966, 296)
        Me.cmdMenuUpdateCheck.Name = "cmdMenuUpdateCheck"
        Me.cmdMenuUpdateCheck.Size = New System.Drawing.Size(163, 23)
        Me.cmdMenuUpdateCheck.TabIndex = 52
        Me.cmdMenuUpdateCheck.Text = "Manual Update Check"
        Me.cmdMenuUpdateCheck.UseVisualStyleBackColor = True
        '
        'cmdUsageReport
        '
        Me.cmdUsageReport.Location = New System.Drawing.Point(12, 541)
        Me.cmdUsageReport.Name = "cmdUsageReport"
        Me.cmdUsageReport.Size = New System.Drawing.Size(173, 23)
        Me.cmdUsageReport.TabIndex = 53
        Me.cmdUsageReport.Text = "Usage Report"
        Me.cmdUsageReport.UseVisualStyleBackColor = True
        '
        'frmDebugTest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(698, 571)
        Me.Controls.Add(Me.cmdUsageReport)
        Me.Controls.Add(Me.cmdMenuUpdateCheck)
        Me.Controls.Add(Me.cmdTest)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtARMVer)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtPCVer)
        Me.Controls.Add(Me.cmdCheckURL)
        Me.Controls.Add(Me.wwwUpdateCheck)
        Me.Controls.Add(Me.cmdDone)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdSend)
        Me.Controls.Add(Me.cmdClear)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtSend)
        Me.Controls.Add(Me.rtbReceived)
        Me.Name = "frmDebugTest"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmDebugTest"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents comPort As System.IO.Ports.SerialPort
    Friend WithEvents cmdDone As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdSend As System.Windows.Forms.Button
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSend As System.Windows.Forms.TextBox
    Friend WithEvents rtbReceived As System.Windows.Forms.RichTextBox
    Friend WithEvents tmrUpdateCheck As System.Windows.Forms.Timer
    Friend WithEvents wwwUpdateCheck As System.Windows.Forms.WebBrowser
    Friend WithEvents cmdCheckURL As System.Windows.Forms.Button
    Friend WithEvents txtPCVer As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtARMVer As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdTest As System.Windows.Forms.Button
    Friend WithEvents cmdMenuUpdateCheck As System.Windows.Forms.Button
    Friend WithEvents cmdUsageReport As System.Windows.Forms.Button
End Class
