' Stand-in for the update server the program asks for new versions. It listens on 127.0.0.1 at the
' port it is given and answers the two paths the program builds, /bbtk_update_check/update.php (main
' window) and /jalrotec_update_check/update.php (debug console), with the reply the program parses:
' "<PC version>;<firmware version>;<update URL>;<message>;EDAT;", from the fields on its command line.
' Fewer fields give a shorter reply; a field "ERROR" makes the error reply the program looks for.
'
'   mono UpdateServer.exe <port> <PC version> [<firmware version> [<URL> [<message>]]]
'
' Each request is written to standard output with its query (pc, arm, serial).
Module Program

    Function Main(ByVal args() As String) As Integer
        If args.Length < 2 Then
            Console.Error.WriteLine("usage: mono UpdateServer.exe <port> <PC version> [<firmware version> [<URL> [<message>]]]")
            Return 2
        End If
        Dim strReply As String = String.Join(";", args, 1, args.Length - 1) & ";EDAT;"
        Dim objListener As New HttpListener
        objListener.Prefixes.Add("http://127.0.0.1:" & args(0) & "/")
        objListener.Start()
        Console.WriteLine("Update server stand-in on 127.0.0.1:" & args(0) & ", answering " & strReply)
        Do
            Dim objContext As HttpListenerContext = objListener.GetContext()
            Dim strPath As String = objContext.Request.Url.AbsolutePath
            Console.WriteLine(objContext.Request.HttpMethod & " " & objContext.Request.Url.PathAndQuery)
            Dim bytReply() As Byte
            If strPath = "/bbtk_update_check/update.php" OrElse strPath = "/jalrotec_update_check/update.php" Then
                bytReply = Encoding.ASCII.GetBytes(strReply)
            Else
                objContext.Response.StatusCode = 404
                bytReply = Encoding.ASCII.GetBytes("Not found")
            End If
            objContext.Response.ContentType = "text/plain"
            objContext.Response.OutputStream.Write(bytReply, 0, bytReply.Length)
            objContext.Response.Close()
        Loop
    End Function

End Module
