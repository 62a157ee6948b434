Imports System.IO

Partial Public Class frmDSCAR
    Inherits System.Windows.Forms.Form

#Region "Variables..."

    'Data upload errors

#End Region

#Region "Controls..."
#End Region

#Region "Save..."
    ''' <summary>
    ''' Writes the settings as "[Section]" header lines, each followed by its value. An empty
    ''' filename falls through to Save As instead.
    ''' </summary>
    Private Sub SaveDSCARFile()
        Dim strLine As String, intCount As Integer

        'Check the filename length to make sure a valid name exists
        If Len(strDSCARFilename) < 1 Then
            'If the filename length is less than 1 then there is no valid filename
            'Therefore do a save as call
            SaveAsDSCARFile()

        Else
            'If the filename length is greater than 0 then there is a valid filename
            'Therefore save the file as the current file name (strFilename)
            Dim objFileWriter As StreamWriter
            Dim objFileStream As FileStream

            'Determine the short filename as well as long one (strFilename)
            'NOTE: Short filename (strShortFilename) is short version i.e. without path
            intCount = InStrRev(strDSCARFilename, "\")
            ' With no backslash in the name, the short name is left as it was.
            If intCount <> 0 Then
                strShortDSCARFilename = Microsoft.VisualBasic.Right$(strDSCARFilename, Len(strDSCARFilename) - intCount)
            End If

            'Create a file stream for writing
            objFileStream = New FileStream(strDSCARFilename, FileMode.Create, FileAccess.Write)
            ' FileMode.Create above replaces any existing file of the same name.
            objFileWriter = New StreamWriter(objFileStream)
            Try

            'Write into the file
            'No of samples in trial if goes over will stop at this point
            objFileWriter.WriteLine("[Capture Time Limit Hours]")
            objFileWriter.WriteLine("" & numHours.Value)

            objFileWriter.WriteLine("[Capture Time Limit Minutes]")
            objFileWriter.WriteLine("" & numMins.Value)

            objFileWriter.WriteLine("[Capture Time Limit Seconds]")
            objFileWriter.WriteLine("" & numSecs.Value)

            objFileWriter.WriteLine("[Respond To Individual Lines In A Pattern]")
            If chkIndividualLine.Checked = True Then
                objFileWriter.WriteLine("True")
            Else
                objFileWriter.WriteLine("False")
            End If

            objFileWriter.WriteLine("[Upload After The Trial Limit Is Reached]")
            If chkLimitOnTrials.Checked Then
                objFileWriter.WriteLine("True")
            Else
                objFileWriter.WriteLine("False")
            End If

            objFileWriter.WriteLine("[Sequence]")

            objFileWriter.WriteLine("Port Trigger A" & vbTab & "Port Trigger B" & vbTab & "Port Trigger C" & vbTab & "RT" & vbTab & "Port Out" & vbTab & "RT Duration")

            ' Only the first numNoOfActiveEvents grid rows are written, capped at the rows the
            ' grid holds.
            For j As Integer = 0 To Math.Min(numNoOfActiveEvents.Value, sprDSCAR.Rows.Count) - 1
                strLine = ""
                ' Cells are written tab-separated in the same order as the header line above. An
                ' empty cell contributes an empty field.
                strLine = strLine & sprDSCAR.Item(0, j).Value & vbTab
                strLine = strLine & sprDSCAR.Item(1, j).Value & vbTab
                strLine = strLine & sprDSCAR.Item(2, j).Value & vbTab
                strLine = strLine & sprDSCAR.Item(3, j).Value & vbTab
                strLine = strLine & sprDSCAR.Item(4, j).Value & vbTab
                strLine = strLine & sprDSCAR.Item(5, j).Value

                objFileWriter.WriteLine("" & strLine)
            Next

            Finally
            'Close the stream
            objFileWriter.Close()
            ' The writer is closed first so that its buffered text is flushed before the stream
            ' closes.
            objFileStream.Close()
            End Try

            'Change the form's text
            Me.Text = "Digital Stimulus Capture And Response (DSCAR) settings" & " - " & strShortDSCARFilename

            ' The short name set above is also used in the menu captions.
            SaveToolStripMenuItem.Text = ("&Save ") & strShortDSCARFilename

            SaveAsToolStripMenuItem.Text = ("Save ") & strShortDSCARFilename & " As..."

        End If

    End Sub
    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        SaveDSCARFile()
    End Sub
#End Region

#Region "Other events..."
    Private Sub cmdAutoResponseGenerator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAutoResponseGenerator.Click
        ' The generator panel takes the place of the run buttons. NewOrClose makes them visible
        ' again.
        grpASG.Visible = True
        cmdAutoResponseGenerator.Visible = False
        cmdClearMemory.Visible = False
        cmdProgramJALROTEC.Visible = False
        cmdStart.Visible = False
    End Sub
    ''' <summary>
    ''' Splits the run time limit into hours, minutes and seconds for the three boxes. Whole days
    ''' are discarded by the Mod C step, so a limit of one day or more wraps back toward zero.
    ''' </summary>
    Private Sub RunTimeLimit_To_HMS()
        ' C, R and S are seconds per day, per hour and per minute. For example, 90061 s Mod 86400
        ' leaves 3661, which gives 1 hour, 1 minute and 1 second.
        Const C As Integer = 24 * 60 * 60
        Const R As Integer = 60 * 60
        Const S As Integer = 60
        Dim intHours, intMins, intSecs As Integer

        'Calculate the hours
        intHours = Int((numRunTimeInSecs.Value Mod C) / R)
        'Calculate the minutes
        intMins = Int(((numRunTimeInSecs.Value Mod C) Mod R) / S)
        'Calculate the seconds
        intSecs = ((numRunTimeInSecs.Value Mod C) Mod R) Mod S

        ' The boxes must accept 0 to 23 hours and 0 to 59 minutes and seconds, or the assignment
        ' is rejected.
        numHours.Value = intHours
        numMins.Value = intMins
        numSecs.Value = intSecs

    End Sub
#End Region

#Region "New or close..."
    ''' <summary>
    ''' Returns the form to its defaults: buttons restored, grid emptied, filename cleared, time
    ''' limit taken from the default option, and every LED off.
    ''' </summary>
    Private Sub NewOrClose()
        'Enable/disable fields
        cmdStart.Enabled = False
        cmdDone.Enabled = True
        cmdProgramJALROTEC.Enabled = False
        cmdAbort.Enabled = False
        cmdClearMemory.Enabled = True

        'Enable/disable buttons
        cmdAutoResponseGenerator.Visible = True
        cmdStart.Visible = True
        cmdProgramJALROTEC.Visible = True
        cmdAbort.Visible = True
        cmdClearMemory.Visible = True

        'Set cursor to default
        Cursor = Cursors.Default
        sprDSCAR.Cursor = Cursors.Default
        rtfInstructions.Cursor = Cursors.Default
        numMins.Cursor = Cursors.Default
        numSecs.Cursor = Cursors.Default

        MenuStrip.Enabled = True
        ToolStrip.Enabled = True
        chkIndividualLine.Enabled = True
        numMins.Enabled = True
        numSecs.Enabled = True
        cmdAutoResponseGenerator.Enabled = True
        chkLimitOnTrials.Checked = False
        chkLimitOnTrials.Enabled = True

        ' Rows.Clear empties the grid, so a save before new rows are added has no sequence rows to
        ' write.
        sprDSCAR.Rows.Clear()

        'Reset strFilename
        strDSCARFilename = ""

        'Hide the ASG
        grpASG.Visible = False

        'Change the form's text
        Me.Text = "Digital Stimulus Capture And Response (DSCAR) settings"

        'Clear the fields
        numNoOfActiveEvents.Value = 10
        numRT.Value = 300
        numRTDuration.Value = 100
        lblCaptureRuntime.Text = "0"
        lblEventsDetected.Text = "0"
        lblSamplesTaken.Text = "0"
        lblSoakRate.Text = "0"

        ''Reset the save menu
        SaveToolStripMenuItem.Text = ("&Save")
        SaveAsToolStripMenuItem.Text = ("Save As...")
        lblEventsToGenerate.Text = "0"

        'Set options
        numRunTimeInSecs.Value = optDefaultDSCARTimeLimit
        ' numRunTimeInSecs is set just above, so the later RunTimeLimit_To_HMS call derives the
        ' hour, minute and second boxes from the default limit.
        chkIndividualLine.Checked = False
        chkLimitOnTrials.Checked = False

        'Now use the default time limit
        RunTimeLimit_To_HMS()

        'Turn off all LEDs
        'Turn off the LEDs
        ledKeyPad4A.Value = False
        ledKeyPad3A.Value = False
        ledKeyPad2A.Value = False
        ledKeyPad1A.Value = False
        ledOpto4A.Value = False
        ledOpto3A.Value = False
        ledOpto2A.Value = False
        ledOpto1A.Value = False
        ledTTLIn2A.Value = False
        ledTTLIn1A.Value = False
        ledMic2A.Value = False
        ledMic1A.Value = False

        ledKeyPad4B.Value = False
        ledKeyPad3B.Value = False
        ledKeyPad2B.Value = False
        ledKeyPad1B.Value = False
        ledOpto4B.Value = False
        ledOpto3B.Value = False
        ledOpto2B.Value = False
        ledOpto1B.Value = False
        ledTTLIn2B.Value = False
        ledTTLIn1B.Value = False
        ledMic2B.Value = False
        ledMic1B.Value = False

        ledKeyPad4C.Value = False
        ledKeyPad3C.Value = False
        ledKeyPad2C.Value = False
        ledKeyPad1C.Value = False
        ledOpto4C.Value = False
        ledOpto3C.Value = False
        ledOpto2C.Value = False
        ledOpto1C.Value = False
        ledTTLIn2C.Value = False
        ledTTLIn1C.Value = False
        ledMic2C.Value = False
        ledMic1C.Value = False

        ledTTL2.Value = False
        ledTTL1.Value = False

        ledAud2.Value = False
        ledAud1.Value = False

        ledASC4.Value = False
        ledASC3.Value = False
        ledASC2.Value = False
        ledASC1.Value = False
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        NewOrClose()
    End Sub
    Private Sub NewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripButton.Click
        NewOrClose()
    End Sub
#End Region

#Region "Help..."
    Private Sub VideoHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VideoHelpToolStripMenuItem.Click
        strVideoHelpURL = "help.mp4"
    End Sub

    Private Sub IndexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndexToolStripMenuItem.Click
        strBrowserHelpURL = "file:\\" & Application.StartupPath & "\Documentation\userguide.pdf"
        frmDocumentation.Show()
    End Sub
    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem.Click
        strBrowserHelpURL = "http://www.support.example"
        frmDocumentation.Show()
    End Sub
#End Region

#Region "Copy..."
    Private Sub CopyToClipboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToClipboardToolStripMenuItem.Click
        'Clipboard
        sprDSCAR.SelectAll()
        ' GetClipboardContent copies only the selected cells, hence SelectAll first.
        Clipboard.SetDataObject(sprDSCAR.GetClipboardContent())
        ' The selection is cleared afterwards so that the grid does not stay fully highlighted.
        sprDSCAR.ClearSelection()
    End Sub
#End Region

#Region "Close..."
    Public Delegate Sub SetTextCallback(ByVal [text] As String)

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        EnableModuleButtons()
        Me.Close()
    End Sub
#End Region

#Region "Help..."
    Private Sub HelpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripButton.Click
        strVideoHelpURL = "help.mp4"
    End Sub
#End Region

#Region "Show ASG..."
    Private Sub ASGToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ASGToolStripButton.Click
        ' Same panel switch as cmdAutoResponseGenerator_Click.
        grpASG.Visible = True
        cmdAutoResponseGenerator.Visible = False
        cmdClearMemory.Visible = False
        cmdProgramJALROTEC.Visible = False
        cmdStart.Visible = False
    End Sub
#End Region

#Region "Serial events..."
    ''' <summary>
    ''' Polls the shared receive buffer on each tick. The SDAT header is parsed only while no event
    ''' count is held, so a count of zero keeps it being re-read on every tick.
    ''' </summary>
    Private Sub tmrSerialCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSerialCheck.Tick
        'Check in the buffer string for a full memory error (E)
        If intNoOfEventsDetected = 0 Then
            intSDATPos = InStr(strBuffer, "SDAT;")

            If intSDATPos <> 0 Then
                'This means that "<start>SDAT;" has been detected in the buffer
                tmrRunTime.Enabled = False
                ledMemoryFull.Value = True
                ledMemoryEmpty.Value = False

                prgRunTime.Value = 0
                ' DoEvents lets the LEDs and the progress bar repaint before the header is parsed.
                Application.DoEvents()

                'Retrieve the number of events detected so far 
                intEventsPos = InStr(intSDATPos + 5, strBuffer, ";")
                ' The count is taken only after the ';' that ends it has arrived. A partial header
                ' is left for a later tick.
                If intEventsPos <> 0 Then
                    ' The text read runs from six characters past the start of "SDAT;" up to the
                    ' next ';'.
                    strLastARMData = Mid(strBuffer, intSDATPos + 6, intEventsPos - (intSDATPos + 6))
                    ' Empty or non-numeric text parses as 0, which leaves the header to be parsed
                    ' again on the next tick.
                    Integer.TryParse(strLastARMData, intNoOfEventsDetected)

                    lblEventsDetected.Text = strLastARMData
                    lblEventsDetected.Invalidate()

                    tooStatus.Text = "Uploading"
                    tooStatus.Invalidate()
                    Application.DoEvents()
                Else
                    'The full SDAT string (<start>SDAT;n;m;o;p) has not yet been received
                End If
            End If
        End If

        'Now check if a <start>EDAT; string has been received
        If intBytesReceived > 33 AndAlso InStrRev(strBuffer, "EDAT;", intBytesReceived - 33) <> 0 Then
            'Two things have happened
            '1) The last 6 bytes of the buffer contain <start>EDAT; 
            '2) The last 6 bytes of the buffer don't contain <start>EDAT; but the 33rd to 28th contain it
            tmrSerialCheck.Enabled = False
            tmrDone.Enabled = True
        End If


    End Sub
#End Region

#Region "Done timer..."
    ''' <summary>
    ''' Final pass over the complete buffer. It reads the count, runtime and sample fields in that
    ''' order, each ending at the next ';', then verifies the upload and re-enables the controls.
    ''' </summary>
    Private Sub tmrDone_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDone.Tick
        'Disable the timer
        tmrDone.Enabled = False

        prgRunTime.Invalidate()

        rtbReceived.Text = ""

        rtbReceived.Text = strBuffer
        intSDATPos = InStr(rtbReceived.Text, "SDAT;")
        If intSDATPos <> 0 Then
            intEventsPos = InStr(intSDATPos + 5, rtbReceived.Text, ";")
            If intEventsPos <> 0 Then
                strLastARMData = Mid(rtbReceived.Text, intSDATPos + 6, intEventsPos - (intSDATPos + 6))

                lblEventsDetected.Text = strLastARMData
                lblEventsDetected.Invalidate()

                'Now store the value in the global variable
                lngLastEventsDetected = CLng(strLastARMData)

                ' The runtime field is read from two characters past the ';' that ends the count.
                intCharPos = InStr(intEventsPos + 2, rtbReceived.Text, ";")
                If intCharPos <> 0 Then
                    strLastARMData = Mid(rtbReceived.Text, intEventsPos + 2, intCharPos - (intEventsPos + 2))
                    dblRuntime = CDbl(strLastARMData)
                    ' The raw runtime is divided by 1,000,000 for display. For example, 2500000
                    ' shows as 2.500.
                    dblRuntime = dblRuntime / 1000 / 1000
                    lblCaptureRuntime.Text = Format(dblRuntime, "0.000")
                    ' CLng in the next step rounds to the nearest whole value, so the stored
                    ' runtime drops the fraction shown here. For example, 2.600 is stored as 3.
                    lblCaptureRuntime.Invalidate()

                    'Now store the value in the global variable
                    lngLastCaptureRuntime = CLng(dblRuntime)
                End If

                ' The samples field is searched for from the end of the runtime field.
                intEventsPos = intCharPos

                intCharPos = InStr(intEventsPos + 2, rtbReceived.Text, ";")
                If intCharPos <> 0 Then
                    strLastARMData = Mid(rtbReceived.Text, intEventsPos + 2, intCharPos - (intEventsPos + 2))
                    dblTotalSamplesTaken = CDbl(strLastARMData)
                    lblSamplesTaken.Text = dblTotalSamplesTaken
                    lblSamplesTaken.Invalidate()

                    'Now store the value in the global variable
                    lngLastSamplesTaken = CLng(dblTotalSamplesTaken)

                    ' Detection rate is events over samples as a percentage. For example, 50
                    ' events in 2000 samples gives 2.500%. A zero sample count gives Infinity or
                    ' NaN here rather than an exception.
                    dblLastSoakRate = (lngLastEventsDetected / lngLastSamplesTaken) * 100
                    lblSoakRate.Text = Format(dblLastSoakRate, "0.000") & "%"
                End If
            End If
        End If

        rtbReceived.Invalidate()

        VerifyUploadedData()

        Wait(1000)

        MenuStrip.Enabled = True
        ToolStrip.Enabled = True
        cmdGenerate.Enabled = True

        cmdAbort.Enabled = False
        cmdStart.Enabled = False
        cmdClearMemory.Enabled = True
        cmdProgramJALROTEC.Enabled = False

        cmdDone.Enabled = True
        booDoneEnabled = True
        chkLimitOnTrials.Enabled = True

        prgRunTime.Value = 0

        'Set cursor to default
        Cursor = Cursors.Default
        sprDSCAR.Cursor = Cursors.Default
        rtfInstructions.Cursor = Cursors.Default
        numHours.Cursor = Cursors.Default
        numMins.Cursor = Cursors.Default
        numSecs.Cursor = Cursors.Default

        MenuStrip.Enabled = True
        ToolStrip.Enabled = True
        chkIndividualLine.Enabled = True
        numHours.Enabled = True
        numMins.Enabled = True
        numSecs.Enabled = True
        cmdAutoResponseGenerator.Enabled = True
        sprDSCAR.Enabled = True

        tooStatus.Text = "Ready"
        tooStatus.Invalidate()
        Application.DoEvents()
    End Sub
#End Region

#Region "Verify upload..."
    ''' <summary>
    ''' Checks the uploaded text in strBuffer. The text is split into lines, and seven of them are
    ''' expected to be non-event lines. The count check compares the line count minus seven with
    ''' intNoOfEventsDetected.
    ''' </summary>
    Sub VerifyUploadedData()
        ' Lines are split on line feed only. Any carriage return stays on the line until Trim
        ' removes it below.
        Dim strSplit As String = Chr(10)
        'The data is in the 'strBuffer' string
        'Split the received data formatted for the spreadsheet grid object
        Dim strSplitReceived() As String = strBuffer.Split(strSplit.ToCharArray(), StringSplitOptions.RemoveEmptyEntries)

        Dim strReceivedDataLine As String

        ' The title and message are cleared so that frmMessage shows only the errors from this
        ' upload.
        strMessageTitle = ""
        strMessage = ""

        'Look for read/parity errors
        intEDATPos = InStr(strBuffer, "?")
        ' Any "?" anywhere in the buffer raises the parity message, not only one at the end of a
        ' data line.
        If intEDATPos <> 0 Then
            MessageBox.Show("A memory parity error has been detected. Please format the BBTK memory and peform a memory diagnostic (Tools menu).", "BBTK Memory Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        'Verify that the correct number of events have been detected
        If intNoOfEventsDetected <> (strSplitReceived.Length - 7) Then

            'Error on data count
            MessageBox.Show("A data count error has been detected. You should run the Serial COM Check to confirm the data transfer stability from the BBTK to your computer (Tools menu)." & vbCrLf & vbCrLf & "Expected: " & intNoOfEventsDetected & " uploaded: " & strSplitReceived.Length - 7, "BBTK Data Upload Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

        ' Only lines after the first seven are length-checked. After Trim, each data line must be
        ' exactly 33 characters, and the closing "EDAT;" line is exempt. A line holding only a
        ' carriage return trims to length 0, which is why zero is still skipped even though empty
        ' entries were removed.
        For i As Integer = 0 To strSplitReceived.Length - 1
            strReceivedDataLine = Trim(strSplitReceived(i))

            'Dont check if zero as this is a blank line
            If strReceivedDataLine.Length <> 33 And strReceivedDataLine.Length <> 0 And i > 6 And strReceivedDataLine <> "EDAT;" Then
                'Then an error in the serial comms has occured as each data line should be 33 characters (inc. the "?" at the end if memory is full
                Dim strError As String

                ' The line index is zero-based, counted after empty entries were removed.
                strError = "Error at line (" & i & "): " & strReceivedDataLine
                strMessage = strMessage & strError & vbCrLf
                booUploadErrorFlag = True

            End If
        Next

        'Display an error message if needed
        If booUploadErrorFlag = True Then
            MessageBox.Show("A data transfer parity error has been detected. You should run the Serial COM Check to confirm the data transfer stability from the BBTK to your computer (Tools menu).", "BBTK Data Upload Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

            strMessageTitle = "Data Transfer Error Details"
            frmMessage.ShowDialog()
        End If

    End Sub
#End Region

#Region "Paste..."
    ''' <summary>
    ''' Pastes tab-separated clipboard text into dgv, starting at the first selected cell.
    ''' </summary>
    Sub PasteData(ByRef dgv As DataGridView)
        Dim clipboardString As String = Clipboard.GetText()
        Dim parsedRows As String() = clipboardString.Split(Environment.NewLine)
        ' Environment.NewLine is passed where a Char is expected, so only its first character
        ' splits the rows. The line feed that follows stays at the start of the next row.
        Dim parsedColumns As String()
        Dim inRowIdx As Integer, inColIdx As Integer, outRowIdx As Integer, outColIdx As Integer, startColIdx As Integer

        'Use only the currentcell location to paste from
        'That is, regardless on what is sected in the gridview,start to paste from the currentcell location
        outRowIdx = dgv.SelectedCells(0).RowIndex
        ' At least one cell must be selected, or SelectedCells(0) raises an exception.
        startColIdx = dgv.SelectedCells(0).ColumnIndex

        For inRowIdx = 0 To parsedRows.Length - 1
            ' Empty rows are skipped and do not advance the target row.
            If parsedRows(inRowIdx) <> "" Then
                parsedColumns = parsedRows(inRowIdx).Split(Chr(9))
                outColIdx = startColIdx
                ' The loop starts at the second clipboard field. The first tab-separated field of
                ' each row is not pasted, and the next one lands in the current cell.
                For inColIdx = 1 To parsedColumns.Length - 1
                    ' Fields past the last grid column are dropped for that row only.
                    If (outColIdx > dgv.ColumnCount - 1) Then
                        Exit For
                    Else
                        ' Reaching past the last grid row ends the whole paste. Any rows already
                        ' written stay written.
                        If (outRowIdx > dgv.Rows.Count - 1) Then
                            Exit Sub
                        End If
                        With dgv(outColIdx, outRowIdx)
                            ' TrimStart also removes the line feed carried over from the row
                            ' split.
                            .Value = parsedColumns(inColIdx).TrimStart()
                        End With
                        outColIdx = outColIdx + 1
                    End If
                Next
                outRowIdx = outRowIdx + 1
            End If
        Next
    End Sub
#End Region

#Region "Print status monitor (testing)"
    Private Sub PrintToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripButton.Click

    End Sub
#End Region
End Class
