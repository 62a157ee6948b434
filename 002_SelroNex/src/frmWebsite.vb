''' <summary>
''' Opens the help page in a browser control once its timer first ticks, then destroys the window
''' handle when the form closes.
''' </summary>
Public Class frmWebsite
    Private Sub tmrLaunchHelp_Tick(sender As System.Object, e As System.EventArgs) Handles tmrLaunchHelp.Tick
        tmrLaunchHelp.Enabled = False
        wwwBrowser.Navigate(strBrowserHelpURL)
    End Sub

    Private Sub frmWebsite_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.DestroyHandle()
        Me.Close()
    End Sub
End Class
