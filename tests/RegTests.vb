''' <summary>Reg, started as the installer starts it, writes the licensee into the shipped SelroNex.exe.config.</summary>
Public Class RegTests

    Private Shared Function Setting(ByVal strConfig As String, ByVal strKey As String) As String
        ' The first add element whose key attribute matches is used. First throws if the key is
        ' missing.
        Return XDocument.Load(strConfig).Descendants("add").First(Function(x) x.@key = strKey).@value
    End Function

    <Fact>
    Public Sub WritesTheLicenseeIntoTheShippedConfig()
        ' A fresh folder per run, ending in the separator, because /PATH and the config path are
        ' built by appending to it.
        Dim strFolder As String = Path.Combine(Path.GetTempPath, "reg-" & Guid.NewGuid.ToString("N")) & Path.DirectorySeparatorChar
        Directory.CreateDirectory(strFolder)
        Dim strHere As String = AppDomain.CurrentDomain.BaseDirectory
        ' Reg edits the copy, so the shipped config in the test folder stays unchanged.
        File.Copy(Path.Combine(strHere, "shipped", "SelroNex.exe.config"), strFolder & "SelroNex.exe.config")

        ' Reg.exe runs under mono, as its own process, with the installer's switches.
        Dim objStart As New ProcessStartInfo("mono", """" & Path.Combine(strHere, "Reg.exe") & """ /USER=Ann Lee /ORG=Vision Lab /SERIAL=abcde-fghij-12345-klmno-67890 /PATH=" & strFolder)
        objStart.UseShellExecute = False
        objStart.RedirectStandardError = True
        Using objReg As Process = Process.Start(objStart)
            ' stderr is read to its end before waiting. A full error pipe would otherwise block
            ' Reg and the wait with it.
            Dim strErrors As String = objReg.StandardError.ReadToEnd
            Assert.True(objReg.WaitForExit(60000))
            ' A non-zero exit code fails the test and shows the error text.
            Assert.True(objReg.ExitCode = 0, strErrors)
        End Using

        Dim strConfig As String = strFolder & "SelroNex.exe.config"
        Assert.Equal("Ann Lee", Setting(strConfig, "JALROTECUser"))
        Assert.Equal("Vision Lab", Setting(strConfig, "JALROTECOrg"))
        ' The serial number is written in upper case, whatever case it was given in.
        Assert.Equal("ABCDE-FGHIJ-12345-KLMNO-67890", Setting(strConfig, "JALROTECSerial"))
        ' StartupMode must stay at BBTKv2PRO in the written config.
        Assert.Equal("BBTKv2PRO", Setting(strConfig, "StartupMode"))
    End Sub

End Class
