''' <summary>
''' Fades in a splash window for five seconds while talking to a unit on the configured COM port,
''' reading eight threshold values and writing saved ones back when all read as zero. Serial data
''' arrives on a background event, is passed to the UI thread and builds up in a buffer until a ';'
''' ends a reply, which goes into txtPotValue. Refresh_Thresholds depends on that path: it sends
''' GEPV, waits, then parses whatever txtPotValue holds. When the fade timer finishes, the port is
''' closed, the main window is prepared and shown, and the splash hides.
''' </summary>
Public Class frmSplash
    'Commands for receiving data over serial port with threading
    Delegate Sub SetTextCallback(ByVal [text] As String)
    Public strLastARMData As String
    Private Sub comPort_DataReceived(sender As Object, e As System.IO.Ports.SerialDataReceivedEventArgs) Handles comPort.DataReceived
        ReceivedText(comPort.ReadExisting())
    End Sub
    Private Sub ReceivedText(ByVal [text] As String)
        ' DataReceived is raised off the UI thread, so the call is re-posted through BeginInvoke
        ' and the buffer and textbox are only touched on the UI thread.
        If Me.rtbReceived.InvokeRequired Then
            Dim x As New SetTextCallback(AddressOf ReceivedText)
            Me.BeginInvoke(x, New Object() {(text)})
        Else
            strBuffer += text
            intStopCharPos = InStr(strBuffer, ";")
            If intStopCharPos <> 0 Then
                ' Drops the first character and the ';'. For a buffer "XABC;rest", the stop
                ' position is 5, Mid gives "ABC" and the buffer keeps "rest". Only one reply is
                ' taken per call, so a second complete reply waits for the next arrival.
                strLastARMData = Trim(Mid(strBuffer, 2, (intStopCharPos - 2)))
                txtPotValue.Text = strLastARMData
                strBuffer = Microsoft.VisualBasic.Right(strBuffer, _
                            Len(strBuffer) - intStopCharPos)
            End If
        End If
    End Sub
    Private intSplashCount As Integer
    Private dblOpacityCount As Double
    Dim strBuffer As String
    Dim intStopCharPos As Integer
    Dim strLastPot As String
    Dim strLastPotSelected As String
    Private Sub frmSplash_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        LoadConfigSettings()
        ' The unit counts as connected when it answers the COM-port check on the configured port.
        booCOMPortOrJALROTECConnected = frmOptions.DetectJALROTEC(strCOMPort)
        ' The threshold check runs only when detection succeeded.
        tmrStartInputLineCheck.Enabled = booCOMPortOrJALROTECConnected
        strJALROTECUser = Configuration.ConfigurationManager.AppSettings("JALROTECUser")
        strJALROTECOrg = Configuration.ConfigurationManager.AppSettings("JALROTECOrg")
        strJALROTECSerial = Configuration.ConfigurationManager.AppSettings("JALROTECSerial")
        lblUser.Text = strJALROTECUser
        lblOrg.Text = strJALROTECOrg
        lblSerial.Text = strJALROTECSerial
    End Sub
    Private Sub tmrSplash_Tick(sender As System.Object, e As System.EventArgs) Handles tmrSplash.Tick
        ' Opacity reaches 1 on the 20th tick (count 2000). The window switches over when the count
        ' equals exactly 5000, on the 50th tick.
        intSplashCount += 100
        dblOpacityCount += 0.05
        If dblOpacityCount <= 1 Then Me.Opacity = dblOpacityCount
        If intSplashCount = 5000 Then
            tmrSplash.Enabled = False
            comPort.Close()
            ' The menus and raw sheets are set for the startup mode (CheckInterfaceType acts only on a change).
            frmRawData.Show_Interface_For_BBTK_Type()
            frmMain.CheckInterfaceType()
            ' The logic analyser starts with the default line labels, as after File > New.
            frmScopeNEW.Format_Y_axis()
            frmMain.Show()
            ' The automatic update check runs a minute after the main window shows.
            frmMain.tmrStartup.Enabled = True
            Me.Hide()
        End If
    End Sub

    Private Sub tmrStartInputLineCheck_Tick(sender As Object, e As System.EventArgs) Handles tmrStartInputLineCheck.Tick
        ' Disabled first so the check runs a single time.
        tmrStartInputLineCheck.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        LoadSavedThresholds()
        comPort.PortName = strCOMPort
        comPort.BaudRate = CInt(strBaudRate)
        comPort.Parity = IO.Ports.Parity.None
        comPort.StopBits = IO.Ports.StopBits.One
        comPort.DataBits = 8
        Try
            comPort.Open()
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try
        comPort.Write("ECHO;" & vbLf)
        Wait(100)
        Refresh_Thresholds()
        Refresh_Thresholds()
        ' All eight readings at zero is treated as unset. The config values are then written after
        ' SEPV, one per line, with 100 ms gaps between them.
        If valOpto1.Text = "0" And _
           valOpto2.Text = "0" And _
           valOpto3.Text = "0" And _
           valOpto4.Text = "0" And _
           valAudioIn1.Text = "0" And _
           valAudioIn2.Text = "0" And _
           valAudioOut1.Text = "0" And _
           valAudioOut2.Text = "0" Then
            LoadSavedThresholds()
            'set pots
            comPort.Write("SEPV;" & vbLf)
            comPort.Write(intConfigSTMOpto1 & vbLf)
            Wait(100)
            comPort.Write(intConfigSTMOpto2 & vbLf)
            Wait(100)
            comPort.Write(intConfigSTMAudioIn1 & vbLf)
            Wait(100)
            comPort.Write(intConfigSTMAudioOut1 & vbLf)
            Wait(100)
            comPort.Write(intConfigSTMOpto3 & vbLf)
            Wait(100)
            comPort.Write(intConfigSTMOpto4 & vbLf)
            Wait(100)
            comPort.Write(intConfigSTMAudioIn2 & vbLf)
            Wait(100)
            comPort.Write(intConfigSTMAudioOut2 & vbLf)
            Wait(100)
            Wait(4000)
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub LoadSavedThresholds()
        ' Saved thresholds are simply the values reloaded from the configuration settings.
        LoadConfigSettings()
    End Sub
    Public Sub Refresh_Thresholds()
        comPort.Write("GEPV;" & vbLf)
        Wait(1000)
        ' A reply starting "ELO" leaves the labels unchanged. Otherwise it is split into
        ' 3-character fields at positions 1, 5, 9 and so on up to 29, so one separator character
        ' sits between fields. Val turns a non-numeric field into 0.
        Select Case Mid(txtPotValue.Text, 1, 3)
            Case "ELO"
                Exit Sub
            Case Else
                valAudioIn1.Text = Val(Mid(txtPotValue.Text, 1, 3))
                valAudioIn2.Text = Val(Mid(txtPotValue.Text, 5, 3))
                valAudioOut1.Text = Val(Mid(txtPotValue.Text, 9, 3))
                valAudioOut2.Text = Val(Mid(txtPotValue.Text, 13, 3))
                valOpto1.Text = Val(Mid(txtPotValue.Text, 17, 3))
                valOpto2.Text = Val(Mid(txtPotValue.Text, 21, 3))
                valOpto3.Text = Val(Mid(txtPotValue.Text, 25, 3))
                valOpto4.Text = Val(Mid(txtPotValue.Text, 29, 3))
        End Select
    End Sub
    Private Sub cmdRefresh_Click(sender As Object, e As System.EventArgs) Handles cmdRefresh.Click
        Refresh_Thresholds()
    End Sub
End Class
