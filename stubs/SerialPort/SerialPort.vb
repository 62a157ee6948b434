' Stand-in for System.IO.Ports.SerialPort, compiled into SelroNex when not building on Windows: Mono's
' class never raises DataReceived, throws on ReceivedBytesThreshold and cannot open a pseudo-terminal.
' Only the members the program uses. It opens PortName as a device file (the timing unit's stand-in
' links its pseudo-terminal there), reads it on a thread and raises DataReceived on the thread that
' opened the port; Write and Close never wait for a handler. A break reaches the unit as a NUL byte.
' What the unit sent while the port was closed is dropped when it is opened.
Imports System.ComponentModel
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Threading

Namespace Global.System.IO.Ports

    Public Class SerialPort
        Inherits Component

        Private Const O_RDWR As Integer = 2, O_NOCTTY As Integer = &H100, O_NONBLOCK As Integer = &H800
        Private Const POLLIN As Short = 1, TCIFLUSH As Integer = 0
        Private ReadOnly objQueue As New StringBuilder
        Private intHandle As Integer = -1
        Private intGeneration As Integer
        Private objContext As SynchronizationContext

        Public Property PortName As String = "COM1"
        Public Property BaudRate As Integer = 9600
        Public Property Parity As Parity = Parity.None
        Public Property StopBits As StopBits = StopBits.One
        Public Property DataBits As Integer = 8
        Public Property ReceivedBytesThreshold As Integer = 1

        Public Event DataReceived As SerialDataReceivedEventHandler

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Shared Function GetPortNames() As String()
            Dim lstNames As New List(Of String)
            For Each strPattern As String In {"ttyS*", "ttyUSB*", "ttyACM*"}
                lstNames.AddRange(Directory.GetFiles("/dev", strPattern))
            Next
            Return lstNames.ToArray
        End Function

        Public ReadOnly Property IsOpen As Boolean
            Get
                Return intHandle >= 0
            End Get
        End Property

        Public ReadOnly Property BaseStream As Stream
            Get
                If Not IsOpen Then Throw New InvalidOperationException("The port is closed.")
                Return Stream.Null
            End Get
        End Property

        Public Sub Open()
            If IsOpen Then Throw New InvalidOperationException("The port is already open.")
            Dim intFile As Integer = Native.OpenFile(PortName, O_RDWR Or O_NOCTTY Or O_NONBLOCK)
            If intFile < 0 Then Throw New IOException("The port '" & PortName & "' does not exist or cannot be opened.")
            ' What the unit sent while the port was closed is lost, as on a serial line.
            Native.FlushInput(intFile, TCIFLUSH)
            intHandle = intFile
            intGeneration += 1
            objContext = SynchronizationContext.Current
            SyncLock objQueue
                objQueue.Clear()
            End SyncLock
            Dim intMine As Integer = intGeneration
            Dim objReader As New Thread(Sub() ReadLoop(intFile, intMine))
            objReader.IsBackground = True
            objReader.Start()
        End Sub

        Public Sub Close()
            If Not IsOpen Then Return
            Dim intFile As Integer = intHandle
            intHandle = -1
            intGeneration += 1
            SyncLock objQueue
                objQueue.Clear()
            End SyncLock
            Native.CloseFile(intFile)
        End Sub

        Public Sub Write(ByVal text As String)
            If Not IsOpen Then Throw New InvalidOperationException("The port is closed.")
            WriteBytes(Encoding.ASCII.GetBytes(text))
        End Sub

        Public Function ReadExisting() As String
            SyncLock objQueue
                Dim strText As String = objQueue.ToString
                objQueue.Clear()
                Return strText
            End SyncLock
        End Function

        Public Sub DiscardInBuffer()
            SyncLock objQueue
                objQueue.Clear()
            End SyncLock
        End Sub

        Public Sub DiscardOutBuffer()
        End Sub

        ''' <summary>A break (True) reaches the unit as a NUL byte, as a UART receiver sees one.</summary>
        Public Property BreakState As Boolean
            Get
                Return False
            End Get
            Set(ByVal value As Boolean)
                If Not IsOpen Then Throw New InvalidOperationException("The port is closed.")
                If value Then WriteBytes(New Byte() {0})
            End Set
        End Property

        Private Sub WriteBytes(ByVal bytData() As Byte)
            Dim intDone As Integer = 0
            While intDone < bytData.Length
                Dim bytRest(bytData.Length - intDone - 1) As Byte
                Array.Copy(bytData, intDone, bytRest, 0, bytRest.Length)
                Dim intWritten As Integer = Native.WriteFile(intHandle, bytRest, New IntPtr(bytRest.Length)).ToInt32
                If intWritten > 0 Then intDone += intWritten Else Thread.Sleep(5)
            End While
        End Sub

        ' Each chunk read is queued, then DataReceived is raised on the opening thread (or a pool
        ' thread when it had no message loop); a chunk for a port closed meanwhile is dropped.
        Private Sub ReadLoop(ByVal intFile As Integer, ByVal intMine As Integer)
            Dim bytBuffer(8191) As Byte
            While intGeneration = intMine
                Dim objPoll() As Native.PollFd = {New Native.PollFd With {.fd = intFile, .events = POLLIN}}
                If Native.Poll(objPoll, 1, 100) <= 0 OrElse intGeneration <> intMine Then Continue While
                Dim intRead As Integer = Native.ReadFile(intFile, bytBuffer, New IntPtr(bytBuffer.Length)).ToInt32
                If intRead <= 0 Then
                    Thread.Sleep(20)
                    Continue While
                End If
                SyncLock objQueue
                    If intGeneration <> intMine Then Exit While
                    objQueue.Append(Encoding.ASCII.GetString(bytBuffer, 0, intRead))
                End SyncLock
                Dim objRaise As SendOrPostCallback = Sub(state)
                                                         If intGeneration = intMine Then RaiseEvent DataReceived(Me, Nothing)
                                                     End Sub
                If objContext IsNot Nothing Then objContext.Post(objRaise, Nothing) Else ThreadPool.QueueUserWorkItem(Sub(state) objRaise(state))
            End While
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            Close()
            MyBase.Dispose(disposing)
        End Sub

        Private NotInheritable Class Native
            <StructLayout(LayoutKind.Sequential)>
            Friend Structure PollFd
                Public fd As Integer
                Public events As Short
                Public revents As Short
            End Structure

            <DllImport("libc", EntryPoint:="open", SetLastError:=True)>
            Friend Shared Function OpenFile(ByVal path As String, ByVal flags As Integer) As Integer
            End Function

            <DllImport("libc", EntryPoint:="close")>
            Friend Shared Function CloseFile(ByVal fd As Integer) As Integer
            End Function

            <DllImport("libc", EntryPoint:="read", SetLastError:=True)>
            Friend Shared Function ReadFile(ByVal fd As Integer, ByVal buffer() As Byte, ByVal count As IntPtr) As IntPtr
            End Function

            <DllImport("libc", EntryPoint:="write", SetLastError:=True)>
            Friend Shared Function WriteFile(ByVal fd As Integer, ByVal buffer() As Byte, ByVal count As IntPtr) As IntPtr
            End Function

            <DllImport("libc", EntryPoint:="tcflush")>
            Friend Shared Function FlushInput(ByVal fd As Integer, ByVal queue As Integer) As Integer
            End Function

            <DllImport("libc", EntryPoint:="poll")>
            Friend Shared Function Poll(<[In], Out> ByVal fds() As PollFd, ByVal nfds As UInteger, ByVal timeout As Integer) As Integer
            End Function
        End Class
    End Class

End Namespace
