''' <summary>The update check against the update server stand-in, and the summary report, through the browser stand-in.</summary>
Public Class UpdateTests

    ''' <summary>Runs the manual update check (Help menu) against a server answering the given fields; returns the messages shown.</summary>
    Private Shared Function CheckForUpdates(ByVal ParamArray strFields() As String) As List(Of String)
        Dim objPort As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        objPort.Start()
        Dim intPort As Integer = CType(objPort.LocalEndpoint, Net.IPEndPoint).Port
        objPort.Stop()
        ' The server gets the port and the answer fields on its command line.
        Dim objServer As Process = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "UpdateServer.exe") & """ " & intPort & " " & String.Join(" ", strFields)) With {.UseShellExecute = False})
        Try
            ' The server is given 1.5 s to start listening before the check runs.
            Threading.Thread.Sleep(1500)
            LoadConfigSettings()
            strJALROTECUpdateServer = "127.0.0.1:" & intPort
            ' Every message box is answered No and its text is collected.
            Dim lstMessages As List(Of String) = AnswerMessageBoxes(DialogResult.No)
            Forms.frmMain.Show()
            Forms.frmMain.CheckForUpdatesToolStripMenuItem.PerformClick()
            Assert.True(WaitFor(Function() lstMessages.Count > 0, 15))
            Forms.frmMain.Close()
            Return lstMessages
        Finally
            ' Finally stops the server even when an assertion above fails.
            objServer.Kill()
        End Try
    End Function

    <Fact>
    Public Sub NewerVersionOnTheServerIsOffered()
        ' The fields are the offered version, the installed version, a link and a message, all
        ' expected in the one message shown.
        Dim lstMessages As List(Of String) = CheckForUpdates("20990101", "20160301", "http://127.0.0.1/support.html", "Hello")
        Assert.Contains("Software ver 20990101 is now available, 20160301 currently installed.", lstMessages.Single)
        Assert.Contains("Hello", lstMessages.Single)
        Assert.StartsWith("BBTK Automatic Update Service: Updates are available", lstMessages.Single)
    End Sub

    <Fact>
    Public Sub ErrorReplyIsReported()
        ' A lone ERROR field must produce the communication error message.
        Dim lstMessages As List(Of String) = CheckForUpdates("ERROR")
        Assert.Equal("BBTK Automatic Update Service: An error has occurred when communicating with the update server.", lstMessages.First)
    End Sub

    <Fact>
    Public Sub HelpIndexShowsTheUserGuide()
        Forms.frmMain.IndexToolStripMenuItem.PerformClick()
        ' The user guide is loaded into the browser as PDF content, so its text begins with %PDF.
        Assert.True(WaitFor(Function() Forms.frmDocumentation.wwwBrowser.DocumentText.StartsWith("%PDF"), 5))
        Assert.True(Forms.frmDocumentation.Visible)
        Forms.frmDocumentation.Close()
    End Sub

    <Fact>
    Public Sub SummaryReportReachesTheBrowser()
        AnswerMessageBoxes(DialogResult.OK)
        Dim strPage As String = Nothing
        ' The report opens as a dialog; the action waits up to 5 s for the page, keeps it and
        ' closes the window so the dialog returns.
        InDialog(Forms.frmMain.SummaryReport, Function() Forms.frmSummaryReport,
                 Sub()
                     WaitFor(Function() Forms.frmSummaryReport.wwwSummayReport.DocumentText <> "", 5)
                     strPage = Forms.frmSummaryReport.wwwSummayReport.DocumentText
                     Forms.frmSummaryReport.Close()
                 End Sub)
        ' The page must be HTML, matched case-insensitively, with no @ left in it.
        Assert.Contains("<html", strPage, StringComparison.OrdinalIgnoreCase)
        Assert.DoesNotContain("@", strPage)
    End Sub

End Class
