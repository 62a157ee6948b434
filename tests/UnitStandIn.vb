''' <summary>The timing unit's stand-in, started on a link of its own for a test, with a stimulus file.</summary>
Friend Class UnitStandIn
    Implements IDisposable

    Friend ReadOnly Link As String = Path.Combine(Path.GetTempPath, "unit-" & Guid.NewGuid.ToString("N"))
    Friend ReadOnly Stimulus As String = Link & ".stimulus"
    Private ReadOnly objProcess As Process

    Friend Sub New(ParamArray strStimulus() As String)
        File.WriteAllLines(Stimulus, strStimulus)
        objProcess = Process.Start(New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "JalrotecUnit.exe") & """ " & Link & " " & Stimulus) With {.UseShellExecute = False})
        Dim dtmEnd As Date = Now.AddSeconds(20)
        While Not File.Exists(Link) AndAlso Now < dtmEnd
            Threading.Thread.Sleep(50)
        End While
        strCOMPort = Link
        strBaudRate = "19200"
        booCOMPortOrJALROTECConnected = True
    End Sub

    ''' <summary>What the unit recorded: the lines it received, its runs and its output changes.</summary>
    Friend ReadOnly Property Log As String
        Get
            Return File.ReadAllText(Link & ".log")
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        booCOMPortOrJALROTECConnected = False
        If Not objProcess.HasExited Then objProcess.Kill()
        objProcess.WaitForExit()
        For Each strFile As String In {Link, Stimulus, Link & ".log"}
            File.Delete(strFile)
        Next
    End Sub

End Class
