' Builds a table of timed rows (onset, offset, 8-character port pattern) and drives a
' serial-connected unit with it. Rows come from manual entry, from the generator panel (grpASG) or
' from an .eg file, and the file handlers write the same tab-separated format back. Clear memory
' sends SPIE and tmrCommandConf watches the replies; a DONE reply enables programming, programming
' re-enables Start, and Start sends RUET. ReceivedText is fed by the port's DataReceived event and
' gathers every reply in the shared strBuffer, which the timers and Done read. Done strips the
' protocol tokens from the upload and passes control to the raw-data, analysis and scope forms.
' booDoneEnabled tells the closing handlers whether a run was left by Done or by Abort.
Imports SelroNex
Imports NationalInstruments.UI.WindowsForms

Partial Public Class frmEG
    Inherits System.Windows.Forms.Form

#Region "Click"

    ''' <summary>
    ''' Disables every control, parses the collected upload and hands it on, then closes. Setting
    ''' booDoneEnabled to True here makes FormClosing skip the break signal and port close, and
    ''' makes FormClosed skip the rotary encoder dialog.
    ''' </summary>
    Private Sub cmdDone_Click(sender As System.Object, e As System.EventArgs) Handles cmdDone.Click

        tooStatus.Text = "Processing data"
        tooStatus.Invalidate()
        ' Lets the status text repaint before the processing below blocks the UI thread.
        System.Windows.Forms.Application.DoEvents()

        Cursor = Cursors.WaitCursor
        rtfInstructions.Cursor = Cursors.WaitCursor
        cmdStart.Enabled = False
        cmdClearMemory.Enabled = False
        cmdDone.Enabled = False
        booDoneEnabled = True
        cmdAbort.Enabled = False
        MenuStrip.Enabled = False
        ToolStrip.Enabled = False
        cmdAutoSequenceGenerator.Enabled = False

        ' With no events shown, the box is emptied, so the SDAT test below finds nothing and no
        ' parsing or analysis runs.
        If lblEventsDetected.Text = "0" Then rtbReceived.Text = ""

        ' The presence test reads the text box, while all parsing below works on strBuffer as
        ' filled by ReceivedText.
        lngCheckForData = InStr(rtbReceived.Text, "SDAT;")

        If lngCheckForData = 0 Then
            rtbReceived.Text = ""
        Else

            If rtbReceived.Text <> "" Then

                'Remove preambles
                strBuffer = strBuffer.Replace("HELO;", "")
                strBuffer = strBuffer.Replace("SDAT;", "")
                strBuffer = strBuffer.Replace("EDAT;", "")
                ' Once the tokens are gone, every remaining semicolon is removed as well.
                strBuffer = strBuffer.Replace(";", "")
                strBuffer = Trim(strBuffer)  'Strip line beginning and ending spaces
                ' Drops the first two characters after trimming; the next line drops the last one.
                ' The trimmed buffer needs at least three characters, or one of these calls gets a
                ' negative length and raises an exception.
                strBuffer = Strings.Right(strBuffer, Len(strBuffer) - 2)
                strBuffer = Strings.Left(strBuffer, Len(strBuffer) - 1)

                'Get experiment parameters
                Dim intStartPos As Integer
                intStartPos = InStr(strBuffer, vbLf)
                Dim intHeaderValue As Integer
                ' The text up to and including the first line feed must convert to an integer, or
                ' CInt raises an exception.
                intHeaderValue = CInt(Mid(strBuffer, 1, intStartPos))
                Dim intFirstLFinDataString As Integer
                ' The search starts at the first line feed itself, so it returns that same
                ' position; the search on the next line then finds the second line feed.
                intFirstLFinDataString = InStr(intStartPos, strBuffer, vbLf)
                Dim intSecondLFinDataString As Integer
                intSecondLFinDataString = InStr((intFirstLFinDataString + 1), strBuffer, vbLf)
                ' Keeps the text after the second line feed, and the next two steps drop one more
                ' line. Traced: "5\nA\nB\nC\ndata" gives first 2, second 4, then "B\nC\ndata",
                ' then "C\ndata", so three leading lines are gone. If no further line feed exists,
                ' InStr gives 0 and Mid keeps the whole text.
                strBuffer = Mid(strBuffer, intSecondLFinDataString + 1, Len(strBuffer))
                Dim intThirdLFinDataString As Integer
                intThirdLFinDataString = InStr(strBuffer, vbLf)
                strBuffer = Mid(strBuffer, intThirdLFinDataString + 1, Len(strBuffer))
                ' Reset before the analysis chain below runs.
                intTotalNoOfAnalysisLines = 0

                ' These four calls on other forms run in this order on what is left in strBuffer
                ' after the header lines.
                frmRawData.Load_Raw_Data_From_Text()
                frmAnalysis.Analyze()
                frmAnalysis.OptoCorrection()
                frmScopeNEW.ScopePlot()

                rtbReceived.Text = ""

            End If

        End If

        Cursor = Cursors.Default
        EnableModuleButtons()

        ' Close raises FormClosing and FormClosed with booDoneEnabled True, so neither the port
        ' close nor the rotary encoder dialog happens.
        Close()

    End Sub

    ''' <summary>
    ''' Builds alternating ON and OFF rows from 1000 onwards, each row starting where the last
    ''' ended. With 2 events, ON 100 and OFF 300: (1000,1100,on), (1100,1400,off), (1400,1500,on),
    ''' (1500,1800,off). The run time becomes 1.8 and lngTimeLimitInuS becomes 2800.
    ''' </summary>
    Private Sub cmdGenerate_Click(sender As System.Object, e As System.EventArgs) Handles cmdGenerate.Click

        ' The writes to the row after the last generated one require a row to exist at that index
        ' after these adds.
        sprEG.Rows.Clear()

        Dim intNoOfEvents As Integer
        Dim intNoOfRows As Integer
        Dim longRowStartTime As Long
        longRowStartTime = 1000
        Dim longRowEndTime As Long

        'Generate ON and OFF events; On event and off event for each no of events selected
        For intNoOfEvents = 1 To numNoOfActiveEvents.Value
            longRowEndTime = longRowStartTime + numOnEventDuation.Value  'Release switch duration
            sprEG.Rows.Add(longRowStartTime, longRowEndTime, txtPortValue.Text)
            longRowStartTime = longRowEndTime 'Next row starts immediateley after previous event
            longRowEndTime = longRowStartTime + numOffEventDuration.Value  'Release switch duration
            sprEG.Rows.Add(longRowStartTime, longRowEndTime, txtOffPortValue.Text)
            longRowStartTime = longRowEndTime 'Next row starts immediateley after previous event
        Next intNoOfEvents

        'Clear the row after the generated events
        intNoOfRows = numNoOfActiveEvents.Value * 2

        ' The row index equals the number of generated rows, so this is the row just after the
        ' last event.
        sprEG.Item(0, intNoOfRows).Value = ""
        sprEG.Item(1, intNoOfRows).Value = ""
        sprEG.Item(2, intNoOfRows).Value = ""

        ' Index of the last generated row. With zero events this becomes -1, and the lookups below
        ' then raise an exception.
        intNoOfRows = intNoOfRows - 1

        'Save run time i.e. time of last event
        numRunTimeInSecs.Value = sprEG.Item(1, intNoOfRows).Value / 1000
        txtRunTimeInSecs.Text = sprEG.Item(1, intNoOfRows).Value / 1000

        ts = TimeSpan.FromSeconds(numRunTimeInSecs.Value)
        ' Whole hours are truncated from the total, and minutes and seconds are the TimeSpan
        ' components. 3725 s shows 1, 2, 5; 1.8 s shows 0, 0, 1, because the part second is
        ' dropped.
        totHrs = CInt(Math.Truncate(ts.TotalHours))
        ' The "0" format writes zero as "0", so a zero part shows as 0 rather than a blank label.
        H = Format(Math.Abs(totHrs), "0")
        M = Format(Math.Abs(ts.Minutes), "0")
        S = Format(Math.Abs(ts.Seconds), "0")
        lblHours.Text = H
        lblMins.Text = M
        lblSecs.Text = S

        ' Last offset plus 1000, in table units; the program handler multiplies it by 1000 when
        ' sending. Unlike LoadEGFile, the run time above gets no extra second.
        lngTimeLimitInuS = sprEG.Item(1, intNoOfRows).Value + 1000

        grpASG.Visible = False
        cmdAutoSequenceGenerator.Visible = True
        cmdClearMemory.Visible = True
        cmdProgramJALROTEC.Visible = True
        cmdStart.Visible = True

        ' Two rows per event, one ON and one OFF.
        lblEventsToGenerate.Text = numNoOfActiveEvents.Value * 2

        For intNoOfRows = 1 To numNoOfActiveEvents.Value * 2
            ' Header cells are numbered from 1 while row indexes start at 0.
            sprEG.Rows.Item(intNoOfRows - 1).HeaderCell.Value = "" & CStr(intNoOfRows)
        Next intNoOfRows

        ' tmrCommandConf disables clear memory once the unit confirms the erase, so the program
        ' button is offered here only after a confirmed clear.
        If cmdClearMemory.Enabled = True Then
            cmdProgramJALROTEC.Enabled = False
        Else
            cmdProgramJALROTEC.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Closes the generator panel and shows the four buttons it hides, as cmdGenerate_Click does
    ''' after generating.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click

        grpASG.Visible = False
        cmdAutoSequenceGenerator.Visible = True
        cmdClearMemory.Visible = True
        cmdProgramJALROTEC.Visible = True
        cmdStart.Visible = True


    End Sub

    ''' <summary>
    ''' Sends SPIE and lets tmrCommandConf poll strBuffer for the reply. Nothing is sent unless the
    ''' port was set up in frmEG_Load.
    ''' </summary>
    Private Sub cmdClearMemory_Click(sender As System.Object, e As System.EventArgs) Handles cmdClearMemory.Click

        If booCOMPortOrJALROTECConnected Then

            tooStatus.Text = "Clearing internal RAM"

            tooStatus.Invalidate()
            System.Windows.Forms.Application.DoEvents()

            Cursor = Cursors.AppStarting
            rtfInstructions.Cursor = Cursors.AppStarting
            sprEG.Cursor = Cursors.AppStarting
            cmdClearMemory.Enabled = False

            intRunTime = 0
            intCommandCount = 5
            strLastARMData = ""
            ' Emptied so the timer only sees replies to this command; the timer reads the four
            ' characters before the last line feed.
            strBuffer = ""
            rtbReceived.Text = ""
            intCommandConfTimer = 0
            ' The reply counter is reset before the timer starts, because the timer uses it to
            ' decide the timeout.
            tmrCommandConf.Enabled = True
            comPort.Write("SPIE" & vbLf)

        End If

    End Sub

    ''' <summary>
    ''' Copies the whole received log to the clipboard.
    ''' </summary>
    Private Sub cmdCopyDebugInfo_Click(sender As System.Object, e As System.EventArgs) Handles cmdCopyDebugInfo.Click

        'Copy debug information from Received text box to clipboard
        rtbReceived.SelectAll()
        Dim strCopy As String = rtbReceived.SelectedText
        ' Clipboard.SetText rejects an empty string, so the copy is skipped when the box is empty.
        If strCopy <> "" Then Clipboard.SetText(strCopy, TextDataFormat.Text)
        rtbReceived.DeselectAll()

    End Sub

    ''' <summary>
    ''' Opens the generator panel and hides the buttons it covers. Generate is enabled only when
    ''' programming or Done is currently available.
    ''' </summary>
    Private Sub ASGToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles ASGToolStripButton.Click

        If (cmdProgramJALROTEC.Enabled = True) Or (cmdDone.Enabled = True) Then
            cmdGenerate.Enabled = True
        Else
            cmdGenerate.Enabled = False
        End If

        grpASG.Visible = True
        cmdAutoSequenceGenerator.Visible = False
        cmdClearMemory.Visible = False
        cmdProgramJALROTEC.Visible = False
        cmdStart.Visible = False

    End Sub

    ''' <summary>
    ''' Same as the toolbar button: opens the generator panel under the same enable rule for
    ''' Generate.
    ''' </summary>
    Private Sub cmdAutoSequenceGenerator_Click(sender As System.Object, e As System.EventArgs) Handles cmdAutoSequenceGenerator.Click

        If (cmdProgramJALROTEC.Enabled = True) Or (cmdDone.Enabled = True) Then
            cmdGenerate.Enabled = True
        Else
            cmdGenerate.Enabled = False
        End If

        grpASG.Visible = True
        cmdAutoSequenceGenerator.Visible = False
        cmdClearMemory.Visible = False
        cmdProgramJALROTEC.Visible = False
        cmdStart.Visible = False

    End Sub

#End Region

#Region "Window and serial port"

    Private Sub frmEG_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Left during a run (Abort): control passes back to the threshold manager, as the other modules do.
        If booDoneEnabled = False Then
            If booCOMPortOrJALROTECConnected Then
                frmRotaryEncoder.ShowDialog()
            End If
        End If
        ' The form is disposed on every close, including after Done.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Runs before FormClosed. After Abort or a plain close (booDoneEnabled False) with a connected
    ''' unit, it sends a break and closes the port; after Done the port is left as it is.
    ''' </summary>
    Private Sub frmEG_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Cursor = Cursors.Default
        ' Hidden first, so the form is gone from view while the module buttons are restored and
        ' the port is closed.
        Hide()
        EnableModuleButtons()
        If booDoneEnabled = False Then
            If booCOMPortOrJALROTECConnected Then
                'Keep the PC/JALROTEC aligned, just in case the next command it receives is an ASCII character
                comPort.BreakState = True
                comPort.BreakState = False
                comPort.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' KeyPreview, set in Load, routes these keys to the form before any focused control, so D
    ''' toggles the width even while typing in a box.
    ''' </summary>
    Private Sub frmEG_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F1
                strVideoHelpURL = "help.mp4"
            Case Keys.D
                ' Toggles between 1280 and 994 wide, then re-centres. On a 1920-wide working area
                ' at 994, Left becomes (1920 - 994) / 2 = 463.
                If Width = 1280 Then
                    Width = 994
                Else
                    Width = 1280
                End If
                Left = (Screen.PrimaryScreen.WorkingArea.Width - Width) / 2
                Top = (Screen.PrimaryScreen.WorkingArea.Height - Height) / 2
        End Select
    End Sub

    ''' <summary>
    ''' Sets up the three non-sortable grid columns with one blank row, and opens the serial port
    ''' only when a unit or port is marked connected.
    ''' </summary>
    Private Sub frmEG_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        KeyPreview = True
        ' Done closes the form itself once the upload is processed. As the Cancel button it would
        ' also end the dialog as soon as its handler lets messages through (Application.DoEvents).
        cmdDone.DialogResult = DialogResult.None
        numNoOfActiveEvents.Maximum = intEGMaxEvents
        strEGFilename = ""
        sprEG.Columns.Add("Onset", "Onset")
        sprEG.Columns.Add("Offset", "Offset")
        sprEG.Columns.Add("Port", "Port")
        For intColumn As Integer = 0 To 2
            sprEG.Columns(intColumn).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            sprEG.Columns(intColumn).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        sprEG.RowHeadersWidth = 75
        sprEG.Columns(0).Width = 100
        sprEG.Columns(1).Width = 100
        sprEG.Columns(2).Width = 140
        sprEG.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        ' The blank row makes cell (0,0) exist, so the program handler's first-cell test works on
        ' an empty table.
        sprEG.Rows.Add("", "", "")

        If booCOMPortOrJALROTECConnected Then
            comPort.PortName = strCOMPort
            comPort.BaudRate = strBaudRate
            comPort.Parity = IO.Ports.Parity.None
            comPort.StopBits = IO.Ports.StopBits.One
            comPort.DataBits = 8
            ' DataReceived is raised as soon as one byte is waiting, so replies arrive in small
            ' pieces that ReceivedText joins.
            comPort.ReceivedBytesThreshold = 1
            comPort.Open()
            ' Any bytes left over from a previous session are dropped before the first command is
            ' sent.
            comPort.BaseStream.Flush()
            comPort.DiscardInBuffer()
            comPort.DiscardOutBuffer()
        End If
    End Sub

    ''' <summary>
    ''' SerialPort raises DataReceived on a worker thread; ReceivedText moves the text to the UI
    ''' thread.
    ''' </summary>
    Private Sub comPort_DataReceived(sender As Object, e As System.IO.Ports.SerialDataReceivedEventArgs) Handles comPort.DataReceived
        ReceivedText(comPort.ReadExisting)
    End Sub

    ''' <summary>
    ''' Runs on the UI thread: collects what the unit sent in strBuffer, which the clear-memory,
    ''' serial-check and done timers read.
    ''' </summary>
    Private Sub ReceivedText(ByVal [text] As String)
        If rtbReceived.InvokeRequired Then
            Dim x As New SetTextCallback(AddressOf ReceivedText)
            ' BeginInvoke queues the call without waiting, so the serial thread is not blocked,
            ' and queued pieces are appended in the order they were posted.
            BeginInvoke(x, New Object() {(text)})
        Else
            strBuffer = strBuffer & [text]
            intBytesReceived = Len(strBuffer)
            If intNoOfEventsDetected > 0 Then
                ' Each event record counts as 34 characters. With 340 characters and 20 events,
                ' the value is 10 and the bar shows 50%.
                intProgressBarValue = (intBytesReceived / 34)
                LocalProgressBar(intProgressBarValue, intNoOfEventsDetected)
            End If
        End If
    End Sub

#End Region

#Region "Program, start and abort"

    ''' <summary>
    ''' Sends the table: PRET, TIML with the run time in microseconds, one "onset,offset,port" line
    ''' per row up to the first empty one (times in microseconds, the 8-character port pattern), then PCET.
    ''' </summary>
    Private Sub cmdProgramJALROTEC_Click(sender As System.Object, e As System.EventArgs) Handles cmdProgramJALROTEC.Click
        ' An empty first cell means there is no table, so nothing is sent.
        If CStr(sprEG(0, 0).Value) = "" Then Exit Sub

        If booCOMPortOrJALROTECConnected Then
            tooStatus.Text = "Programming JALROTEC"
            tooStatus.Invalidate()
            System.Windows.Forms.Application.DoEvents()

            cmdProgramJALROTEC.Enabled = False
            Cursor = Cursors.WaitCursor
            sprEG.Cursor = Cursors.WaitCursor
            rtfInstructions.Cursor = Cursors.WaitCursor
            MenuStrip.Enabled = False
            ToolStrip.Enabled = False
            cmdStart.Enabled = False
            cmdDone.Enabled = False
            sprEG.Enabled = False

            comPort.Write("PRET" & vbLf)
            rtbReceived.Text = "PRET" & vbCrLf
            comPort.Write("TIML" & vbLf)
            ' The stored limit is multiplied by 1000 on sending, e.g. 2800 goes out as 2800000.
            comPort.Write("" & lngTimeLimitInuS * 1000 & vbLf)

            Dim strRow As String
            For intRow As Integer = 0 To sprEG.Rows.Count - 1
                If CStr(sprEG(0, intRow).Value) = "" Then Exit For
                ' A row of 1000, 1100 and pattern 00000001 goes out as "1000000,1100000,00000001".
                ' Rows after the first empty onset are not sent.
                strRow = sprEG(0, intRow).Value * 1000 & "," & sprEG(1, intRow).Value * 1000 & "," & sprEG(2, intRow).Value
                ' A 20 ms pause before each row spaces the lines sent to the unit.
                Wait(20)
                comPort.Write(strRow & vbLf)
                rtbReceived.Text = rtbReceived.Text & strRow & vbCrLf
            Next intRow

            comPort.Write("PCET" & vbLf)
            rtbReceived.Text = rtbReceived.Text & "PCET" & vbCrLf

            ' The controls stay locked for one more second after PCET before Start and Done are
            ' offered.
            Wait(1000)
            Cursor = Cursors.Default
            sprEG.Cursor = Cursors.Default
            rtfInstructions.Cursor = Cursors.Default
            MenuStrip.Enabled = True
            ToolStrip.Enabled = True
            cmdStart.Enabled = True
            cmdDone.Enabled = True
            sprEG.Enabled = True
            tooStatus.Text = "Ready"
            tooStatus.Invalidate()
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Start has set booDoneEnabled to False, so closing here sends the break, closes the port and
    ''' opens the rotary encoder dialog.
    ''' </summary>
    Private Sub cmdAbort_Click(sender As System.Object, e As System.EventArgs) Handles cmdAbort.Click
        Close()
    End Sub

    ''' <summary>
    ''' Starts a run: locks the form except Abort, primes the upload state and sends RUET. Done
    ''' stays disabled here and booDoneEnabled is False until Done is used.
    ''' </summary>
    Private Sub cmdStart_Click(sender As System.Object, e As System.EventArgs) Handles cmdStart.Click
        strLastCaptureDate = Format(Now, "dd MMM yyyy")
        strLastCaptureTime = Format(Now, "Long Time")
        intRunTime = 0
        intCommandCount = 0

        cmdStart.Enabled = False
        cmdDone.Enabled = False
        booDoneEnabled = False
        cmdProgramJALROTEC.Enabled = False
        cmdGenerate.Enabled = False
        cmdAbort.Enabled = True
        cmdAutoSequenceGenerator.Enabled = False
        MenuStrip.Enabled = False
        ToolStrip.Enabled = False
        sprEG.Enabled = False
        Cursor = Cursors.AppStarting
        rtfInstructions.Cursor = Cursors.AppStarting
        sprEG.Cursor = Cursors.AppStarting

        rtbReceived.Text = ""
        strLastARMData = ""
        intNoOfEventsDetected = 0
        intProgressBarValue = 0
        ' The serial check reads the upload from strBuffer, which starts with two spaces and a
        ' byte count of one 34-character record.
        strBuffer = "  "
        ' The serial check runs every 250 ms; the run-time timer counts up towards
        ' numRunTimeInSecs.
        tmrSerialCheck.Interval = 250
        intBytesReceived = 34
        booUploadErrorFlag = False
        tmrSerialCheck.Enabled = True
        tmrRunTime.Enabled = True

        comPort.Write("RUET" & vbLf)
        tooStatus.Text = "Generating"
        tooStatus.Invalidate()
        System.Windows.Forms.Application.DoEvents()
    End Sub

#End Region

#Region "EG programming"

    ''' <summary>
    ''' Asks for a file name, then writes "[Sequence]", a header line and one tab-separated line per
    ''' grid row, and puts the short name in the title and menus.
    ''' </summary>
    Private Sub SaveAsEGFile()

        Dim intCount As Integer
        Dim intRowCount As Integer

        Dim SaveAsFileDialog As New SaveFileDialog

        If Len(strEGFilename) < 1 Then
            SaveAsFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Else
            ' Starts in the folder of the current file by cutting the short name off the full
            ' path; this needs strShortEGFilename to belong to strEGFilename.
            SaveAsFileDialog.InitialDirectory = Strings.Left(strEGFilename, Len(strEGFilename) - Len(strShortEGFilename))
        End If

        SaveAsFileDialog.Filter = "EG Settings (*.eg)|*.eg|All Files (*.*)|*.*"

        If SaveAsFileDialog.ShowDialog(Me) = DialogResult.OK Then

            strEGFilename = SaveAsFileDialog.FileName
            ' The short name is whatever follows the last backslash; a path without one leaves the
            ' previous short name in place.
            intCount = InStrRev(strEGFilename, "\")

            If intCount <> 0 Then strShortEGFilename = Strings.Right(strEGFilename, Len(strEGFilename) - (intCount))

            ' FileMode.Create replaces any existing file of the same name.
            Dim fsO_O As New System.IO.FileStream(strEGFilename, System.IO.FileMode.Create, System.IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fsO_O)

            sw.WriteLine("[Sequence]")
            sw.WriteLine("Onset" & vbTab & "Offset" & vbTab & "Port")
            ' Every grid row is written, so an empty row becomes a line of two tabs, which
            ' LoadEGFile skips because it is not longer than ten characters.
            For intRowCount = 0 To sprEG.Rows.Count - 1
                ' This local strBuffer hides the form's receive buffer, so saving does not touch
                ' received data.
                Dim strBuffer As String
                strBuffer = ""
                strBuffer = strBuffer & sprEG.Item(0, intRowCount).Value & vbTab
                strBuffer = strBuffer & sprEG.Item(1, intRowCount).Value & vbTab
                strBuffer = strBuffer & sprEG.Item(2, intRowCount).Value
                sw.WriteLine("" & strBuffer)
            Next
            sw.Close()
            fsO_O.Close()

            Me.Text = "Event Generator (EG) settings - " & strShortEGFilename
            SaveToolStripMenuItem.Text = "&Save " & strShortEGFilename
            SaveAsToolStripMenuItem.Text = "Save " & strShortEGFilename & " As..."

        End If

    End Sub

    ''' <summary>
    ''' Saves to the current file, or falls back to Save As when none is set. The format is the same
    ''' as SaveAsEGFile, but the menu texts are not changed here.
    ''' </summary>
    Private Sub SaveEGFile()

        Dim intCount As Integer
        Dim intRowCount As Integer

        If Len(strEGFilename) < 1 Then
            SaveAsEGFile()
        Else

            intCount = InStrRev(strEGFilename, "\")

            If intCount <> 0 Then strShortEGFilename = Strings.Right(strEGFilename, Len(strEGFilename) - (intCount))

            Dim fsO_O As New System.IO.FileStream(strEGFilename, System.IO.FileMode.Create, System.IO.FileAccess.Write)
            Dim sw As New System.IO.StreamWriter(fsO_O)

            sw.WriteLine("[Sequence]")
            sw.WriteLine("Onset" & vbTab & "Offset" & vbTab & "Port")
            For intRowCount = 0 To sprEG.Rows.Count - 1
                Dim strBuffer As String
                strBuffer = ""
                strBuffer = strBuffer & sprEG.Item(0, intRowCount).Value & vbTab
                strBuffer = strBuffer & sprEG.Item(1, intRowCount).Value & vbTab
                strBuffer = strBuffer & sprEG.Item(2, intRowCount).Value
                sw.WriteLine("" & strBuffer)
            Next
            sw.Close()
            fsO_O.Close()

            Me.Text = "Event Generator (EG) settings - " & strShortEGFilename

        End If

    End Sub

    Private Sub OpenToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles OpenToolStripButton.Click

        OpenEGFile()

    End Sub

    ''' <summary>
    ''' The dialog always opens in My Documents; on OK the names are stored and LoadEGFile reads the
    ''' file.
    ''' </summary>
    Private Sub OpenEGFile()

        Dim Count As Integer

        OpenFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog.Filter = "EG Settings (*.eg)|*.eg|All Files (*.*)|*.*"

        If OpenFileDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then

            strEGFilename = OpenFileDialog.FileName

            Count = InStrRev(strEGFilename, "\")

            If Count <> 0 Then strShortEGFilename = Strings.Right(strEGFilename, Len(strEGFilename) - (Count))

            Me.Text = "Event Generator (EG) settings - " & strShortEGFilename
            SaveToolStripMenuItem.Text = "&Save " & strShortEGFilename
            SaveAsToolStripMenuItem.Text = "Save " & strShortEGFilename & " As..."

            LoadEGFile()

        End If

    End Sub

    ''' <summary>
    ''' Reads the settings through ReadSettingsFile, then fills the grid from the tab-separated
    ''' lines after "[Sequence]". It sets run time, time limit and counters from the last loaded
    ''' row.
    ''' </summary>
    Private Sub LoadEGFile()

        Dim intCount As Integer
        Dim strInputLine As String = ""
        Dim rawdatalog As String = ""
        Dim stringArrayInputLine() As String
        Dim intInputLine As Integer
        Dim intTrialsDetected() As Integer = New Integer(20) {}

        Dim intCounter As Integer
        intCounter = 0

        ' Loading leaves only clear memory and the generator available, so a loaded table must be
        ' cleared and programmed before a run.
        cmdClearMemory.Enabled = True
        cmdAutoSequenceGenerator.Enabled = True
        cmdStart.Enabled = False
        cmdProgramJALROTEC.Enabled = False

        sprEG.Rows.Clear()

        ReadSettingsFile(strEGFilename)

        Dim objReader As New IO.StreamReader(strEGFilename)
        Try

        strInputLine = objReader.ReadLine

        ' The loop ends when a "[Sequence]" line is read or the file ends.
        Do Until strInputLine = "[Sequence]" OrElse strInputLine Is Nothing
            strInputLine = objReader.ReadLine
        Loop

        ' This reads the column header line, and the loop reads the next line before using it, so
        ' the header is never added as a row.
        strInputLine = objReader.ReadLine

        ' At end of file ReadLine returns Nothing, Len gives 0 and the line is skipped, so the
        ' loop ends after one empty pass.
        Do Until strInputLine Is Nothing

            strInputLine = objReader.ReadLine
            intInputLine = intInputLine + 1

            ' A line must be longer than ten characters. "1000\t1100\t00000001" has 18 and is
            ' loaded, while a line of two tabs is skipped.
            If Len(strInputLine) > 10 Then

                stringArrayInputLine = strInputLine.Split(vbTab)

                For intCount = 0 To stringArrayInputLine.GetUpperBound(0)

                    ' A row is added only when the line has a third field, and once per line even
                    ' when it has more fields.
                    If intCount = 2 Then
                        sprEG.Rows.Add(stringArrayInputLine(0), stringArrayInputLine(1), stringArrayInputLine(2))
                        intCounter = intCounter + 1
                        sprEG.Rows.Item(intCounter - 1).HeaderCell.Value = "" & CStr(intCounter)
                    End If

                Next intCount


                rawdatalog = rawdatalog & strInputLine & vbCrLf

            End If

            ' Every line read counts, short ones too, so reading stops after 200 lines.
            If intInputLine = 200 Then
                Dim Msg As String
                Msg = "Maximum trial limt reached."
                MessageBox.Show(Msg, "File Load Status", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Do
            End If

        Loop

        Finally
        objReader.Close()
        objReader.Dispose()
        End Try

        lblEventsToGenerate.Text = intCounter

        ' Unlike Generate, one second is added here: a last offset of 5000 gives 6 s. This is done
        ' only when at least one row has been loaded.
        If intCounter > 0 Then
            ' The run time comes from the offset of the last loaded row, intCounter - 1.
            numRunTimeInSecs.Value = (sprEG.Item(1, intCounter - 1).Value / 1000) + 1
            txtRunTimeInSecs.Text = numRunTimeInSecs.Value
            ' Same rule as Generate: last offset plus 1000, which the program handler multiplies
            ' by 1000.
            lngTimeLimitInuS = sprEG.Item(1, intCounter - 1).Value + 1000

            ' Integer division and Mod split the seconds: 3725 shows 1 hour, 62 Mod 60 = 2 minutes
            ' and 5 seconds.
            lblHours.Text = Int(txtRunTimeInSecs.Text \ 3600)
            lblMins.Text = Int(txtRunTimeInSecs.Text \ 60) Mod 60
            lblSecs.Text = txtRunTimeInSecs.Text Mod 60
        End If

    End Sub

    Private Sub OpenToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles OpenToolStripMenuItem.Click

        OpenEGFile()

    End Sub

    Private Sub SaveToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveToolStripMenuItem.Click

        SaveEGFile()

    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click

        SaveAsEGFile()

    End Sub

    Private Sub SaveToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles SaveToolStripButton.Click

        SaveEGFile()

    End Sub

    Private Sub NewToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles NewToolStripButton.Click

        NewOrClose()

    End Sub

    ''' <summary>
    ''' Puts the form back into its empty state: no file name, an empty grid, generator defaults of
    ''' 10 events, 100 ON and 300 OFF, zeroed counters and all LEDs off.
    ''' </summary>
    Private Sub NewOrClose()

        cmdStart.Enabled = False
        cmdDone.Enabled = True
        cmdProgramJALROTEC.Enabled = False
        cmdAbort.Enabled = False
        cmdClearMemory.Enabled = True
        cmdAutoSequenceGenerator.Enabled = True
        cmdStart.Visible = True
        cmdProgramJALROTEC.Visible = True
        cmdAbort.Visible = True
        cmdClearMemory.Visible = True

        SaveToolStripMenuItem.Text = "&Save"
        SaveAsToolStripMenuItem.Text = "Save As..."

        grpASG.Visible = False

        sprEG.Rows.Clear()

        Me.Text = "Event Generator (EG) settings"

        strEGFilename = ""

        numNoOfActiveEvents.Value = 10
        numOffEventDuration.Value = 300
        numOnEventDuation.Value = 100
        lblHours.Text = "0"
        lblMins.Text = "0"
        lblSecs.Text = "0"
        lblEventsToGenerate.Text = "0"

        lblCaptureRuntime.Text = "0"
        lblEventsDetected.Text = "0"
        lblSamplesTaken.Text = "0"
        lblSoakRate.Text = "0"

        ledTTL2.Value = False
        ledTTL1.Value = False
        ledAud2.Value = False
        ledAud1.Value = False
        ledASC4.Value = False
        ledASC3.Value = False
        ledASC2.Value = False
        ledASC1.Value = False

        Led1.Value = False
        Led2.Value = False
        Led3.Value = False
        Led4.Value = False
        Led5.Value = False
        Led6.Value = False
        Led7.Value = False
        Led8.Value = False

    End Sub

    Private Sub VideoHelpToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VideoHelpToolStripMenuItem.Click

        strVideoHelpURL = "help.mp4"

    End Sub

    Private Sub IndexToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles IndexToolStripMenuItem.Click

        ' The help form reads strBrowserHelpURL when shown, so it is set first.
        strBrowserHelpURL = "file:\\" & Application.StartupPath & "\Documentation\userguide.pdf"
        frmDocumentation.Show()

    End Sub

    Private Sub SearchToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SearchToolStripMenuItem.Click

        strBrowserHelpURL = "http://www.vendor.example"
        frmDocumentation.Show()

    End Sub

    ''' <summary>
    ''' Restores the module buttons before closing; FormClosing restores them as well.
    ''' </summary>
    Private Sub CloseToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CloseToolStripMenuItem.Click

        EnableModuleButtons()
        Close()

    End Sub

#End Region

#Region "Timer"

    ''' <summary>
    ''' Each tick adds one to intRunTime and feeds the progress bar against numRunTimeInSecs.
    ''' </summary>
    Private Sub tmrRunTime_Tick(sender As System.Object, e As System.EventArgs) Handles tmrRunTime.Tick

        intRunTime = intRunTime + 1
        ' With a run time of 1.8 the first tick shows 55%, and the second gives 111%, which
        ' LocalProgressBar ignores because it is above 100.
        LocalProgressBar(intRunTime, numRunTimeInSecs.Value)

        ' Counting stops once the tick count reaches the run time, which may hold a part second;
        ' the memory LEDs then show full.
        If intRunTime >= numRunTimeInSecs.Value Then

            tmrRunTime.Enabled = False
            ledMemoryFull.Value = True
            ledMemoryEmpty.Value = False
            ' The bar is reset once the run time is reached.
            prgRunTime.Value = 0
            prgRunTime.Invalidate()
            System.Windows.Forms.Application.DoEvents()

        End If

    End Sub

    ''' <summary>
    ''' Polls strBuffer for the reply to SPIE. DONE ends the wait and enables programming, FERR ends
    ''' it with an error, and ESEC or FRMT restart the count. After 20 ticks without an end the wait
    ''' times out.
    ''' </summary>
    Private Sub tmrCommandConf_Tick(sender As System.Object, e As System.EventArgs) Handles tmrCommandConf.Tick

        intCommandConfTimer = intCommandConfTimer + 1
        strLastARMData = strBuffer
        intCharPos = InStrRev(strLastARMData, vbLf)
        ' Points at the four characters that sit one character before the last line feed. For six
        ' characters, DONE, one more character and a line feed, InStrRev gives 6 and intCharPos 1.
        intCharPos = intCharPos - 5

        ' Replies are tested only once the buffer holds a line feed with at least five characters
        ' before it; the timeout below is tested on every tick.
        If intCharPos > 0 Then
            strLastARMCommand = Mid(strLastARMData, intCharPos, 4)

            If strLastARMCommand = "DONE" Then
                tmrCommandConf.Enabled = False
                intCommandConfTimer = 0
                ledMemoryFull.Value = False
                ledMemoryEmpty.Value = True
                ' Waits two seconds after DONE before programming is offered.
                Wait(2000)
                cmdClearMemory.Enabled = False
                cmdProgramJALROTEC.Enabled = True
                Cursor = Cursors.Default
                rtfInstructions.Cursor = Cursors.Default
                sprEG.Cursor = Cursors.Default
                tooStatus.Text = "Ready"
                tooStatus.Invalidate()
                System.Windows.Forms.Application.DoEvents()
            End If

            If strLastARMCommand = "ESEC" Then intCommandConfTimer = 0

            ' FRMT sets the count to -60, giving 80 ticks before the 20-tick timeout instead of
            ' 20.
            If strLastARMCommand = "FRMT" Then intCommandConfTimer = -60

            ' A restarting reply counts once: the buffer keeps only what came after it.
            If strLastARMCommand = "ESEC" Or strLastARMCommand = "FRMT" Then strBuffer = Mid(strBuffer, intCharPos + 6)

            If strLastARMCommand = "FERR" Then
                tmrCommandConf.Enabled = False
                intCommandConfTimer = 0
                Cursor = Cursors.Default
                rtfInstructions.Cursor = Cursors.Default
                sprEG.Cursor = Cursors.Default
                MessageBox.Show("There has been an internal memory error. Please contact the JALROTEC Ltd for advice.", "Problem erasing JALROTEC internal memory")
                ledMemoryFull.Value = True
                ledMemoryEmpty.Value = False
                cmdClearMemory.Enabled = True
                cmdProgramJALROTEC.Enabled = False
            End If

        End If

        If intCommandConfTimer >= 20 Then
            tmrCommandConf.Enabled = False
            intCommandConfTimer = 0
            Cursor = Cursors.Default
            rtfInstructions.Cursor = Cursors.Default
            sprEG.Cursor = Cursors.Default
            MessageBox.Show("Timeout waiting for internal memory to clear", "Problem communicating with JALROTEC")
            ledMemoryFull.Value = True
            ledMemoryEmpty.Value = False
            cmdClearMemory.Enabled = True
            cmdProgramJALROTEC.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Turns value out of total into a whole percentage, truncating. The bar is repainted only when
    ''' the percentage changes and is at most 100. Reaching 100 adds a 600 ms pause. The untyped
    ''' parameters accept the Integer and Decimal values callers pass.
    ''' </summary>
    Private Sub LocalProgressBar(ByVal lngProgressValue, ByVal lngProgressOutOf)
        'Pass the value and the outof data as a percentage
        intProgressPercentage = Int((lngProgressValue / lngProgressOutOf) * 100)
        If intProgressPercentage <> intProgressPercentageLastVal And intProgressPercentage <= 100 Then
            prgRunTime.Value = intProgressPercentage
            intProgressPercentageLastVal = intProgressPercentage
            prgRunTime.Invalidate()
            Call Application.DoEvents()
            If intProgressPercentage = 100 Then Call Wait(600)
        End If
    End Sub

#End Region

#Region "EG port values"

    ''' <summary>
    ''' Each of these eight LED handlers rebuilds both port patterns through CheckLEDs.
    ''' </summary>
    Private Sub ledTTL2_StateChanged(sender As System.Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTL2.StateChanged

        CheckLEDs()

    End Sub

    Private Sub ledTTL1_StateChanged(sender As System.Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTL1.StateChanged

        CheckLEDs()

    End Sub

    Private Sub ledAud2_StateChanged(sender As System.Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledAud2.StateChanged

        CheckLEDs()

    End Sub

    Private Sub ledAud1_StateChanged(sender As System.Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledAud1.StateChanged

        CheckLEDs()

    End Sub

    Private Sub ledASC4_StateChanged(sender As System.Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledASC4.StateChanged

        CheckLEDs()

    End Sub

    Private Sub ledASC3_StateChanged(sender As System.Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledASC3.StateChanged

        CheckLEDs()

    End Sub

    Private Sub ledASC2_StateChanged(sender As System.Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledASC2.StateChanged

        CheckLEDs()

    End Sub

    Private Sub ledASC1_StateChanged(sender As System.Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledASC1.StateChanged

        CheckLEDs()

    End Sub

    ''' <summary>
    ''' Builds the ON pattern from the eight LEDs, TTL2 first and ASC1 last, and the OFF pattern
    ''' from Led8 down to Led1. With only TTL2 and ASC1 lit, txtPortValue is "10000001". Generate
    ''' copies these texts into the port column, and the program handler sends them unchanged.
    ''' </summary>
    Sub CheckLEDs()
        Dim strPortValue As String = ""

        If ledTTL2.Value = True Then
            strPortValue = strPortValue & "1"
        Else
            strPortValue = strPortValue & "0"
        End If

        If ledTTL1.Value = True Then
            strPortValue = strPortValue & "1"
        Else
            strPortValue = strPortValue & "0"
        End If

        If ledAud2.Value = True Then
            strPortValue = strPortValue & "1"
        Else
            strPortValue = strPortValue & "0"
        End If

        If ledAud1.Value = True Then
            strPortValue = strPortValue & "1"
        Else
            strPortValue = strPortValue & "0"
        End If

        If ledASC4.Value = True Then
            strPortValue = strPortValue & "1"
        Else
            strPortValue = strPortValue & "0"
        End If

        If ledASC3.Value = True Then
            strPortValue = strPortValue & "1"
        Else
            strPortValue = strPortValue & "0"
        End If

        If ledASC2.Value = True Then
            strPortValue = strPortValue & "1"
        Else
            strPortValue = strPortValue & "0"
        End If

        If ledASC1.Value = True Then
            strPortValue = strPortValue & "1"
        Else
            strPortValue = strPortValue & "0"
        End If

        txtPortValue.Text = strPortValue
        ' Cleared so the OFF pattern starts empty and is built from the second LED group alone.
        strPortValue = ""

        If Led8.Value = True Then
            strPortValue = strPortValue & "1"
        Else
            strPortValue = strPortValue & "0"
        End If

        If Led7.Value = True Then
            strPortValue = strPortValue & "1"
        Else
            strPortValue = strPortValue & "0"
        End If

        If Led6.Value = True Then
            strPortValue = strPortValue & "1"
        Else
            strPortValue = strPortValue & "0"
        End If

        If Led5.Value = True Then
            strPortValue = strPortValue & "1"
        Else
            strPortValue = strPortValue & "0"
        End If

        If Led4.Value = True Then
            strPortValue = strPortValue & "1"
        Else
            strPortValue = strPortValue & "0"
        End If

        If Led3.Value = True Then
            strPortValue = strPortValue & "1"
        Else
            strPortValue = strPortValue & "0"
        End If

        If Led2.Value = True Then
            strPortValue = strPortValue & "1"
        Else
            strPortValue = strPortValue & "0"
        End If

        If Led1.Value = True Then
            strPortValue = strPortValue & "1"
        Else
            strPortValue = strPortValue & "0"
        End If

        txtOffPortValue.Text = strPortValue

    End Sub

#End Region

End Class
