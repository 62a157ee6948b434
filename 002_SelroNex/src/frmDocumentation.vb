Public Class frmDocumentation

    Dim strURLType As String

    Private Sub tmrLaunchHelp_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrLaunchHelp.Tick
        ' Disable first so this handler runs only once, 500 ms after the form opens.
        Me.tmrLaunchHelp.Enabled = False

        'Extract the prefix (first 4 characters) from strBrowserHelpURL
        'if it contains http  or file, load it
        'otherwise, simply close this screen
        strURLType = Microsoft.VisualBasic.Left$(strBrowserHelpURL, 4)
        ' The prefix test is case-sensitive, and "https" addresses also match.
        If strURLType = "http" Then
            wwwBrowser.Navigate(strBrowserHelpURL, True)
        End If
        If strURLType = "file" Then
            wwwBrowser.Navigate(strBrowserHelpURL, False)
            Return
        End If

        Me.Close()

    End Sub
End Class
