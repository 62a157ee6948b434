<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWebsite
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWebsite))
        Me.wwwBrowser = New System.Windows.Forms.WebBrowser()
        Me.tmrLaunchHelp = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'wwwBrowser
        '
        Me.wwwBrowser.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.wwwBrowser.Location = New System.Drawing.Point(-2, -1)
        Me.wwwBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wwwBrowser.Name = "wwwBrowser"
        Me.wwwBrowser.Size = New System.Drawing.Size(977, 534)
        Me.wwwBrowser.TabIndex = 1
        '
        'tmrLaunchHelp
        '
        Me.tmrLaunchHelp.Enabled = True
        Me.tmrLaunchHelp.Interval = 500
        '
        'frmWebsite
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(978, 532)
        Me.Controls.Add(Me.wwwBrowser)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmWebsite"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "TelviZo Website"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents wwwBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents tmrLaunchHelp As System.Windows.Forms.Timer
End Class
