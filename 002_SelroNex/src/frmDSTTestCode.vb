' Runs a timed capture session on a serially connected unit and hands the uploaded data on to the
' analysis forms. The user sets a limit in hours, minutes and seconds. Start sends the mode, limit
' and run commands, and the DataReceived handler appends every reply to strBuffer on the UI
' thread. Timers drive the rest: tmrRunTime shows elapsed time, tmrSerialCheck watches strBuffer
' for the SDAT; event count and then the EDAT; end marker, and tmrDone parses the summary fields,
' checks the lines and re-enables the controls. Done strips markers and header lines before
' calling the raw-data, analysis and scope forms, while Clear Memory sends a command whose reply
' tmrCommandConf polls for. booDoneEnabled records whether a capture is running, which decides
' what closing the form does to the port.
Imports System.IO

Public Class frmDSTTestCode

    Private intStopCharPos As Integer
    ''' <summary>
    ''' Scratch string shared by several handlers for the latest parsed field or reply text; its
    ''' value only matters within the handler that just set it.
    ''' </summary>
    Public strLastARMData As String
    Private intRunTime As Integer
    Private intCommandCount As Integer = 5
    Private intCommandConfTimer As Integer
    Private intCharPos As Integer
    Private strLastARMCommand As String
    Private lngCheckForData As Long
    Private lngCheckForData2 As Long
    Private dblRuntime As Double
    Private dblTotalSamplesTaken As Double
    Private booDebug As Boolean = False
    ''' <summary>
    ''' These hold 1-based InStr positions into strBuffer or rtbReceived, with 0 meaning the text
    ''' was not found.
    ''' </summary>
    Private intSDATPos As Integer
    Private intEDATPos As Integer
    Private intEventsPos As Integer
    ''' <summary>
    ''' Length of strBuffer after each append. Start presets it to 34 so that the EDAT; search in
    ''' tmrSerialCheck_Tick has a valid start position before any reply arrives.
    ''' </summary>
    Private intBytesReceived As Integer
    ''' <summary>
    ''' Event count parsed from the text after SDAT;. It stays 0 until then, which keeps
    ''' tmrSerialCheck_Tick looking for SDAT; and keeps ReceivedText from driving the progress bar.
    ''' </summary>
    Private intNoOfEventsDetected As Integer
    Private intProgressBarValue As Integer
    ''' <summary>
    ''' Set by VerifyUploadedData when a data line fails the length test, and cleared in
    ''' cmdStart_Click before each capture.
    ''' </summary>
    Private booUploadErrorFlag As Boolean
    ''' <summary>
    ''' True when no capture is running. Start clears it, and tmrDone_Tick and Done set it again.
    ''' While it is False, closing the form sends a break, closes the port and then shows the rotary
    ''' encoder dialog.
    ''' </summary>
    Private booDoneEnabled As Boolean = True

    ''' <summary>
    ''' Rebuilds the total from the three boxes, e.g. 1 h 30 min 15 s gives 3600 + 1800 + 15 = 5415.
    ''' It runs on every ValueChanged of any box, so while boxes are set one after another the total
    ''' is briefly built from a mix of old and new values.
    ''' </summary>
    Private Sub Check_RunTimeLimit()
        '*** This code will ensure that realtime is never grabbed for longer than 24 hours ***
        '------------------------------------------------------------------------------------------------------------------------
        numRunTimeInSecs.Value = numHours.Value * 60 * 60
        numRunTimeInSecs.Value = numRunTimeInSecs.Value + (numMins.Value * 60)
        numRunTimeInSecs.Value = numRunTimeInSecs.Value + numSecs.Value
    End Sub

    Private Sub RunTimeLimit_To_HMS()
        '*** This function will update the h:m:s using the total number of seconds ***
        '------------------------------------------------------------------------------------------------------------------------

        Dim inthrs As Integer
        Dim intMins As Integer
        Dim intSecs As Integer

        ' All three parts are worked out into locals before any box is set, because each
        ' assignment below fires Check_RunTimeLimit and rewrites numRunTimeInSecs. Mod 86400 drops
        ' whole days, so 90061 s gives 1 h 1 min 1 s.
        inthrs = Int((numRunTimeInSecs.Value Mod 86400) / 3600)
        intMins = Int(((numRunTimeInSecs.Value Mod 86400) Mod 3600) / 60)
        intSecs = ((numRunTimeInSecs.Value Mod 86400) Mod 3600) Mod 60

        ' After the third assignment the total has been rebuilt from the new parts, so it ends as
        ' the old total Mod 86400.
        numHours.Value = inthrs
        numMins.Value = intMins
        numSecs.Value = intSecs

    End Sub

    Private Sub comPort_DataReceived(ByVal sender As System.Object, _
                     ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) _
                     Handles comPort.DataReceived

        ' ReadExisting runs on the serial port's worker thread, and ReceivedText moves the text
        ' onto the UI thread before touching strBuffer.
        ReceivedText(comPort.ReadExisting())

    End Sub

    'This delegate enables asynchronous calls for setting
    'the text property on a TextBox control.
    Delegate Sub SetTextCallback(ByVal [text] As String)

    Private Sub ReceivedText(ByVal [text] As String)

        'this is called off the background thread so need to trigger a refresh of the UI
        'UI refresh functions are NOT thread safe and can only be called from the UI thread

        If Me.rtbReceived.InvokeRequired Then
            'SetTextCallback defines a delegate which enables a call to be 
            'marshaled from a non-GUI thread to the GUI thread.

            Dim x As New SetTextCallback( _
                        AddressOf ReceivedText)
            ' BeginInvoke queues the call for the UI thread without waiting. strBuffer is therefore
            ' appended in arrival order and only on the UI thread.
            Me.BeginInvoke(x, New Object() {[text]})
        Else
            'this keeps appending to the string buffer, as data is received
            strBuffer = strBuffer & [text]
            intBytesReceived = strBuffer.Length

            ' Until tmrSerialCheck_Tick has parsed the event count, incoming text is only
            ' buffered, and the run-time timer drives the bar instead.
            If intNoOfEventsDetected > 0 Then
                ' Each event line is counted as 34 characters, so the character count over 34
                ' estimates the lines received; e.g. 1700 characters with 100 events gives 50,
                ' shown as 50%.
                intProgressBarValue = intBytesReceived / 34
                LocalProgressBar(intProgressBarValue, intNoOfEventsDetected)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs after FormClosing has hidden the form and, during a capture, closed the port. In that
    ''' case the rotary encoder dialog is shown modally before this form is disposed.
    ''' </summary>
    Private Sub frmTest_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        If booDoneEnabled = False Then
            If booCOMPortOrJALROTECConnected Then
                'Here we must re-start the Rotary encoder serial thread
                frmRotaryEncoder.ShowDialog()
            End If
        End If

        Me.Dispose()

    End Sub

    Private Sub frmDSTTestCode_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Me.Cursor = Cursors.Default

        Me.Hide()
        EnableModuleButtons()

        ' Only while a capture is running: turning BreakState on and then off puts a break on the
        ' line before the port is closed.
        If booDoneEnabled = False Then
            If booCOMPortOrJALROTECConnected Then
                comPort.BreakState = True
                comPort.BreakState = False
                comPort.Close()
            End If
        End If

    End Sub

    Protected Overrides Sub OnHelpRequested(ByVal hlpevent As System.Windows.Forms.HelpEventArgs)
        'The default form help-event propagation is suppressed here.
    End Sub

    Private Sub frmTest_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' KeyPreview, set in Load, lets the form see this chord before the focused control.
        ' Ctrl+Shift+Alt+D toggles the width between 718 and 402 and re-centres the form in the
        ' primary screen's working area; any width other than 718 switches to 718.
        If e.Control = True AndAlso e.Shift = True AndAlso e.Alt = True AndAlso e.KeyCode = Keys.D Then
            If Me.Width = 718 Then
                Me.Width = 402
                Me.Left = ((Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2)
                Me.Top = ((Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2)
            Else
                Me.Width = 718
                Me.Left = ((Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2)
                Me.Top = ((Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2)
            End If
        End If

    End Sub

    Private Sub frmDSCProgram_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.KeyPreview = True
        ' Done closes the form itself (its window is not destroyed first: the dialog would then
        ' never return and leave the main window disabled). As the Cancel button it would also end
        ' the dialog as soon as its handler lets messages through (Application.DoEvents).
        cmdDone.DialogResult = DialogResult.None

        strDSCFilename = ""
        ' Setting the total first and then each part fires Check_RunTimeLimit after each part, and
        ' the last call leaves the total built from all three. For example, a default of 5400
        ' gives 1 h 30 min 0 s and a total of 5400 again.
        numRunTimeInSecs.Value = optDefaultDSCTimeLimit

        numHours.Value = optDefaultDSCTimeLimit \ 3600
        numMins.Value = (optDefaultDSCTimeLimit Mod 3600) \ 60
        numSecs.Value = optDefaultDSCTimeLimit Mod 60

        ' The port runs at 8 data bits, no parity and one stop bit. ReceivedBytesThreshold 1
        ' raises DataReceived as soon as any byte is available, and the buffers are emptied after
        ' opening so stale bytes never reach strBuffer.
        If booCOMPortOrJALROTECConnected Then
            comPort.PortName = strCOMPort
            comPort.BaudRate = strBaudRate
            comPort.Parity = IO.Ports.Parity.None
            comPort.StopBits = IO.Ports.StopBits.One
            comPort.DataBits = 8
            comPort.ReceivedBytesThreshold = 1

            comPort.Open()

            comPort.BaseStream.Flush()
            comPort.DiscardInBuffer()
            comPort.DiscardOutBuffer()
        End If

    End Sub

    Private Sub tmrRunTime_Tick(sender As Object, e As EventArgs) Handles tmrRunTime.Tick

        ' Counts ticks and compares the count with the limit in seconds. The equality test stops
        ' the timer only on the tick whose count equals the limit.
        intRunTime = intRunTime + 1

        LocalProgressBar(intRunTime, numRunTimeInSecs.Value)

        If intRunTime = numRunTimeInSecs.Value Then
            tmrRunTime.Enabled = False
            ledMemoryFull.Value = True
            ledMemoryEmpty.Value = False
        End If

    End Sub

    ''' <summary>
    ''' Close goes through FormClosing, which breaks and closes the port if a capture is running.
    ''' </summary>
    Private Sub cmdAbort_Click(sender As Object, e As EventArgs) Handles cmdAbort.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' The parameters are untyped, so the division is done in Double; e.g. 45 of 60 gives Int(75.0)
    ''' = 75. The bar is only touched when the percentage changes and is at most 100. DoEvents lets
    ''' queued serial text and timer ticks run inside this call, and reaching 100 adds a 600 ms
    ''' Wait.
    ''' </summary>
    Private Sub LocalProgressBar(lngProgressValue, lngProgressOutOf)
        intProgressPercentage = Int((lngProgressValue / lngProgressOutOf) * 100)

        If intProgressPercentageLastVal <> intProgressPercentage And intProgressPercentage <= 100 Then
            prgRunTime.Value = intProgressPercentage
            intProgressPercentageLastVal = intProgressPercentage
            prgRunTime.Invalidate()
            Application.DoEvents()

            If intProgressPercentage = 100 Then
                Wait(600)
            End If
        End If
    End Sub

    Private Sub cmdDone_Click(sender As Object, e As EventArgs) Handles cmdDone.Click

        Dim intHdrPos As Integer
        Dim intCharPos As Integer
        Dim intEventsPos As Integer

        tooStatus.Text = "Processing data"
        tooStatus.Invalidate()
        Application.DoEvents()

        Me.Cursor = Cursors.WaitCursor
        rtfInstructions.Cursor = Cursors.WaitCursor
        numMins.Cursor = Cursors.WaitCursor
        numSecs.Cursor = Cursors.WaitCursor

        cmdStart.Enabled = False
        cmdClearMemory.Enabled = False

        cmdDone.Enabled = False
        booDoneEnabled = True
        cmdAbort.Enabled = False

        MenuStrip.Enabled = False
        ToolStrip.Enabled = False

        numMins.Enabled = False
        numSecs.Enabled = False

        ' When the event label still reads 0, the display is emptied, so the SDAT; test below
        ' fails and no data is processed.
        If lblEventsDetected.Text = "0" Then
            rtbReceived.Text = ""
        End If

        ' tmrDone_Tick copied strBuffer into rtbReceived, so finding SDAT; here means strBuffer
        ' holds a finished upload.
        lngCheckForData = InStr(rtbReceived.Text, "SDAT;")

        If lngCheckForData = 0 Then
            rtbReceived.Text = ""
        Else
            If rtbReceived.Text = "" Then
                'No data received in rtbReceived
            Else
                rtbReceived.Text = ""
                'Now copy to rawdata structure and run usual analysis/optocorrection/plotscope
                Application.DoEvents()

                ' Removing the markers and every remaining semicolon leaves LF-separated lines.
                ' After trimming, the first two characters and the last one are cut off.
                strBuffer = strBuffer.Replace("HELO;", "")
                strBuffer = strBuffer.Replace("SDAT;", "")
                strBuffer = strBuffer.Replace("EDAT;", "")
                strBuffer = strBuffer.Replace(";", "")

                strBuffer = Trim(strBuffer)
                strBuffer = Microsoft.VisualBasic.Right(strBuffer, Len(strBuffer) - 2)

                strBuffer = Microsoft.VisualBasic.Left(strBuffer, Len(strBuffer) - 1)

                intHdrPos = InStr(strBuffer, vbLf)
                Dim lngEvents As Integer = Mid(strBuffer, 1, intHdrPos)

                ' The search starts at the LF just found, so it returns that same position and
                ' intCharPos below is the second LF. Trace: "A\nB\nC\nD" gives 2, 2, then 4,
                ' leaving "C\nD". The next two steps drop "C" as well, so three leading lines are
                ' removed in all.
                intHdrPos = InStr(intHdrPos, strBuffer, vbLf)

                'this gets rid of the header lines
                intCharPos = InStr(intHdrPos + 1, strBuffer, vbLf)
                strBuffer = Mid(strBuffer, intCharPos + 1, Len(strBuffer))

                intEventsPos = InStr(strBuffer, vbLf)
                strBuffer = Mid(strBuffer, intEventsPos + 1, Len(strBuffer))

                intTotalNoOfAnalysisLines = 0

                'Here we do not save the raw data
                frmRawData.Load_Raw_Data_From_Text()

                'Now to analyse data
                frmAnalysis.Analyze()

                'Correct the opto offset and save
                frmAnalysis.OptoCorrection()

                'Plot the scope and save
                frmScopeNEW.ScopePlot()

            End If
        End If

        Me.Cursor = Cursors.Default

        EnableModuleButtons()

        ' booDoneEnabled is True by now, so FormClosing leaves the port alone and FormClosed skips
        ' the encoder dialog.
        Me.Close()

    End Sub

    Private Sub cmdStart_Click(sender As Object, e As EventArgs) Handles cmdStart.Click

        ' Does nothing unless the connection flag was set; the port was opened in Load under the
        ' same flag.
        If booCOMPortOrJALROTECConnected Then

            tooStatus.Text = "Programming JALROTEC"
            tooStatus.Invalidate()
            Application.DoEvents()

            strLastCaptureDate = Format(Now(), "dd MMM yyyy")
            strLastCaptureTime = Format(Now(), "Long Time")


            cmdStart.Enabled = False
            cmdDone.Enabled = False
            ' Marks a capture as running. From here until tmrDone_Tick, closing the form sends a
            ' break, closes the port and shows the rotary encoder dialog.
            booDoneEnabled = False
            cmdAbort.Enabled = True

            intCommandCount = 0

            rtbReceived.Text = ""

            ' Refreshes the total from the three boxes before it is sent.
            Check_RunTimeLimit()

            prgRunTime.Value = 0

            Dim runtime As String
            ' The limit is sent as text in millionths of a second: 90 s gives 90 * 1000 * 1000 =
            ' 90000000.
            runtime = numRunTimeInSecs.Value * 1000 * 1000

            ' The order sent is the mode command, the limit command, the limit value, then a
            ' one-second Wait before the run command.
            comPort.Write("DSCT" & vbLf)       'This puts the JALROTEC in DST mode

            comPort.Write("TIML" & vbLf)
            comPort.Write(runtime & vbLf)

            Wait(1000)

            comPort.Write("RUDT" & vbLf)

            intRunTime = 0
            intCommandCount = 5
            strLastARMData = ""
            intNoOfEventsDetected = 0
            intProgressBarValue = 0
            intBytesReceived = 0

            strBuffer = "  "

            ' Polls every 250 ms, first for the SDAT; count and then for the EDAT; end marker.
            tmrSerialCheck.Interval = 250
            ' Preset above 33 so the EDAT; search in tmrSerialCheck_Tick starts at position 34 -
            ' 33 = 1 before the first reply updates the count.
            intBytesReceived = 34
            booUploadErrorFlag = False

            tmrSerialCheck.Enabled = True

            tmrRunTime.Enabled = True

            Me.Cursor = Cursors.AppStarting
            rtfInstructions.Cursor = Cursors.AppStarting
            numHours.Cursor = Cursors.AppStarting
            numMins.Cursor = Cursors.AppStarting
            numSecs.Cursor = Cursors.AppStarting

            MenuStrip.Enabled = False
            ToolStrip.Enabled = False

            numHours.Enabled = False
            numMins.Enabled = False
            numSecs.Enabled = False

            tooStatus.Text = "Capturing"
            tooStatus.Invalidate()
            Application.DoEvents()

        End If

    End Sub

    Private Sub tmrCommandConf_Tick(sender As Object, e As EventArgs) Handles tmrCommandConf.Tick

        ' Each tick reads the last reply line in strBuffer. Twenty ticks without a restarting
        ' reply end in the timeout below.
        intCommandConfTimer = intCommandConfTimer + 1

        strLastARMData = strBuffer
        intCharPos = InStrRev(strLastARMData, vbLf)
        ' A reply line is taken as four letters, a semicolon and an LF, so the reply starts five
        ' characters before the last LF. For "xxDONE;\n" the LF is at 8 and D is at 3.
        intCharPos = intCharPos - 5

        ' The timeout test below sits outside this If, so it also runs before a complete reply
        ' line has arrived.
        If intCharPos > 0 Then
            strLastARMCommand = Mid(strLastARMData, intCharPos, 4)

            ' DONE means the clear succeeded: the empty LED is lit and Start is enabled after a
            ' two-second Wait.
            If strLastARMCommand = "DONE" Then
                tmrCommandConf.Enabled = False
                intCommandConfTimer = 0

                Me.Cursor = Cursors.Default
                rtfInstructions.Cursor = Cursors.Default
                numHours.Cursor = Cursors.Default
                numMins.Cursor = Cursors.Default

                ledMemoryFull.Value = False
                ledMemoryEmpty.Value = True

                Wait(2000)

                cmdStart.Enabled = True
                cmdClearMemory.Enabled = False

                tooStatus.Text = "Ready"
                tooStatus.Invalidate()
                Application.DoEvents()
            End If

            ' ESEC restarts the 20-tick window. FRMT sets the counter to -60, which allows 80
            ' ticks before the timeout below.
            If strLastARMCommand = "ESEC" Then
                intCommandConfTimer = 0
            End If

            If strLastARMCommand = "FRMT" Then
                intCommandConfTimer = -60
            End If

            ' A restarting reply counts once: the buffer keeps only what came after it.
            If strLastARMCommand = "ESEC" Or strLastARMCommand = "FRMT" Then strBuffer = Mid(strBuffer, intCharPos + 6)

            ' FERR stops polling, reports a memory error and leaves Start disabled with the full
            ' LED lit.
            If strLastARMCommand = "FERR" Then
                tmrCommandConf.Enabled = False

                intCommandConfTimer = 0

                Me.Cursor = Cursors.Default
                rtfInstructions.Cursor = Cursors.Default
                numHours.Cursor = Cursors.Default
                numMins.Cursor = Cursors.Default

                MessageBox.Show("There has been an internal memory error. Please contact the JALROTEC Ltd for advice.", "Problem erasing JALROTEC internal memory")

                ledMemoryFull.Value = True
                ledMemoryEmpty.Value = False

                cmdStart.Enabled = False

            End If
        End If

        ' Because ESEC and FRMT reset the counter, this counts ticks since the last such reply, or
        ' since Clear Memory if none came.
        If intCommandConfTimer >= 20 Then
            tmrCommandConf.Enabled = False

            intCommandConfTimer = 0

            Me.Cursor = Cursors.Default
            rtfInstructions.Cursor = Cursors.Default
            numHours.Cursor = Cursors.Default
            numMins.Cursor = Cursors.Default

            MessageBox.Show("Timeout waiting for internal memory to clear.", "Problem communicating with JALROTEC")

            ledMemoryFull.Value = True
            ledMemoryEmpty.Value = False

            cmdStart.Enabled = False
        End If

    End Sub

    Private Sub cmdClearMemory_Click(sender As Object, e As EventArgs) Handles cmdClearMemory.Click

        If booCOMPortOrJALROTECConnected Then

            tooStatus.Text = "Clearing internal RAM"
            tooStatus.Invalidate()
            Application.DoEvents()

            cmdClearMemory.Enabled = False

            intRunTime = 0
            intCommandCount = 5
            strLastARMData = ""
            ' strBuffer is emptied so that tmrCommandConf_Tick only sees replies to the command
            ' sent below.
            strBuffer = ""

            rtbReceived.Text = ""
            intCommandConfTimer = 0
            tmrCommandConf.Enabled = True

            Me.Cursor = Cursors.AppStarting
            rtfInstructions.Cursor = Cursors.AppStarting
            numHours.Cursor = Cursors.AppStarting
            numMins.Cursor = Cursors.AppStarting

            ' This command starts the memory clear, and tmrCommandConf_Tick then waits for DONE,
            ' ESEC, FRMT or FERR.
            comPort.Write("SPIE" & vbLf)

        End If

    End Sub

    Private Sub tmrCommandConfFormat_Tick(sender As Object, e As EventArgs) Handles tmrCommandConfFormat.Tick

        intCommandConfTimer = intCommandConfTimer + 1

        ' Reads the reply from the start of rtbReceived rather than from strBuffer. A leading HELO
        ' is skipped by reading four characters from position 6, past "HELO" and one separator.
        strLastARMData = Mid(rtbReceived.Text, 1, 4)
        If strLastARMData = "HELO" Then strLastARMData = Mid(rtbReceived.Text, 6, 4)

        If strLastARMData = "DONE" Then
            tmrCommandConfFormat.Enabled = False

            Me.Cursor = Cursors.Default
            rtfInstructions.Cursor = Cursors.Default
            numHours.Cursor = Cursors.Default
            numMins.Cursor = Cursors.Default

            ledMemoryFull.Value = False
            ledMemoryEmpty.Value = True

            rtbReceived.Text = ""

            Wait(2000)

            cmdStart.Enabled = True
            cmdClearMemory.Enabled = False

            tooStatus.Text = "Ready"
            tooStatus.Invalidate()
            Application.DoEvents()

        ElseIf intCommandConfTimer >= 100 Then

            tmrCommandConfFormat.Enabled = False
            intCommandConfTimer = 0

            Me.Cursor = Cursors.Default
            rtfInstructions.Cursor = Cursors.Default
            numHours.Cursor = Cursors.Default
            numMins.Cursor = Cursors.Default

            MessageBox.Show("Timeout waiting for internal memory to format.", "Problem communicating with JALROTEC")

            ledMemoryFull.Value = True
            ledMemoryEmpty.Value = False

            rtbReceived.Text = ""

            cmdStart.Enabled = False

        End If

    End Sub

    Private Sub cmdCopyDebugInfo_Click(sender As Object, e As EventArgs) Handles cmdCopyDebugInfo.Click

        rtbReceived.SelectAll()
        Dim strDebugInfo As String = rtbReceived.SelectedText
        ' Clipboard.SetText throws on an empty string, so nothing is copied when rtbReceived is empty.
        If strDebugInfo <> "" Then Clipboard.SetText(strDebugInfo, TextDataFormat.Text)
        rtbReceived.DeselectAll()

    End Sub

    Private Sub Capture_Statistics()

        lngCheckForData = InStr(rtbReceived.Text, "SDAT;")
        lngCheckForData2 = InStr(lngCheckForData + 6, rtbReceived.Text, ";", vbTextCompare)

        MessageBox.Show("")


    End Sub

    Private Sub numHours_ValueChanged(sender As Object, e As EventArgs) Handles numHours.ValueChanged

        ' Any of the three boxes changing recomputes the total, including changes made in code by
        ' Load, LoadDSCFile and RunTimeLimit_To_HMS.
        Check_RunTimeLimit()

    End Sub

    Private Sub numMins_ValueChanged(sender As Object, e As EventArgs) Handles numMins.ValueChanged

        Check_RunTimeLimit()

    End Sub

    Private Sub numSecs_ValueChanged(sender As Object, e As EventArgs) Handles numSecs.ValueChanged

        Check_RunTimeLimit()

    End Sub
    '***********************************************************
    ' *** The DSC VB File code ***
    '***********************************************************

    Private Sub SaveAsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveAsToolStripMenuItem.Click
        SaveAsDSCFile()
    End Sub

    Private Sub SaveAsDSCFile()
        Dim strLastDirectory As String
        Dim intBackSlashPos As Integer

        'Allows user to pick a file or set the name of a new file.
        Dim objStreamWriter As System.IO.StreamWriter
        Dim objFileStream As System.IO.FileStream

        Dim SaveFileDialog As New SaveFileDialog

        ' With no file chosen yet, the dialog opens in My Documents. Otherwise the folder is the
        ' full path minus the short name, e.g. "C:\Data\run.dsce" minus "run.dsce" leaves
        ' "C:\Data\".
        If Len(strDSCFilename) < 1 Then
            SaveFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Else
            strLastDirectory = Microsoft.VisualBasic.Left(strDSCFilename, Len(strDSCFilename) - Len(strShortDSCFilename))
            SaveFileDialog.InitialDirectory = strLastDirectory
        End If

        SaveFileDialog.Filter = "Elite DSC Settings (*.dsce)|*.dsce|All Files (*.*)|*.*"

        If SaveFileDialog.ShowDialog(Me) = DialogResult.OK Then
            strDSCFilename = SaveFileDialog.FileName

            ' The short name is everything after the last backslash; if there is no backslash,
            ' strShortDSCFilename keeps its previous value.
            intBackSlashPos = InStrRev(strDSCFilename, "\")
            If intBackSlashPos <> 0 Then
                strShortDSCFilename = Microsoft.VisualBasic.Right(strDSCFilename, Len(strDSCFilename) - intBackSlashPos)
            End If

            ' FileMode.Create replaces any existing file. The file holds three bracketed section
            ' names, each followed by its value on the next line, which is the layout LoadDSCFile
            ' reads back.
            objFileStream = New FileStream(strDSCFilename, FileMode.Create, FileAccess.Write)
            objStreamWriter = New StreamWriter(objFileStream)

            'Write the data here to the file
            objStreamWriter.WriteLine("[Capture Time Limit Hours]")
            objStreamWriter.WriteLine("" & numHours.Value)
            objStreamWriter.WriteLine("[Capture Time Limit Minutes]")
            objStreamWriter.WriteLine("" & numMins.Value)
            objStreamWriter.WriteLine("[Capture Time Limit Seconds]")
            objStreamWriter.WriteLine("" & numSecs.Value)

            'Closes the StreamWriter and the FileStream in that order.
            objStreamWriter.Close()
            objFileStream.Close()

            ' From here on, the title and the Save menu captions carry the short name.
            Me.Text = "Elite Digital Stimulus Capture (DSC) settings - " & strShortDSCFilename
            SaveToolStripMenuItem.Text = "&Save " & strShortDSCFilename
            SaveAsToolStripMenuItem.Text = "Save " & strShortDSCFilename & " As..."

        End If

    End Sub

    Private Sub SaveDSCFile()
        Dim objStreamWriter As System.IO.StreamWriter
        Dim objFileStream As System.IO.FileStream

        ' Without a current filename it falls back to Save As, which picks the name and writes the
        ' file itself.
        If Len(strDSCFilename) < 1 Then
            SaveAsDSCFile()
            Exit Sub
        End If

        ' Writes the same three sections as SaveAsDSCFile to the current file.
        objFileStream = New FileStream(strDSCFilename, FileMode.Create, FileAccess.Write)
        objStreamWriter = New StreamWriter(objFileStream)

        'Write the data here to the file
        objStreamWriter.WriteLine("[Capture Time Limit Hours]")
        objStreamWriter.WriteLine("" & numHours.Value)
        objStreamWriter.WriteLine("[Capture Time Limit Minutes]")
        objStreamWriter.WriteLine("" & numMins.Value)
        objStreamWriter.WriteLine("[Capture Time Limit Seconds]")
        objStreamWriter.WriteLine("" & numSecs.Value)

        'Closes the StreamWriter and the FileStream in that order.
        objStreamWriter.Close()
        objFileStream.Close()

    End Sub

    Private Sub SaveToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveToolStripMenuItem.Click
        SaveDSCFile()
    End Sub

    Private Sub SaveToolStripButton_Click(sender As Object, e As EventArgs) Handles SaveToolStripButton.Click
        SaveDSCFile()
    End Sub

    Private Sub OpenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenToolStripMenuItem.Click
        OpenDSCFile()
    End Sub

    Private Sub OpenDSCFile()

        Dim intBackSlashPos As Integer

        ' The dialog always starts in My Documents, whereas Save As reuses the folder of the
        ' current file.
        OpenFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog.Filter = "Elite DSC Settings (*.dsce)|*.dsce|All Files (*.*)|*.*"

        If OpenFileDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            strDSCFilename = OpenFileDialog.FileName

            intBackSlashPos = InStrRev(strDSCFilename, "\")
            If intBackSlashPos <> 0 Then
                strShortDSCFilename = Microsoft.VisualBasic.Right(strDSCFilename, Len(strDSCFilename) - intBackSlashPos)
            End If

            Me.Text = "Elite Digital Stimulus Capture (DSC) settings - " & strShortDSCFilename
            SaveToolStripMenuItem.Text = "&Save " & strShortDSCFilename
            SaveAsToolStripMenuItem.Text = "Save " & strShortDSCFilename & " As..."

            Call LoadDSCFile()

        End If

    End Sub

    Private Sub LoadDSCFile()

        ' Start stays disabled after loading and Clear Memory is enabled; Start only comes back
        ' when a DONE reply reaches tmrCommandConf_Tick.
        cmdStart.Enabled = False
        cmdAbort.Enabled = False
        cmdClearMemory.Enabled = True

        ' Each FileSectionData call leaves its section's value in strFileData, which is read right
        ' after it. Each assignment also fires Check_RunTimeLimit, so the total follows the loaded
        ' parts.
        ReadSettingsFile(strDSCFilename)

        FileSectionData("[Capture Time Limit Hours]")
        numHours.Value = strFileData

        FileSectionData("[Capture Time Limit Minutes]")
        numMins.Value = strFileData

        FileSectionData("[Capture Time Limit Seconds]")
        numSecs.Value = strFileData

    End Sub

    Private Sub OpenToolStripButton_Click(sender As Object, e As EventArgs) Handles OpenToolStripButton.Click
        OpenDSCFile()
    End Sub

    Private Sub HelpToolStripButton_Click(sender As Object, e As EventArgs) Handles HelpToolStripButton.Click
        strVideoHelpURL = "help.mp4"
    End Sub

    Private Sub CloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CloseToolStripMenuItem.Click

        EnableModuleButtons()

        Me.Close()

    End Sub

    Private Sub NewOrClose()

        cmdStart.Enabled = False
        cmdAbort.Enabled = False
        cmdClearMemory.Enabled = True

        ' An empty name makes the next Save fall through to Save As.
        strDSCFilename = ""

        'CLEAR DOWNLOAD VARIABLES
        numRunTimeInSecs.Value = optDefaultDSCTimeLimit
        Me.Text = "Elite Digital Stimulus Capture (DSC) settings"
        SaveToolStripMenuItem.Text = "&Save"
        SaveAsToolStripMenuItem.Text = "Save As..."

        lblCaptureRuntime.Text = "0"
        lblSamplesTaken.Text = "0"
        lblEventsDetected.Text = "0"
        lblSoakRate.Text = "0"

        ' Splits the default total back into hours, minutes and seconds; it runs after the total
        ' is set so that the boxes match it.
        Call RunTimeLimit_To_HMS()

    End Sub

    Private Sub NewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewToolStripMenuItem.Click
        NewOrClose()
    End Sub

    Private Sub NewToolStripButton_Click(sender As Object, e As EventArgs) Handles NewToolStripButton.Click
        NewOrClose()
    End Sub
    '***********************************************************
    ' *** The help code ***
    '***********************************************************
    Private Sub VideoHelpToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VideoHelpToolStripMenuItem.Click
        strVideoHelpURL = "help.mp4"
    End Sub

    Private Sub IndexToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IndexToolStripMenuItem.Click
        ' Points the documentation form at userguide.pdf in the Documentation folder beside the
        ' executable.
        strBrowserHelpURL = "file:\\" & Application.StartupPath & "\Documentation\userguide.pdf"
        frmDocumentation.Show()
    End Sub

    Private Sub SearchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SearchToolStripMenuItem.Click
        strBrowserHelpURL = "http://www.vendor.example"
        frmDocumentation.Show()
    End Sub

    Private Sub tmrSerialCheck_Tick(sender As Object, e As EventArgs) Handles tmrSerialCheck.Tick
        '*** This timer checks that the serial stream has finished
        If intNoOfEventsDetected = 0 Then
            ' Until the count is known, each tick looks for SDAT;. Finding it stops the run-time
            ' timer, lights the full LED and resets the bar for the upload.
            intSDATPos = InStr(strBuffer, "SDAT;")
            If intSDATPos <> 0 Then
                tmrRunTime.Enabled = False

                ledMemoryFull.Value = True
                ledMemoryEmpty.Value = False

                prgRunTime.Value = 0

                Application.DoEvents()

                ' The search starts past the semicolon of SDAT; itself. The count is the text from
                ' one character after that semicolon up to the next one, e.g. "SDAT;\n120;" gives
                ' "120".
                intEventsPos = InStr(intSDATPos + 5, strBuffer, ";")
                If intEventsPos <> 0 Then
                    strLastARMData = Mid(strBuffer, intSDATPos + 6, intEventsPos - (intSDATPos + 6))
                    ' Text that is not a number parses as 0.
                    Integer.TryParse(strLastARMData, intNoOfEventsDetected)
                    lblEventsDetected.Text = strLastARMData
                    lblEventsDetected.Invalidate()

                    tooStatus.Text = "Uploading"
                    tooStatus.Invalidate()
                    Application.DoEvents()

                End If

            End If

        End If

        ' Completion needs EDAT; to end at least 33 characters before the end of the buffer, so
        ' the text after the marker has to arrive too. The > 33 guard keeps the start position at
        ' 1 or more, and tmrDone_Tick finishes the job on its own tick.
        If intBytesReceived > 33 AndAlso InStrRev(strBuffer, "EDAT;", intBytesReceived - 33) <> 0 Then
            tmrSerialCheck.Enabled = False
            tmrDone.Enabled = True


        End If

    End Sub

    Private Sub tmrDone_Tick(sender As Object, e As EventArgs) Handles tmrDone.Tick
        '******************************************************************
        'Here what we must do is to copy some BITS info onto the screen
        'Then enable all buttons
        '******************************************************************

        tmrDone.Enabled = False

        rtbReceived.Text = ""

        ' The whole buffer is shown in rtbReceived, where cmdDone_Click later looks for SDAT;.
        rtbReceived.Text = strBuffer
        'SO this section obtains (for display) from the buffered data, sent from the JALROTEC, information on the number of events, the
        'runtime and the samples taken.
        intSDATPos = InStr(rtbReceived.Text, "SDAT;")
        If intSDATPos <> 0 Then
            intEventsPos = InStr(intSDATPos + 5, rtbReceived.Text, ";")
            If intEventsPos <> 0 Then
                strLastARMData = Mid(rtbReceived.Text, intSDATPos + 6, intEventsPos - (intSDATPos + 6))
                lblEventsDetected.Text = strLastARMData
                lblEventsDetected.Invalidate()
                lngLastEventsDetected = strLastARMData

                ' Each later field begins two characters after the previous semicolon, skipping
                ' one separator. The runtime is in millionths of a second, so 2500000 is shown as
                ' 2.500, and the samples taken follow it.
                intCharPos = InStr(intEventsPos + 2, rtbReceived.Text, ";")
                If intCharPos <> 0 Then
                    strLastARMData = Mid(rtbReceived.Text, intEventsPos + 2, intCharPos - (intEventsPos + 2))
                    dblRuntime = strLastARMData
                    dblRuntime = dblRuntime / 1000 / 1000
                    lblCaptureRuntime.Text = Format(dblRuntime, "0.000")
                    lblCaptureRuntime.Invalidate()
                    lngLastCaptureRuntime = dblRuntime
                End If

                intEventsPos = intCharPos
                intCharPos = InStr(intEventsPos + 2, rtbReceived.Text, ";")
                If intCharPos <> 0 Then
                    strLastARMData = Mid(rtbReceived.Text, intEventsPos + 2, intCharPos - (intEventsPos + 2))
                    dblTotalSamplesTaken = strLastARMData
                    lblSamplesTaken.Text = dblTotalSamplesTaken
                    lblSamplesTaken.Invalidate()
                    lngLastSamplesTaken = dblTotalSamplesTaken
                    ' The soak rate is events over samples as a percentage: 50 events in 2000
                    ' samples gives 2.500%.
                    dblLastSoakRate = ((lngLastEventsDetected) / (lngLastSamplesTaken)) * 100
                    lblSoakRate.Text = Format(dblLastSoakRate, "0.000") & "%"
                End If

            End If

        End If
        rtbReceived.Invalidate()

        '******************************************************************
        'Here we want to verify that the uploaded data is correct.
        VerifyUploadedData()
        '******************************************************************

        Wait(1000)

        ' The capture is finished: Done and Clear Memory are enabled, Start stays off, and
        ' booDoneEnabled True makes closing leave the port alone.
        cmdAbort.Enabled = False

        cmdStart.Enabled = False
        cmdClearMemory.Enabled = True

        cmdDone.Enabled = True
        booDoneEnabled = True

        prgRunTime.Value = 0

        Me.Cursor = Cursors.Default
        rtfInstructions.Cursor = Cursors.Default
        numHours.Cursor = Cursors.Default
        numMins.Cursor = Cursors.Default
        numSecs.Cursor = Cursors.Default

        MenuStrip.Enabled = True
        ToolStrip.Enabled = True

        numHours.Enabled = True
        numMins.Enabled = True
        numSecs.Enabled = True

        tooStatus.Text = "Ready"
        tooStatus.Invalidate()
        Application.DoEvents()

    End Sub

    Public Sub VerifyUploadedData()
        '*** This function will check that the uploaded data is verified and correct***
        '***
        Dim ArrReceivedData() As String
        Dim seperators As String
        Dim counter As Integer

        seperators = vbLf

        ' Splitting on LF with empty entries removed gives one element per non-empty line.
        ArrReceivedData = strBuffer.Split(seperators.ToCharArray, StringSplitOptions.RemoveEmptyEntries)

        strMessageTitle = ""
        strMessage = ""

        ' A "?" anywhere in the buffer is reported as a memory parity error.
        intEDATPos = InStr(strBuffer, "?")

        If intEDATPos <> 0 Then
            MessageBox.Show("A memory parity error has been detected. Please format the JALROTEC memory and peform a memory diagnostic (Tools menu).", "JALROTEC Memory Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        ' Seven lines are treated as non-event lines, so 120 events must arrive as 127 non-empty
        ' lines.
        If intNoOfEventsDetected <> ArrReceivedData.Length - 7 Then
            MessageBox.Show("A data count error has been detected. You should run the Serial COM Check to confirm the data transfer stability from the JALROTEC to your computer (Tools menu)." & vbNewLine & vbNewLine & "Expected: " & intNoOfEventsDetected & " uploaded: " & ArrReceivedData.Length - 7, "JALROTEC Data Upload Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        Dim line As String
        Dim linetext As String
        For counter = 0 To ArrReceivedData.Length - 1
            line = ArrReceivedData(counter)
            line = Trim(line)

            ' From the eighth line on, every trimmed line must be exactly 33 characters long,
            ' except the EDAT; marker. Each failing line is added to strMessage with its index for
            ' frmMessage to show.
            If line.Length < 33 Or line.Length > 33 Then
                If line.Length <> 0 AndAlso counter > 6 Then
                    If line <> "EDAT;" Then
                        linetext = "Error at line (" & counter & "): " & line
                        strMessage = strMessage & linetext & vbNewLine
                        booUploadErrorFlag = True
                    End If
                End If
            End If

        Next counter

        If booUploadErrorFlag Then
            MessageBox.Show("A data transfer parity error has been detected. You should run the Serial COM Check to confirm the data transfer stability from the JALROTEC to your computer (Tools menu).", "JALROTEC Data Upload Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            strMessageTitle = "Data Transfer Error Details"
            frmMessage.ShowDialog()
        End If

    End Sub

End Class
