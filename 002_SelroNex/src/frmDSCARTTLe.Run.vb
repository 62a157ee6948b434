' Runs a serial session with a JALROTEC device: the user fills a grid of events, uploads it as
' newline-ended text commands, starts a run, and on Done parses the captured text and passes it to
' the analysis forms. SerialPort raises DataReceived on a worker thread, so comPort_DataReceived
' hands each chunk to ReceivedText, which re-queues itself onto the UI thread before touching form
' state. The buttons are enabled and disabled to steer the order Generate, Program, Start, Done.
' The shared flag booDoneEnabled, cleared by Start and set by Done, decides what closing the form
' does to the port. Every port action is skipped unless booCOMPortOrJALROTECConnected is True.
Imports System.Windows.Forms

Partial Public Class frmDSCARTTLe
    Inherits System.Windows.Forms.Form

    Private Sub comPort_DataReceived(ByVal sender As System.Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles comPort.DataReceived
        ' ReadExisting drains every byte currently buffered, so one event can carry several device
        ' lines or only part of one; ReceivedText must cope with arbitrary splits.
        ReceivedText(comPort.ReadExisting()) 'automatically called on DataRecevied event, read data from buffer.
    End Sub

    Private Sub ReceivedText(ByVal [text] As String)
        If rtbReceived.InvokeRequired Then 'compare the ThreadID of the calling thread to the thread ID of the creating thread. 
            'not same thread, therefore invokation required.
            Dim x As New SetTextCallback(AddressOf ReceivedText) 'call itself on same thread as control was created on. 
            ' BeginInvoke queues this chunk for the UI thread without waiting, and queued chunks
            ' are appended in arrival order.
            Me.BeginInvoke(x, New Object() {(text)}) 'passes back textbox its own data on its thread. 
        Else
            ' Chunks accumulate in strBuffer; rtbReceived is not written here.
            strBuffer += [text]
            intBytesReceived = strBuffer.Length
            If intNoOfEventsDetected > 0 Then
                ' Integer assignment from a Double, so it rounds. Each 34 received characters
                ' count as one event for the progress bar. For example, 68 characters with 4
                ' events expected gives 2, which LocalProgressBar turns into 50 percent.
                intProgressBarValue = intBytesReceived / 34
                LocalProgressBar(intProgressBarValue, intNoOfEventsDetected)
            End If
        End If
    End Sub

    Private Sub frmDSCARTTLe_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' FormClosing has already run, so when Done was not used the port is closed before the
        ' rotary encoder dialog opens.
        If booDoneEnabled = False And booCOMPortOrJALROTECConnected = True Then
            frmRotaryEncoder.ShowDialog()
        End If
        Me.Dispose()
    End Sub

    Private Sub frmDSCARTTLe_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Cursor = Cursors.Default
        Me.Hide()
        EnableModuleButtons()
        ' Only a run that ended without Done gets the break signal and a closed port. After Done
        ' the port stays open, and this is the only place the form closes it.
        If Not booDoneEnabled And booCOMPortOrJALROTECConnected Then
            ' Raising and then dropping BreakState holds the transmit line in the break condition
            ' for a moment before the port is closed.
            comPort.BreakState = True
            comPort.BreakState = False
            comPort.Close()
        End If
    End Sub

    Private Sub frmDSCARTTLe_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+Shift+Alt+D toggles the form between 1280 and 994 pixels wide. KeyPreview, set in
        ' Load, lets the form see the keys even while a child control has focus.
        If e.Control = True And e.Shift = True And e.Alt = True And e.KeyCode = Keys.D Then
            If Me.Width = 1280 Then
                Me.Width = 994
                ' Recentres on the primary screen's working area. For a 1920-pixel-wide area and a
                ' width of 994, Left = (1920 - 994) / 2 = 463.
                Me.Left = ((Screen.PrimaryScreen.WorkingArea.Width - (Me.Width)) / 2)
                Me.Top = ((Screen.PrimaryScreen.WorkingArea.Height - (Me.Height)) / 2)
            Else
                Me.Width = 1280
                Me.Left = ((Screen.PrimaryScreen.WorkingArea.Width - (Me.Width)) / 2)
                Me.Top = ((Screen.PrimaryScreen.WorkingArea.Height - (Me.Height)) / 2)
            End If
        End If
    End Sub

    Private Sub frmDSCARTTLe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Caps how many events the user can ask for, and so how many grid rows cmdGenerate builds
        ' and cmdProgramJALROTEC sends.
        numNoOfActiveEvents.Maximum = intMaxEvents

        strDSCARFilename = ""

        'load default time limit, and convert to hour / min / sec format.
        Me.KeyPreview = True 'for pressing of delvery button. 
        ' Done closes the form itself once the upload is processed. As the Cancel button it would
        ' also end the dialog as soon as its handler lets messages through (Application.DoEvents).
        cmdDone.DialogResult = DialogResult.None

        numRunTimeInSecs.Value = optDefaultDSCARTimeLimit
        ' Splits the seconds into h/m/s with integer division. For example, 3725 gives 1 h, (3725
        ' Mod 3600) \ 60 = 2 min and 3725 Mod 60 = 5 s.
        numHours.Value = optDefaultDSCTimeLimit \ 3600
        numMins.Value = (optDefaultDSCTimeLimit Mod 3600) \ 60
        numSecs.Value = optDefaultDSCTimeLimit Mod 60

        'define column names. 
        sprDSCAR.Columns.Add("Port Trigger A", "Port Trigger A")
        ' The six columns, indices 0 to 5, are the fields sent in order, comma-separated, for each
        ' row in cmdProgramJALROTEC.
        sprDSCAR.Columns.Add("Port Trigger B", "Port Trigger B")
        sprDSCAR.Columns.Add("Port Trigger C", "Port Trigger C")
        sprDSCAR.Columns.Add("RT", "RT")
        sprDSCAR.Columns.Add("Port Out", "Port Out")
        sprDSCAR.Columns.Add("RT Duration", "RT Duration")

        'align field contents to right. 
        sprDSCAR.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        sprDSCAR.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        sprDSCAR.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        sprDSCAR.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        sprDSCAR.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        sprDSCAR.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        'widen in event of port trigger reaching 16 figures.
        sprDSCAR.Columns(0).Width = 140
        sprDSCAR.Columns(1).Width = 140
        sprDSCAR.Columns(2).Width = 140
        sprDSCAR.Columns(3).Width = 85
        sprDSCAR.Columns(4).Width = 115
        sprDSCAR.Columns(5).Width = 85

        sprDSCAR.RowHeadersWidth = 60
        sprDSCAR.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

        'cant sort of any columns. 
        For intCount As Integer = 0 To 5
            sprDSCAR.Columns(intCount).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        ' Without a connection the port is never opened, and every later handler that writes to it
        ' checks the same flag first.
        If booCOMPortOrJALROTECConnected = True Then

            comPort.PortName = strCOMPort
            comPort.BaudRate = (strBaudRate)
            comPort.Parity = IO.Ports.Parity.None
            comPort.StopBits = IO.Ports.StopBits.One
            comPort.DataBits = 8 '7 grabs start byte. 
            ' A threshold of 1 raises DataReceived as soon as any byte arrives, so progress
            ' updates with each chunk.
            comPort.ReceivedBytesThreshold = 1
            comPort.Open()

            'flush ring buffer of existing data. 
            comPort.BaseStream.Flush()
            ' Drops anything the device sent before this form opened, so the run text does not
            ' start with stale bytes.
            comPort.DiscardInBuffer()
            comPort.DiscardOutBuffer()
        End If

    End Sub

    Private Sub cmdProgramJALROTEC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProgramJALROTEC.Click

        If booCOMPortOrJALROTECConnected = True Then

            tooStatus.Text = "Programming JALROTEC"
            tooStatus.Invalidate()
            ' DoEvents lets the status text repaint before the blocking write sequence below holds
            ' the UI thread.
            Application.DoEvents()

            'open com port if not already (leave open). 
            'open flush ports. 
            'wait for HELO signal... this represents that JALROTEC's internal sample counter has been reset. 

            Dim strCMDLine As String
            Dim strDataForRow As String

            'check that there is actually something to program. 
            strDataForRow = sprDSCAR.Item(0, 0).Value
            ' A blank first cell means the grid was never generated. A cell holding Nothing also
            ' passes this test, because VB treats a Nothing string as equal to "".
            If strDataForRow = "" Then
                Exit Sub
            End If

            Cursor = Cursors.WaitCursor
            sprDSCAR.Cursor = Cursors.WaitCursor
            rtfInstructions.Cursor = Cursors.WaitCursor
            numHours.Cursor = Cursors.WaitCursor
            numMins.Cursor = Cursors.WaitCursor
            numSecs.Cursor = Cursors.WaitCursor

            ToolStrip.Enabled = False
            MenuStrip.Enabled = False

            cmdProgramJALROTEC.Enabled = False
            cmdAutoResponseGenerator.Enabled = False
            cmdStart.Enabled = False
            cmdDone.Enabled = False

            chkIndividualLine.Enabled = False
            numHours.Enabled = False
            numMins.Enabled = False
            numSecs.Enabled = False

            sprDSCAR.Enabled = False
            chkLimitOnTrials.Enabled = False

            Dim intCount As Integer = 0

            ' The device takes the limit in microseconds. For example, 90 seconds becomes
            ' 90,000,000.
            lngTimeLimitInuS = numRunTimeInSecs.Value * 1000000

            'only going to read in data if correct response is detected from PIC. 
            'upload sequence...
            'port: commands needed. 

            comPort.Write("PDCE" & vbLf)
            ' Each command sent is echoed into rtbReceived on its own line, so the text box shows
            ' the upload as it happens.
            rtbReceived.Text = "PDCE" & vbCrLf

            ' STYP is always sent; the word after it picks the mode: INDI when the individual-line
            ' box is ticked, PATT otherwise.
            If chkIndividualLine.Checked = True Then
                comPort.Write("STYP" & vbLf)
                rtbReceived.Text &= "STYP" & vbCrLf
                comPort.Write("INDI" & vbLf)
                rtbReceived.Text &= "INDI" & vbCrLf
            Else
                comPort.Write("STYP" & vbLf)
                rtbReceived.Text &= "STYP" & vbCrLf
                comPort.Write("PATT" & vbLf)
                rtbReceived.Text &= "PATT" & vbCrLf
            End If

            Call Wait(100)

            comPort.Write("TIML" & vbLf)
            rtbReceived.Text &= "TIML" & vbCrLf
            ' The TIML value goes on the next line after the command word.
            comPort.Write(lngTimeLimitInuS & vbLf)
            rtbReceived.Text &= lngTimeLimitInuS & vbCrLf

            If chkLimitOnTrials.Checked = True Then
                comPort.Write("TRLI" & vbLf)
                rtbReceived.Text &= "TRLI" & vbCrLf
            End If

            Call Wait(100)

            ' Reads exactly numNoOfActiveEvents rows, so the grid must hold at least that many;
            ' cmdGenerate builds that count.
            For intCount = 0 To numNoOfActiveEvents.Value - 1
                strCMDLine = ""
                strCMDLine &= sprDSCAR.Item(0, intCount).Value & ","
                strCMDLine &= sprDSCAR.Item(1, intCount).Value & ","
                strCMDLine &= sprDSCAR.Item(2, intCount).Value & ","
                ' RT and RT Duration are scaled by 1000 before sending. For example, a row of
                ' A,B,C,250,Out,40 is sent as A,B,C,250000,Out,40000.
                strCMDLine &= sprDSCAR.Item(3, intCount).Value * 1000 & ","
                strCMDLine &= sprDSCAR.Item(4, intCount).Value & ","
                strCMDLine &= sprDSCAR.Item(5, intCount).Value * 1000

                ' The Wait before each row spaces the lines out instead of writing them back to
                ' back.
                Call Wait(20)
                comPort.Write(strCMDLine & vbLf)
                rtbReceived.Text &= strCMDLine & vbCrLf

            Next

            lblEventsToGenerate.Text = numNoOfActiveEvents.Value
            comPort.Write("PCCR" & vbLf)
            rtbReceived.Text &= "PCCR" & vbCrLf
            Call Wait(2000)

            Cursor = Cursors.Default
            sprDSCAR.Cursor = Cursors.Default
            rtfInstructions.Cursor = Cursors.Default
            numHours.Cursor = Cursors.Default
            numMins.Cursor = Cursors.Default
            numSecs.Cursor = Cursors.Default

            ToolStrip.Enabled = True
            MenuStrip.Enabled = True

            ' Programming stays disabled after an upload; cmdGenerate can turn it back on. The
            ' mode boxes and time fields also stay locked, because their values have already been
            ' sent.
            cmdProgramJALROTEC.Enabled = False
            cmdAutoResponseGenerator.Enabled = True
            cmdStart.Enabled = True
            cmdDone.Enabled = True

            sprDSCAR.Enabled = True

            tooStatus.Text = "Ready"
            tooStatus.Invalidate()
            Application.DoEvents()

        End If

    End Sub

    Private Sub cmdAbort_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbort.Click
        ' Closing runs FormClosing and then FormClosed. Unless Done was used, that sends the
        ' break, closes the port and shows the rotary encoder dialog.
        Me.Close()
    End Sub

    Private Sub cmdStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStart.Click

        If booCOMPortOrJALROTECConnected = True Then

            strLastCaptureDate = Format(Now(), "dd MMM yyyy")
            strLastCaptureTime = Format(Now(), "Long Time")

            cmdStart.Enabled = False
            cmdDone.Enabled = False
            ' Clearing this flag means any close from here on, until Done is pressed, is treated
            ' as an aborted run by the close handlers.
            booDoneEnabled = False
            cmdAutoResponseGenerator.Enabled = False
            cmdProgramJALROTEC.Enabled = False
            cmdGenerate.Enabled = False
            cmdAbort.Enabled = True

            ToolStrip.Enabled = False
            MenuStrip.Enabled = False

            chkIndividualLine.Enabled = False
            numHours.Enabled = False
            numMins.Enabled = False
            numSecs.Enabled = False
            sprDSCAR.Enabled = False
            chkLimitOnTrials.Enabled = False
            intCommandCount = 0
            rtbReceived.Text = ""
            strLastARMData = ""
            ' Zero events keeps ReceivedText from calling LocalProgressBar until
            ' intNoOfEventsDetected is set above zero.
            intNoOfEventsDetected = 0
            intProgressBarValue = 0
            intBytesReceived = 0
            strBuffer = "  "

            'if no data uploaded, begin check schedule every 250 ms to speed up the process. 
            tmrSerialCheck.Interval = 250
            ' Overwrites the 0 set above, so byte counting starts as if one 34-character block had
            ' already arrived.
            intBytesReceived = 34
            booUploadErrorFlag = False

            tmrSerialCheck.Enabled = True
            tmrRunTime.Enabled = True

            Cursor = Cursors.AppStarting
            sprDSCAR.Cursor = Cursors.AppStarting
            rtfInstructions.Cursor = Cursors.AppStarting
            numHours.Cursor = Cursors.AppStarting
            numMins.Cursor = Cursors.AppStarting
            numSecs.Cursor = Cursors.AppStarting

            ' RUCE is the command that starts the run. Both timers are enabled before it is
            ' written.
            comPort.Write("RUCE" & vbLf)
            rtbReceived.Text &= "RUCE" & vbCrLf

            'start the run time counter so that data upload is self terminating in event of incomplete dataset. 
            tmrRunTime.Enabled = True

            tooStatus.Text = "Running"
            tooStatus.Invalidate()
            Application.DoEvents()

        End If

    End Sub

    ''' <summary>
    ''' Only the string "AppStarting" does anything; any other value leaves the cursors unchanged.
    ''' </summary>
    Public Sub SetCursor(ByVal strCursorType As String)
        If strCursorType = "AppStarting" Then
            Cursor = Cursors.AppStarting
            sprDSCAR.Cursor = Cursors.AppStarting
        End If
    End Sub

    ''' <summary>
    ''' The parameters are untyped, so the arithmetic is late-bound. The caller only calls it when
    ''' the divisor is above zero.
    ''' </summary>
    Private Sub LocalProgressBar(ByVal lngProgressValue, ByVal lngProgressOutOf)

        ' For example, a value of 3 out of 8 gives 37.5, and Int truncates it to 37.
        intProgressPercentage = Int(lngProgressValue / lngProgressOutOf * 100)

        ' The bar is repainted only when the whole percentage changes, which avoids a DoEvents for
        ' every chunk. Values over 100 are ignored, so the bar's range is never exceeded.
        If intProgressPercentageLastVal <> intProgressPercentage And intProgressPercentage <= 100 Then
            prgRunTime.Value = intProgressPercentage
            intProgressPercentageLastVal = intProgressPercentage
            prgRunTime.Invalidate()
            Application.DoEvents()
            If intProgressPercentage = 100 Then
                Call Wait(600)
            End If
        End If

    End Sub

    Private Sub cmdDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDone.Click

        'reads data, runs optical correction, analysis (in quiet mode 
        tooStatus.Text = "Processing data"
        tooStatus.Invalidate()
        Application.DoEvents()

        Cursor = Cursors.WaitCursor
        rtfInstructions.Cursor = Cursors.WaitCursor
        numMins.Cursor = Cursors.WaitCursor
        numSecs.Cursor = Cursors.WaitCursor
        sprDSCAR.Cursor = Cursors.WaitCursor

        sprDSCAR.Enabled = False
        cmdAutoResponseGenerator.Enabled = False
        cmdStart.Enabled = False
        cmdClearMemory.Enabled = False
        cmdDone.Enabled = False
        ' Setting this flag makes the close at the end of this handler skip the break, leave the
        ' port open and not show the rotary encoder dialog.
        booDoneEnabled = True
        cmdAbort.Enabled = False

        MenuStrip.Enabled = False
        ToolStrip.Enabled = False

        numMins.Enabled = False
        numSecs.Enabled = False
        chkIndividualLine.Enabled = False
        chkLimitOnTrials.Enabled = False

        If cmdStart.Enabled = True Then
            rtbReceived.Text = ""
        End If
        If cmdProgramJALROTEC.Enabled = True Then
            rtbReceived.Text = ""
        End If

        Cursor = Cursors.WaitCursor

        'checks to see if valid data have been loaded. Highest level of checking. 
        lngCheckForData = InStr(rtbReceived.Text, "SDAT;")

        'no data. 
        If lngCheckForData = 0 Then
            rtbReceived.Text = ""

        'data present. 
        ElseIf rtbReceived.Text <> "" Then

            'loading data from used defined buffer into variables, to run analysis code to produce a time histogram. 
            strBuffer = rtbReceived.Text
            ' Takes out the markers, then every remaining semicolon, leaving the data rows
            ' separated by line feeds.
            strBuffer = strBuffer.Replace("HELO;", "")
            strBuffer = strBuffer.Replace("SDAT;", "")
            strBuffer = strBuffer.Replace("EDAT;", "")
            strBuffer = strBuffer.Replace(";", "")
            strBuffer = Trim(strBuffer)
            ' Drops the first two and the last character after trimming. The text must be at least
            ' three characters long here, or Right and Left get a negative length.
            strBuffer = Strings.Right(strBuffer, (Len(strBuffer) - 2))
            strBuffer = Strings.Left(strBuffer, Len(strBuffer) - 1)

            Dim lngDSCARSampleTime As Integer
            Dim intDelimLFPointer1 As Integer
            Dim intDelimLFPointer2 As Integer
            Dim intDelimLFPointer3 As Integer

            intDelimLFPointer1 = InStr(strBuffer, vbLf)
            ' The first line is read as a whole number. The Mid length includes the line feed
            ' itself.
            lngDSCARSampleTime = CInt(Mid(strBuffer, 1, intDelimLFPointer1))
            ' Searching from the pointer's own position finds the same first line feed again;
            ' pointer2 is then the line feed ending the second line.
            intDelimLFPointer1 = InStr(intDelimLFPointer1, strBuffer, vbLf)
            intDelimLFPointer2 = InStr(intDelimLFPointer1 + 1, strBuffer, vbLf)
            ' Together with the cut below, this removes three header lines. For
            ' "500\nX\nY\nrow1..." this step leaves "Y\nrow1...", and the next leaves "row1...".
            strBuffer = Mid(strBuffer, intDelimLFPointer2 + 1, Len(strBuffer))
            ' Finds the first line feed in the shortened buffer, then drops everything
            ' up to that line feed.
            intDelimLFPointer3 = InStr(strBuffer, vbLf)
            strBuffer = Mid(strBuffer, intDelimLFPointer3 + 1, Len(strBuffer))

            ' The line counter is reset before the raw-data form loads, so each Done starts from
            ' zero lines.
            intTotalNoOfAnalysisLines = 0

            ' Loading, analysis, optical correction and plotting are called in this order on the
            ' other forms.
            frmRawData.Load_Raw_Data_From_Text()
            frmAnalysis.Analyze()
            frmAnalysis.OptoCorrection()
            frmScopeNEW.ScopePlot()

            'settingsbefore completing. 
            rtbReceived.Text = ""

        End If

        Cursor = Cursors.Default
        EnableModuleButtons()

        ' EnableModuleButtons runs here and again in FormClosing. Because booDoneEnabled is True,
        ' closing leaves the port open.
        Me.Close()

    End Sub

    Private Sub cmdGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGenerate.Click

        'generates required no of events

        'clear spreadsheet
        sprDSCAR.Rows.Clear()

        Dim intCount As Integer                      'events counter
        Dim lngOldRT As Long                              'old RT value
        Dim lngNewRT As Long                               'new correct cumulative RT value. 
        Dim intRowCount As Integer

        For intCount = 1 To numNoOfActiveEvents.Value    'end event reached. 


            'cumulative recording. 
            lngOldRT = lngNewRT
            lngNewRT = lngOldRT + (numRT.Value * 1000)

            '***********************************************************************************************
            'Gets rid of leading zeros. 
            'This is a fudge to fix a bug. 
            'This runs every time the datagridview gets updated manually. 

            'don't think that this bug still exists. 

            If txtInPortValueA.Text = "00000000000000000000" Then
                txtInPortValueA.Text = "99999999999999999999"
            End If
            If txtInPortValueB.Text = "00000000000000000000" Then
                txtInPortValueB.Text = "99999999999999999999"
            End If
            If txtInPortValueC.Text = "00000000000000000000" Then
                txtInPortValueC.Text = "99999999999999999999"
            End If
            '***********************************************************************************************

            sprDSCAR.Rows.Add(txtInPortValueA.Text, txtInPortValueB.Text, txtInPortValueC.Text, numRT.Value, txtOutPortValue.Text, numRTDuration.Value)

            'adds row index
            intRowCount = intRowCount + 1
            ' Row headers are 1-based, so the first row, index 0, is labelled "1".
            sprDSCAR.Rows(intRowCount - 1).HeaderCell.Value = "" & intRowCount

        Next

        cmdAutoResponseGenerator.Visible = True
        cmdClearMemory.Visible = True
        cmdProgramJALROTEC.Visible = True
        cmdStart.Visible = True
        chkIndividualLine.Enabled = True
        numMins.Enabled = True
        numSecs.Enabled = True
        chkLimitOnTrials.Enabled = True
        ' Programming is offered again only while the clear-memory button is disabled.
        If cmdClearMemory.Enabled = False Then
            cmdProgramJALROTEC.Enabled = True
        End If
        grpASG.Visible = False

    End Sub

    Private Sub cmdDebug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDebug.Click

        'test puppose code. 

        If booCOMPortOrJALROTECConnected = True Then

            intRunTime = 0

            ' Sets the command count to 5 and starts the command-confirmation timer before sending
            ' the test commands.
            intCommandCount = 5
            strLastARMData = ""
            strBuffer = ""
            rtbReceived.Text = ""

            intCommandConfTimer = 0
            tmrCommandConf.Enabled = True

            comPort.Write("SPIE" & vbLf)

            Call Wait(1000)


            comPort.Write("TEST" & vbLf)

            Call Wait(100)


            intRunTime = 0

            rtbReceived.Text = ""
            intCommandCount = 0

            cmdStart.Enabled = False
            cmdDone.Enabled = False

            cmdProgramJALROTEC.Enabled = False
            cmdGenerate.Enabled = False
            cmdAbort.Enabled = True

            'set time limit of acquisition to 5 seconds. 
            lngTimeLimitInuS = 5 * 1000000
            tmrRunTime.Enabled = True
            tooStatus.Text = "Generating"

            ' RUCR starts this test run, where cmdStart sends RUCE.
            comPort.Write("RUCR" & vbLf)
            rtbReceived.Text &= "RUCR" & vbCrLf

            Cursor = Cursors.WaitCursor
            rtbReceived.Text = ""
        End If

    End Sub

    Private Sub ledTTL2_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTL2.StateChanged
        ' Each of the eight LED handlers does the same thing: any state change on any indicator
        ' calls CheckLEDs.
        CheckLEDs()
    End Sub

    Private Sub ledTTL1_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTL1.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledAud2_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledAud2.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledAud1_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledAud1.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledASC4_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledASC4.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledASC3_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledASC3.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledASC2_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledASC2.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledASC1_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledASC1.StateChanged
        CheckLEDs()
    End Sub
End Class
