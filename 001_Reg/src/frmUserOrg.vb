Public Class frmUserOrg

    '--- Declarations ---

    Dim strInstallDir As String = "" 'Install Directory

    Dim strUser As String = ""
    Dim strOrg As String = ""
    Dim strPath As String = ""
    Dim strSerial As String = ""
    Dim strCommandLine As String = ""
    ''' <summary>
    ''' InStr positions are 1-based and are 0 when a key is missing.
    ''' </summary>
    Dim intArguementStartPos As Integer
    Dim intArguementEndPos As Integer

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim strConfigFile As String = ""
        Dim strLine As String

        Dim objReadFile As System.IO.StreamReader
        objReadFile = New System.IO.StreamReader(strInstallDir & "SelroNex.exe.config")
        strLine = ""
        ' The last pass appends the Nothing from ReadLine as an empty string, so the text gains a
        ' trailing line break.
        While strLine IsNot Nothing
            strLine = objReadFile.ReadLine
            strConfigFile = strConfigFile & strLine & vbNewLine
        End While
        objReadFile.Close()
        objReadFile.Dispose()

        Dim strTempSerial As String = ""
        ' Text boxes "A","B","C","D","E" give "A-B-C-D-E", left in its typed case, unlike the load
        ' path.
        strTempSerial = strTempSerial & txtSerial1.Text & "-" & txtSerial2.Text & "-" & txtSerial3.Text & "-" & txtSerial4.Text & "-" & txtSerial5.Text
        strConfigFile = Replace(strConfigFile, "@User@", txtUser.Text)
        strConfigFile = Replace(strConfigFile, "@Org@", txtOrg.Text)
        strConfigFile = Replace(strConfigFile, "@Serial@", strTempSerial)

        Dim objWriter As System.IO.StreamWriter
        Dim objFileStream As System.IO.FileStream
        ' FileMode.Create truncates the file, so the whole substituted text replaces it.
        objFileStream = New System.IO.FileStream(strInstallDir & "SelroNex.exe.config", IO.FileMode.Create, IO.FileAccess.Write)
        objWriter = New System.IO.StreamWriter(objFileStream)
        objWriter.WriteLine(strConfigFile)
        objWriter.Close()
        objFileStream.Close()
        Me.DestroyHandle()
        Me.Close()
    End Sub

    Private Sub frmUserOrg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        txtUser.Focus()
        strCommandLine = Command()

        intArguementStartPos = InStr(strCommandLine, "/USER=")
        intArguementEndPos = InStr(strCommandLine, "/ORG=")
        ' Keys must appear in the order USER, ORG, SERIAL, PATH; otherwise the length goes
        ' negative and Mid throws. For "/USER=Ann /ORG=Acme…", the start is 1 and the end is 11,
        ' so Mid(s,7,4) gives "Ann ", trimmed to "Ann".
        strUser = Trim(Mid(strCommandLine, intArguementStartPos + 6, intArguementEndPos - intArguementStartPos - 6))

        intArguementStartPos = InStr(strCommandLine, "/ORG=")
        intArguementEndPos = InStr(strCommandLine, "/SERIAL=")
        strOrg = Trim(Mid(strCommandLine, intArguementStartPos + 5, intArguementEndPos - intArguementStartPos - 5))

        intArguementStartPos = InStr(strCommandLine, "/SERIAL=")
        intArguementEndPos = InStr(strCommandLine, "/PATH=")
        strSerial = Trim(Mid(strCommandLine, intArguementStartPos + 8, intArguementEndPos - intArguementStartPos - 8))

        intArguementStartPos = InStr(strCommandLine, "/PATH=")
        intArguementEndPos = strCommandLine.Length
        ' The length overshoots by one, and Mid simply stops at the end. The path needs a trailing
        ' separator because the file name is appended directly.
        strPath = Trim(Mid(strCommandLine, intArguementStartPos + 6, intArguementEndPos - intArguementStartPos - 5))

        Dim strConfigFile As String = ""
        Dim strLine As String

        Dim objReadFile As System.IO.StreamReader
        objReadFile = New System.IO.StreamReader(strPath & "SelroNex.exe.config")
        strLine = ""
        While strLine IsNot Nothing
            strLine = objReadFile.ReadLine
            strConfigFile = strConfigFile & strLine & vbNewLine
        End While
        objReadFile.Close()
        objReadFile.Dispose()

        strSerial = strSerial.ToUpper

        strConfigFile = Replace(strConfigFile, "@User@", strUser)
        strConfigFile = Replace(strConfigFile, "@Org@", strOrg)
        strConfigFile = Replace(strConfigFile, "@Serial@", strSerial)

        Dim objWriter As System.IO.StreamWriter
        Dim objFileStream As System.IO.FileStream
        objFileStream = New System.IO.FileStream(strPath & "SelroNex.exe.config", IO.FileMode.Create, IO.FileAccess.Write)
        objWriter = New System.IO.StreamWriter(objFileStream)
        objWriter.WriteLine(strConfigFile)
        objWriter.Close()
        objFileStream.Close()
    End Sub

    Private Sub tmrFocus_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFocus.Tick
        ' Disabling the timer first keeps it from ticking again while the form closes.
        tmrFocus.Enabled = False
        Me.DestroyHandle()
        Me.Close()
    End Sub
End Class
