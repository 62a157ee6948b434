' Programs an external device over a serial port from a six-column event grid, starts a run,
' tracks incoming serial text as progress, and on Done strips protocol markers from the received
' text before handing it on for raw-data loading, analysis and plotting. Load opens and clears the
' port when a device is connected. The intended order is Program (which enables Start), then Start
' (which sends RUCR and enables the timers), then Done or Abort. booDoneEnabled, shared by Start,
' Done and both closing handlers, decides whether closing breaks and closes the port and reopens
' frmRotaryEncoder. Serial text reaches the UI thread through ReceivedText.
Imports System.Windows.Forms.VisualStyles
Imports System.IO.Ports
Imports System.IO
Partial Public Class frmDSCAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on a serial worker thread whenever bytes arrive; ReadExisting takes everything
    ''' currently buffered, so one call may carry part of a line or several lines.
    ''' </summary>
    Private Sub comPort_DataReceived(sender As Object, e As System.IO.Ports.SerialDataReceivedEventArgs) Handles comPort.DataReceived

        ReceivedText(comPort.ReadExisting)

    End Sub
    Private Sub ReceivedText(ByVal [text] As String)

        ' When called off the UI thread, this method re-posts itself through BeginInvoke with the
        ' same text, so strBuffer and the progress fields are only ever changed on the UI thread.
        If Me.rtbReceived.InvokeRequired Then

            Dim x As New SetTextCallback(AddressOf Me.ReceivedText)

            Me.BeginInvoke(x, New Object() {(text)})

        Else

            ' intBytesReceived is the whole buffer length, not this chunk's length.
            strBuffer = strBuffer & [text]
            intBytesReceived = Len(strBuffer)


            ' Without a detected event count, LocalProgressBar would divide by zero, so progress
            ' waits until at least one event is known.
            If intNoOfEventsDetected > 0 Then
                ' Worked example: a 340-character buffer gives 340 / 34 = 10, and with 20 events
                ' detected LocalProgressBar shows 50%.
                intProgressBarValue = (intBytesReceived / 34)
                LocalProgressBar(intProgressBarValue, intNoOfEventsDetected)
            End If


        End If

    End Sub
    Private Sub frmDSCAR_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing has already run by now, so the port is closed before frmRotaryEncoder is shown;
        ' after Done this step is skipped.
        If booDoneEnabled = False Then
            If booCOMPortOrJALROTECConnected Then
                frmRotaryEncoder.ShowDialog()
            End If
        End If
        Me.Dispose()
    End Sub
    Private Sub frmDSCAR_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Hiding first and re-enabling the module buttons happen on every close, whether from
        ' Abort, Done or the window frame.
        Me.Cursor = Cursors.Default
        Me.Hide()
        EnableModuleButtons()

        If booDoneEnabled = False Then
            If booCOMPortOrJALROTECConnected Then
                ' Setting the break state on and then off before closing is skipped once Done has
                ' run, which leaves the port as Done left it.
                comPort.BreakState = True
                comPort.BreakState = False

                comPort.Close()
            End If
        End If
    End Sub
    Private Sub frmDSCAR_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+Shift+Alt+D toggles between 1280 and 994 pixels wide and recentres on the primary
        ' screen's working area; any width other than 1280 switches to 1280. It relies on
        ' KeyPreview, which Load sets.
        If e.Control = True AndAlso e.Shift = True AndAlso e.Alt = True AndAlso e.KeyCode = Keys.D Then
            If Me.Width = 1280 Then
                Me.Width = 994
                Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
                Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
            Else
                Me.Width = 1280
                Me.Left = (Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2
                Me.Top = (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2
            End If
        End If
    End Sub
    Private Sub frmDSCAR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load starts each session with no file name and caps the event count at intMaxEvents.
        strDSCARFilename = ""
        numNoOfActiveEvents.Maximum = intMaxEvents

        Me.KeyPreview = True
        ' Done closes the form itself once the upload is processed. As the Cancel button it would
        ' also end the dialog as soon as its handler lets messages through (Application.DoEvents).
        cmdDone.DialogResult = DialogResult.None

        'time limit (seconds)
        numRunTimeInSecs.Value = optDefaultDSCARTimeLimit

        'Set the Time Limit Trials
        numHours.Value = optDefaultDSCTimeLimit \ 3600
        ' Splits the default limit in seconds: 3725 s gives 3725 \ 3600 = 1 hour, (3725 \ 60) Mod
        ' 60 = 62 Mod 60 = 2 minutes, and 3725 Mod 60 = 5 seconds.
        numMins.Value = (optDefaultDSCTimeLimit \ 60) Mod 60
        numSecs.Value = (optDefaultDSCTimeLimit Mod 60)


        ' The column order is fixed, because cmdProgramJALROTEC_Click reads cells by index 0 to 5
        ' in this order.
        sprDSCAR.Columns.Add("Port Trigger A", "Port Trigger A")
        sprDSCAR.Columns.Add("Port Trigger B", "Port Trigger B")
        sprDSCAR.Columns.Add("Port Trigger C", "Port Trigger C")
        sprDSCAR.Columns.Add("RT", "RT")
        sprDSCAR.Columns.Add("Port Out", "Port Out")
        sprDSCAR.Columns.Add("RT Duration", "RT Duration")


        sprDSCAR.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        sprDSCAR.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        sprDSCAR.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        sprDSCAR.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        sprDSCAR.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        sprDSCAR.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        'Set the column width
        sprDSCAR.Columns(0).Width = 85
        sprDSCAR.Columns(1).Width = 85
        sprDSCAR.Columns(2).Width = 85
        sprDSCAR.Columns(3).Width = 85
        sprDSCAR.Columns(4).Width = 65
        sprDSCAR.Columns(5).Width = 85

        'Set the RowHeader Width
        sprDSCAR.RowHeadersWidth = 60
        sprDSCAR.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


        Dim i As Integer

        ' 0 To 5 covers exactly the six columns added above; sorting is disabled so row order
        ' stays the order sent to the device.
        For i = 0 To 5
            sprDSCAR.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        ' The port is set up for 8 data bits, no parity and one stop bit. With
        ' ReceivedBytesThreshold at 1, DataReceived fires as soon as any byte arrives.
        If booCOMPortOrJALROTECConnected Then
            comPort.PortName = strCOMPort
            comPort.BaudRate = strBaudRate
            comPort.Parity = IO.Ports.Parity.None
            comPort.StopBits = IO.Ports.StopBits.One
            comPort.DataBits = 8
            comPort.ReceivedBytesThreshold = 1
            comPort.Open()
            ' Stale bytes in both buffers are dropped so that later reads only see replies to this
            ' session's commands.
            comPort.BaseStream.Flush()

            comPort.DiscardInBuffer()
            comPort.DiscardOutBuffer()
        End If
    End Sub
    Private Sub cmdProgramJALROTEC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProgramJALROTEC.Click

        If booCOMPortOrJALROTECConnected Then

            tooStatus.Text = "Programming JALROTEC"
            tooStatus.Invalidate()
            Application.DoEvents()

            Dim strComPortCommand As String
            Dim strCommandToSend As String
            Dim intNumberOfDatapoints As Integer


            ' An empty or unset first cell of the first row ends programming before anything is
            ' sent.
            strComPortCommand = sprDSCAR.Item(0, 0).Value
            If strComPortCommand = "" Then Exit Sub


            cmdProgramJALROTEC.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            sprDSCAR.Cursor = Cursors.WaitCursor
            rtfInstructions.Cursor = Cursors.WaitCursor
            numMins.Cursor = Cursors.WaitCursor
            numSecs.Cursor = Cursors.WaitCursor
            MenuStrip.Enabled = False
            ToolStrip.Enabled = False
            chkIndividualLine.Enabled = False
            numHours.Enabled = False
            numMins.Enabled = False
            numSecs.Enabled = False
            sprDSCAR.Enabled = False
            cmdAutoResponseGenerator.Enabled = False
            sprDSCAR.Enabled = False
            chkLimitOnTrials.Enabled = False


            'Set the Datapoint Line Counter
            intNumberOfDatapoints = 0


            'Set the Time Limit for DSCAR
            lngTimeLimitInuS = numRunTimeInSecs.Value * 1000000


            ' Each command is sent as its own LF-terminated line and echoed into rtbReceived. The
            ' order is PDCR, then STYP followed by INDI or PATT, then TIML followed by the limit
            ' in microseconds (30 s becomes 30000000), then an optional TRLI, then one line per
            ' event row, then PCCR.
            comPort.Write("PDCR" + vbLf)
            rtbReceived.Text = "PDCR" & vbNewLine
            If chkIndividualLine.Checked = True Then
                comPort.Write("STYP" + vbLf)
                rtbReceived.Text = rtbReceived.Text + "STYP" & vbNewLine
                comPort.Write("INDI" + vbLf)
                rtbReceived.Text = rtbReceived.Text + "INDI" & vbNewLine
            Else
                comPort.Write("STYP" + vbLf)
                rtbReceived.Text = rtbReceived.Text + "STYP" & vbNewLine
                comPort.Write("PATT" + vbLf)
                rtbReceived.Text = rtbReceived.Text + "PATT" & vbNewLine
            End If

            ' Fixed pauses separate the command groups; Wait(20) also spaces the rows.
            Wait(100)
            comPort.Write("TIML" + vbLf)
            rtbReceived.Text = rtbReceived.Text + "TIML" & vbNewLine
            comPort.Write("" & lngTimeLimitInuS & vbLf)
            rtbReceived.Text = rtbReceived.Text & lngTimeLimitInuS & vbNewLine


            'Send stop after
            If chkLimitOnTrials.Checked Then
                comPort.Write("TRLI" + vbLf)
                rtbReceived.Text = rtbReceived.Text + "TRLI" & vbNewLine
            End If


            Wait(100)
            'Now send the datapoints to the JALROTEC
            For i As Integer = 0 To numNoOfActiveEvents.Value - 1

                ' Each row becomes six comma-separated fields. Columns 3 and 5 are multiplied by
                ' 1000, so a row of 1, 0, 0, 1.5, 2, 0.25 is sent as 1,0,0,1500,2,250.
                strCommandToSend = ""

                strCommandToSend = strCommandToSend & sprDSCAR.Item(0, i).Value & ","
                strCommandToSend = strCommandToSend & sprDSCAR.Item(1, i).Value & ","
                strCommandToSend = strCommandToSend & sprDSCAR.Item(2, i).Value & ","
                strCommandToSend = strCommandToSend & sprDSCAR.Item(3, i).Value * 1000 & ","
                strCommandToSend = strCommandToSend & sprDSCAR.Item(4, i).Value & ","
                strCommandToSend = strCommandToSend & sprDSCAR.Item(5, i).Value * 1000

                Wait(20)
                comPort.Write(strCommandToSend & vbLf)
                rtbReceived.Text = rtbReceived.Text + strCommandToSend & vbNewLine

            Next


            ' Only the first numNoOfActiveEvents rows are sent, and the label shows that count.
            lblEventsToGenerate.Text = numNoOfActiveEvents.Value
            comPort.Write("PCCR" + vbLf)
            rtbReceived.Text = rtbReceived.Text + "PCCR" & vbNewLine

            Wait(2000)

            Me.Cursor = Cursors.Default
            sprDSCAR.Cursor = Cursors.Default
            rtfInstructions.Cursor = Cursors.Default
            numHours.Cursor = Cursors.Default
            numMins.Cursor = Cursors.Default
            numSecs.Cursor = Cursors.Default

            MenuStrip.Enabled = True
            ToolStrip.Enabled = True

            sprDSCAR.Enabled = True
            cmdAutoResponseGenerator.Enabled = True

            sprDSCAR.Enabled = True
            ' Program stays disabled and Start is enabled, which enforces programming before a
            ' run.
            cmdProgramJALROTEC.Enabled = False
            cmdStart.Enabled = True

            tooStatus.Text = "Ready"
            tooStatus.Invalidate()
            Application.DoEvents()

        End If

    End Sub
    Private Sub cmdAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbort.Click
        Me.Close()

    End Sub
    Private Sub cmdStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStart.Click

        If booCOMPortOrJALROTECConnected Then

            ' The capture date and time are recorded when the run starts, not when the data
            ' arrives.
            strLastCaptureDate = Format(Now, "dd MMM yyyy")
            strLastCaptureTime = Format(Now, "Long Time")

            cmdStart.Enabled = False
            cmdDone.Enabled = False
            ' Clearing booDoneEnabled makes any close before Done break and close the port and
            ' then show frmRotaryEncoder.
            booDoneEnabled = False
            cmdProgramJALROTEC.Enabled = False
            cmdGenerate.Enabled = False
            cmdAbort.Enabled = True
            cmdAutoResponseGenerator.Enabled = False
            sprDSCAR.Enabled = False

            'Reset Command Line Count
            intCommandCount = 0
            rtbReceived.Text = ""

            strLastARMData = ""
            ' The run counters are reset before the timers start, so that ReceivedText and
            ' LocalProgressBar begin from zero events.
            intNoOfEventsDetected = 0
            intProgressBarValue = 0
            intBytesReceived = 0


            strBuffer = "  "

            ' The serial check timer ticks every 250 ms once it is enabled.
            tmrSerialCheck.Interval = 250
            intBytesReceived = 34
            booUploadErrorFlag = False
            tmrSerialCheck.Enabled = True
            tmrRunTime.Enabled = True

            Me.Cursor = Cursors.AppStarting
            sprDSCAR.Cursor = Cursors.AppStarting
            rtfInstructions.Cursor = Cursors.AppStarting
            numHours.Cursor = Cursors.AppStarting
            numMins.Cursor = Cursors.AppStarting
            numSecs.Cursor = Cursors.AppStarting
            MenuStrip.Enabled = False
            ToolStrip.Enabled = False
            chkLimitOnTrials.Enabled = False


            ' RUCR is written only after all state is reset and the timers are running, so no
            ' reply can arrive against old counters.
            comPort.Write("RUCR" + vbLf)
            rtbReceived.Text = rtbReceived.Text + "RUCR" & vbNewLine

            tmrRunTime.Enabled = True

            tooStatus.Text = "Running"
            tooStatus.Invalidate()
            Application.DoEvents()

        End If

    End Sub
    Private Sub LocalProgressBar(ByVal lngProgressValue As Object, ByVal lngProgressOutOf As Object)
        'Set my own ProgressBar Value to um Value...ie ONLY 101 values...0-100%...
        intProgressPercentage = Int((lngProgressValue / lngProgressOutOf * 100))

        ' The bar is redrawn, with DoEvents, only when the whole percentage changes, which limits
        ' repaints to at most 101 values.
        If intProgressPercentageLastVal <> intProgressPercentage And intProgressPercentage <= 100 Then
            'Set the progress bar value
            prgRunTime.Value = intProgressPercentage
            intProgressPercentageLastVal = intProgressPercentage
            prgRunTime.Invalidate()
            Application.DoEvents()

            ' At 100% the form pauses 600 ms, so the full bar is visible before anything else
            ' happens.
            If intProgressPercentage = 100 Then
                Wait(600)
            End If

        End If

    End Sub
    Private Sub cmdDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDone.Click

        tooStatus.Text = "Processing data"
        tooStatus.Invalidate()
        Application.DoEvents()

        Me.Cursor = Cursors.WaitCursor
        rtfInstructions.Cursor = Cursors.WaitCursor
        numMins.Cursor = Cursors.WaitCursor
        numSecs.Cursor = Cursors.WaitCursor
        sprDSCAR.Cursor = Cursors.WaitCursor
        sprDSCAR.Enabled = False
        cmdAutoResponseGenerator.Enabled = False

        cmdStart.Enabled = False
        cmdClearMemory.Enabled = False
        cmdDone.Enabled = False
        ' Setting booDoneEnabled makes the closing handlers skip the break, the port close and
        ' frmRotaryEncoder.
        booDoneEnabled = True

        cmdAbort.Enabled = False
        MenuStrip.Enabled = False
        ToolStrip.Enabled = False
        numMins.Enabled = False
        numSecs.Enabled = False
        chkIndividualLine.Enabled = False
        chkLimitOnTrials.Enabled = False


        'If there was no data generated....dump whole receive stream
        If cmdStart.Enabled = True Then rtbReceived.Text = ""
        ' The received text is thrown away if the device was never programmed or if no events were
        ' detected.
        If cmdProgramJALROTEC.Enabled = True Then rtbReceived.Text = ""
        If lblEventsDetected.Text = "0" Then rtbReceived.Text = ""

        Me.Cursor = Cursors.WaitCursor

        ' InStr is 1-based and returns 0 when "SDAT;" is absent, in which case nothing is
        ' analysed.
        lngCheckForData = InStr(rtbReceived.Text, "SDAT;")
        If lngCheckForData = 0 Then
            rtbReceived.Text = ""
        Else


            If rtbReceived.Text <> "" Then

                'Strip the text prior to analysis
                strBuffer = rtbReceived.Text
                ' The HELO, SDAT and EDAT markers and every remaining semicolon are removed, then
                ' outer spaces are trimmed.
                strBuffer = strBuffer.Replace("HELO;", "")
                strBuffer = strBuffer.Replace("SDAT;", "")
                strBuffer = strBuffer.Replace("EDAT;", "")
                strBuffer = strBuffer.Replace(";", "")
                strBuffer = Trim(strBuffer)

                ' Cuts the first two characters and the last one; both calls assume the text has
                ' at least three characters left.
                strBuffer = Strings.Right(strBuffer, Len(strBuffer) - 2)
                strBuffer = Strings.Left(strBuffer, Len(strBuffer) - 1)

                Dim intFirstLineEnd As Integer = InStr(strBuffer, vbLf)
                Dim intFirstLineValue As Integer = Mid(strBuffer, 1, intFirstLineEnd)

                'intSecondLineEnd is the 2nd LF
                intFirstLineEnd = InStr(intFirstLineEnd, strBuffer, vbLf)
                Dim intSecondLineEnd As Integer = InStr(intFirstLineEnd + 1, strBuffer, vbLf)
                ' Keeps the text after the second line, so "a\nb\nc\nd\ne" becomes "c\nd\ne".
                strBuffer = Mid(strBuffer, intSecondLineEnd + 1, Len(strBuffer))

                Dim intThirdLineEnd As Integer = InStr(strBuffer, vbLf)
                ' Drops one more line, so "c\nd\ne" becomes "d\ne", and strBuffer holds the
                ' remaining lines for the calls below.
                strBuffer = Mid(strBuffer, intThirdLineEnd + 1, Len(strBuffer))

                ' The analysis line count is reset before the raw data is reloaded.
                intTotalNoOfAnalysisLines = 0

                ' Raw load, analysis, opto correction and plotting are called in a fixed order,
                ' each in another form.
                frmRawData.Load_Raw_Data_From_Text()

                'Call Analysis Module
                frmAnalysis.Analyze()
                frmAnalysis.OptoCorrection()
                frmScopeNEW.ScopePlot()
                rtbReceived.Text = ""

            End If

        End If

        Me.Cursor = Cursors.Default

        EnableModuleButtons()


        ' Closing now runs with booDoneEnabled set, so the port and frmRotaryEncoder are left
        ' alone.
        Me.Close()

    End Sub
End Class
