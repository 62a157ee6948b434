' Stand-in for the JALROTEC timing unit. It opens a pseudo-terminal set raw as a serial line is,
' links it at the path it is given (the path JALROTECSerialPort names) and answers the program's
' commands there, in the formats the program's own parsers read. What it sees on its input lines
' comes from a stimulus file the tester writes; what it generates follows the program it was sent.
'
'   mono JalrotecUnit.exe <link path> [<stimulus file>]
'
' Stimulus file: one change a line, "<time in us from the run command> <line> <0|1>", '#' starts a
' comment. Lines: Keypad4..Keypad1, Opto4..Opto1, TTLIn2, TTLIn1, Mic2, Mic1, ActClose4..ActClose1,
' TTLOut2, TTLOut1, Sounder2, Sounder1, TTLeIn8..TTLeIn1, TTLeOut8..TTLeOut1, or their numbers 1-36.
' Every line received and every change of the outputs is recorded in "<link path>.log".
Imports System.Runtime.InteropServices
Imports System.Threading

Module Program

    Function Main(ByVal args() As String) As Integer
        If args.Length < 1 Then
            Console.Error.WriteLine("usage: mono JalrotecUnit.exe <link path> [<stimulus file>]")
            Return 2
        End If
        Dim objPty As New Pty(args(0))
        Dim objUnit As New Unit(AddressOf objPty.Send, AddressOf objPty.DropUnread, If(args.Length > 1, args(1), Nothing), args(0) & ".log")
        Console.WriteLine("JALROTEC unit stand-in on " & args(0) & " (" & objPty.SlaveName & ")")
        Dim bytBuffer(4095) As Byte
        Do
            Dim intRead As Integer = objPty.Receive(bytBuffer, 10)
            If intRead > 0 Then objUnit.Receive(Encoding.ASCII.GetString(bytBuffer, 0, intRead))
            objUnit.Tick()
        Loop
    End Function

End Module

''' <summary>The pseudo-terminal: the master side is the unit's end of the serial line.</summary>
Friend Class Pty
    Private Const O_RDWR As Integer = 2, O_NOCTTY As Integer = &H100, POLLIN As Short = 1, TCIFLUSH As Integer = 0
    Private ReadOnly intMaster As Integer
    Private ReadOnly intSlave As Integer
    Friend ReadOnly SlaveName As String

    Friend Sub New(ByVal strLink As String)
        intMaster = posix_openpt(O_RDWR Or O_NOCTTY)
        If intMaster < 0 OrElse grantpt(intMaster) <> 0 OrElse unlockpt(intMaster) <> 0 Then Throw New IOException("No pseudo-terminal can be had.")
        Dim objName As New StringBuilder(256)
        ptsname_r(intMaster, objName, New IntPtr(objName.Capacity))
        SlaveName = objName.ToString
        ' The unit keeps the other side open too, so the line stays up while the program has it closed.
        intSlave = OpenFile(SlaveName, O_RDWR Or O_NOCTTY)
        Dim bytSettings(255) As Byte
        tcgetattr(intSlave, bytSettings)
        cfmakeraw(bytSettings)
        tcsetattr(intSlave, 0, bytSettings)
        unlink(strLink)
        If symlink(SlaveName, strLink) <> 0 Then Throw New IOException("Cannot link " & strLink)
    End Sub

    Friend Function Receive(ByVal bytBuffer() As Byte, ByVal intTimeout As Integer) As Integer
        Dim objPoll() As PollFd = {New PollFd With {.fd = intMaster, .events = POLLIN}}
        If poll(objPoll, 1, intTimeout) <= 0 Then Return 0
        Return read(intMaster, bytBuffer, New IntPtr(bytBuffer.Length)).ToInt32
    End Function

    Friend Sub Send(ByVal strText As String)
        Dim bytData() As Byte = Encoding.ASCII.GetBytes(strText)
        write(intMaster, bytData, New IntPtr(bytData.Length))
    End Sub

    ''' <summary>Drops what the unit sent and the program has not read, as a serial line loses it.</summary>
    Friend Sub DropUnread()
        tcflush(intSlave, TCIFLUSH)
    End Sub

    <StructLayout(LayoutKind.Sequential)>
    Private Structure PollFd
        Public fd As Integer
        Public events As Short
        Public revents As Short
    End Structure

    <DllImport("libc")> Private Shared Function posix_openpt(ByVal flags As Integer) As Integer
    End Function
    <DllImport("libc")> Private Shared Function grantpt(ByVal fd As Integer) As Integer
    End Function
    <DllImport("libc")> Private Shared Function unlockpt(ByVal fd As Integer) As Integer
    End Function
    <DllImport("libc")> Private Shared Function ptsname_r(ByVal fd As Integer, ByVal buf As StringBuilder, ByVal buflen As IntPtr) As Integer
    End Function
    <DllImport("libc", EntryPoint:="open")> Private Shared Function OpenFile(ByVal path As String, ByVal flags As Integer) As Integer
    End Function
    <DllImport("libc")> Private Shared Function tcgetattr(ByVal fd As Integer, ByVal termios() As Byte) As Integer
    End Function
    <DllImport("libc")> Private Shared Sub cfmakeraw(ByVal termios() As Byte)
    End Sub
    <DllImport("libc")> Private Shared Function tcsetattr(ByVal fd As Integer, ByVal actions As Integer, ByVal termios() As Byte) As Integer
    End Function
    <DllImport("libc")> Private Shared Function tcflush(ByVal fd As Integer, ByVal queue As Integer) As Integer
    End Function
    <DllImport("libc")> Private Shared Function symlink(ByVal target As String, ByVal linkpath As String) As Integer
    End Function
    <DllImport("libc")> Private Shared Function unlink(ByVal path As String) As Integer
    End Function
    <DllImport("libc")> Private Shared Function poll(<[In], Out> ByVal fds() As PollFd, ByVal nfds As UInteger, ByVal timeout As Integer) As Integer
    End Function
    <DllImport("libc")> Private Shared Function read(ByVal fd As Integer, ByVal buffer() As Byte, ByVal count As IntPtr) As IntPtr
    End Function
    <DllImport("libc")> Private Shared Function write(ByVal fd As Integer, ByVal buffer() As Byte, ByVal count As IntPtr) As IntPtr
    End Function
End Class
