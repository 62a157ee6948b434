' Saves the DSCAR settings form to a sectioned text file, resets the form to its defaults, handles
' the menu and toolbar items, and reads back an upload that arrives in strBuffer. During an upload
' tmrSerialCheck polls strBuffer: it first takes the event count from the SDAT header into
' intNoOfEventsDetected, then, once an EDAT marker shows up, stops itself and enables tmrDone.
' tmrDone parses the count, run time and sample total from the same header, calls
' VerifyUploadedData to check the line count and line widths against that count, and then
' re-enables the controls. NewOrClose clears strDSCARFilename, which makes the next SaveDSCARFile
' go through SaveAsDSCARFile.
Imports System.IO
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model

Partial Public Class frmDSCARTTLe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes each setting as a bracketed section name followed by its value on the next line, then
    ''' the sequence table as tab-separated rows. After writing, it puts the short file name into
    ''' the form title and both Save menu captions.
    ''' </summary>
    Private Sub SaveDSCARFile()
        Dim objWriter As StreamWriter
        Dim intCharPos As Integer
        Dim intRowCount As Integer
        Dim strPrint As String

        ' With no filename yet, as NewOrClose leaves it, the save is handed to SaveAsDSCARFile and
        ' nothing is written here.
        If Len(strDSCARFilename) < 1 Then
            SaveAsDSCARFile()
            Return
        End If

        'Parse the file pathway, to save the "short name", ie the name for the text bar
        intCharPos = InStrRev(strDSCARFilename, "\")
        ' InStrRev returns 0 when there is no backslash, and 0 equals Nothing for an Integer, so
        ' in that case strShortDSCARFilename keeps its earlier value. For "C:\data\run1.txt" the
        ' last backslash is at 8 and the length is 16, so Right takes 8 characters, giving
        ' "run1.txt".
        If intCharPos <> Nothing Then
            strShortDSCARFilename = Microsoft.VisualBasic.Right(strDSCARFilename, Len(strDSCARFilename) - intCharPos)
        End If

        ' FileMode.Create replaces any existing file of that name, so the whole file is rewritten
        ' on every save.
        Dim StreamToWriteTo As FileStream = New FileStream(strDSCARFilename, FileMode.Create, FileAccess.Write)
        objWriter = New StreamWriter(StreamToWriteTo)

        'Ouput time limit information in case the user wishes to include it in a pattern edit prior to sweeping
        objWriter.WriteLine("[Capture Time Limit Hours]")
        ' Concatenating with "" turns the numeric control value into its text form.
        objWriter.WriteLine("" & numHours.Value)
        objWriter.WriteLine("[Capture Time Limit Minutes]")
        objWriter.WriteLine("" & numMins.Value)
        objWriter.WriteLine("[Capture Time Limit Seconds]")
        objWriter.WriteLine("" & numSecs.Value)

        objWriter.WriteLine("[Respond To Individual Lines In A Pattern]")
        ' Both check boxes are stored as the literal words True or False.
        If chkIndividualLine.Checked = True Then
            objWriter.WriteLine("True")
        Else
            objWriter.WriteLine("False")
        End If

        objWriter.WriteLine("[Upload After The Trial Limit Is Reached]")
        If chkLimitOnTrials.Checked = True Then
            objWriter.WriteLine("True")
        Else
            objWriter.WriteLine("False")
        End If

        'Output DSCAR pattern sequences table
        objWriter.WriteLine("[Sequence]")
        ' Six column titles, matching the six cells written for each row below.
        objWriter.WriteLine("Port Trigger A" & vbTab & "Port Trigger B" & vbTab & "Port Trigger C" & vbTab & "RT" & vbTab & "Port Out" & vbTab & "RT Duration")

        ' Only the first numNoOfActiveEvents rows are written, capped at the rows the table holds,
        ' and rows beyond that are ignored. A value of 0 writes the header alone.
        For intRowCount = 0 To Math.Min(numNoOfActiveEvents.Value, sprDSCAR.Rows.Count) - 1
            ' strPrint is reset for each row so cells from the previous row are not carried over.
            strPrint = ""
            ' The first index steps through the six columns and the second selects the row; each
            ' cell is followed by a tab.
            strPrint = strPrint & sprDSCAR(0, intRowCount).Value & vbTab
            strPrint = strPrint & sprDSCAR(1, intRowCount).Value & vbTab
            strPrint = strPrint & sprDSCAR(2, intRowCount).Value & vbTab
            strPrint = strPrint & sprDSCAR(3, intRowCount).Value & vbTab
            strPrint = strPrint & sprDSCAR(4, intRowCount).Value & vbTab
            ' The last cell has no trailing tab, so every row has five tabs like the header.
            strPrint = strPrint & sprDSCAR(5, intRowCount).Value
            objWriter.WriteLine("" & strPrint)
        Next

        ' Closing the writer flushes its buffered text; without it the end of the file could be
        ' left unwritten.
        objWriter.Close()
        StreamToWriteTo.Close()

        Me.Text = "Elite Digital Stimulus Capture And Response (DSCAR) settings - " + strShortDSCARFilename
        SaveToolStripMenuItem.Text = "&Save " + strShortDSCARFilename
        SaveAsToolStripMenuItem.Text = "Save " + strShortDSCARFilename + " As..."
    End Sub
    ''' <summary>
    ''' Shows the grpASG panel and hides the four command buttons, just as ASGToolStripButton_Click
    ''' does. NewOrClose makes the buttons visible again.
    ''' </summary>
    Private Sub cmdAutoResponseGenerator_Click(sender As Object, e As EventArgs) Handles cmdAutoResponseGenerator.Click
        grpASG.Visible = True
        cmdAutoResponseGenerator.Visible = False
        cmdClearMemory.Visible = False
        cmdProgramJALROTEC.Visible = False
        cmdStart.Visible = False
    End Sub
    ''' <summary>
    ''' Splits numRunTimeInSecs into the hours, minutes and seconds boxes. The Mod 86400 drops whole
    ''' days, so hours stay within 0 to 23. For 90061 seconds: 90061 Mod 86400 = 3661, hours =
    ''' Int(3661 / 3600) = 1, minutes = Int(61 / 60) = 1, seconds = 61 Mod 60 = 1, giving 1:01:01
    ''' with the day lost.
    ''' </summary>
    Private Sub RunTimeLimit_To_HMS()
        Dim intHours As Integer
        Dim intMins As Integer
        Dim intSecs As Integer

        'Calculate hours (more than 86400 seconds, ie. 1 day)
        intHours = Int((numRunTimeInSecs.Value Mod 86400) / 3600)

        'Calculate minutes (more than 3600 seconds, ie. 1 hour)
        intMins = Int(((numRunTimeInSecs.Value Mod 86400) Mod 3600) / 60)

        'Calculate seconds
        intSecs = ((numRunTimeInSecs.Value Mod 86400) Mod 3600) Mod 60

        numHours.Value = intHours
        numMins.Value = intMins
        numSecs.Value = intSecs
    End Sub
    ''' <summary>
    ''' Returns the form to a blank new settings state: button states, an empty table, no filename,
    ''' default event count, RT and RT duration, the default time limit, and every LED off.
    ''' </summary>
    Private Sub NewOrClose()
        cmdStart.Enabled = False
        cmdDone.Enabled = True
        cmdProgramJALROTEC.Enabled = False
        cmdAbort.Enabled = False
        cmdClearMemory.Enabled = True
        cmdAutoResponseGenerator.Visible = True
        cmdClearMemory.Visible = True
        cmdProgramJALROTEC.Visible = True
        cmdStart.Visible = True
        MenuStrip.Enabled = True
        ToolStrip.Enabled = True
        chkIndividualLine.Enabled = True
        numMins.Enabled = True
        numSecs.Enabled = True
        chkLimitOnTrials.Checked = False
        chkLimitOnTrials.Enabled = True
        sprDSCAR.Rows.Clear()
        ' An empty filename makes the next SaveDSCARFile call route through SaveAsDSCARFile.
        strDSCARFilename = ""
        grpASG.Visible = False
        Me.Text = "Elite Digital Stimulus Capture And Response (DSCAR) settings"
        numNoOfActiveEvents.Value = 10
        numRT.Value = 300
        numRTDuration.Value = 100
        SaveToolStripMenuItem.Text = "&Save"
        SaveAsToolStripMenuItem.Text = "Save As..."
        lblEventsToGenerate.Text = "0"
        ' The default limit must be stored before RunTimeLimit_To_HMS runs, because that method
        ' reads numRunTimeInSecs to fill the hours, minutes and seconds boxes.
        numRunTimeInSecs.Value = optDefaultDSCARTimeLimit
        chkIndividualLine.Checked = False
        RunTimeLimit_To_HMS()

        ' Any ledTTLe LED whose StateChanged fires during this reset runs CheckLEDs through the
        ' handlers in the Visual Status Feedback region.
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

        'Blanks the LEDs
        ledTTL2.Value = False
        ledTTL1.Value = False
        ledAud2.Value = False
        ledAud1.Value = False
        ledASC4.Value = False
        ledASC3.Value = False
        ledASC2.Value = False
        ledASC1.Value = False

        ledTTLe8A.Value = False
        ledTTLe7A.Value = False
        ledTTLe6A.Value = False
        ledTTLe5A.Value = False
        ledTTLe4A.Value = False
        ledTTLe3A.Value = False
        ledTTLe2A.Value = False
        ledTTLe1A.Value = False

        ledTTLe8B.Value = False
        ledTTLe7B.Value = False
        ledTTLe6B.Value = False
        ledTTLe5B.Value = False
        ledTTLe4B.Value = False
        ledTTLe3B.Value = False
        ledTTLe2B.Value = False
        ledTTLe1B.Value = False

        ledTTLe8C.Value = False
        ledTTLe7C.Value = False
        ledTTLe6C.Value = False
        ledTTLe5C.Value = False
        ledTTLe4C.Value = False
        ledTTLe3C.Value = False
        ledTTLe2C.Value = False
        ledTTLe1C.Value = False

        ledTTLeOut8.Value = False
        ledTTLeOut7.Value = False
        ledTTLeOut6.Value = False
        ledTTLeOut5.Value = False
        ledTTLeOut4.Value = False
        ledTTLeOut3.Value = False
        ledTTLeOut2.Value = False
        ledTTLeOut1.Value = False
    End Sub
    ''' <summary>
    ''' Same action as the New toolbar button.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewToolStripMenuItem.Click
        NewOrClose()
    End Sub
    ''' <summary>
    ''' Only stores the video file name in strVideoHelpURL, exactly as HelpToolStripButton_Click
    ''' does.
    ''' </summary>
    Private Sub VideoHelpToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VideoHelpToolStripMenuItem.Click
        strVideoHelpURL = "help.mp4"
    End Sub
    Private Sub IndexToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles IndexToolStripMenuItem.Click
        ' The path is built from the application's startup folder, and strBrowserHelpURL is
        ' assigned before frmDocumentation is shown.
        strBrowserHelpURL = "file:\\" + Application.StartupPath + "\Documentation\userguide.pdf"
        frmDocumentation.Show()
    End Sub

    Private Sub SearchToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SearchToolStripMenuItem.Click
        strBrowserHelpURL = "http://www.vendor.example"
        frmWebsite.Show()
    End Sub

    ''' <summary>
    ''' Selects the whole table so GetClipboardContent covers every cell, then clears the selection.
    ''' Any selection the user had before is lost.
    ''' </summary>
    Private Sub CopyToClipboardToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CopyToClipboardToolStripMenuItem.Click
        sprDSCAR.SelectAll()
        Clipboard.SetDataObject(sprDSCAR.GetClipboardContent)
        sprDSCAR.ClearSelection()
    End Sub

    Private Sub CloseToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CloseToolStripMenuItem.Click

        ' EnableModuleButtons runs while this form is still open, before Me.Close.
        EnableModuleButtons()
        Me.Close()
    End Sub
    Private Sub tmrSerialCheck_Tick(sender As Object, e As EventArgs) Handles tmrSerialCheck.Tick
        ' A count of 0 means the SDAT header has not been read yet. This file never sets
        ' intNoOfEventsDetected back to 0.
        If intNoOfEventsDetected = 0 Then

            ' intSDATPos and intEventsPos are shared fields; tmrDone_Tick searches again and
            ' overwrites them.
            intSDATPos = InStr(strBuffer, "SDAT;")
            If intSDATPos <> Nothing Then
                tmrRunTime.Enabled = False
                ledMemoryFull.Value = True
                ledMemoryEmpty.Value = False
                prgRunTime.Value = 0
                ' Lets the LEDs and the progress bar repaint before the count is parsed.
                Application.DoEvents()
                ' The search for the closing semicolon starts just after "SDAT;". Mid starts one
                ' character further on, so one character after the header is skipped. For "SDAT;
                ' 12;" at position 1 the semicolon is found at 9, and Mid(buffer, 7, 2) gives
                ' "12".
                intEventsPos = InStr(intSDATPos + 5, strBuffer, ";")
                If intEventsPos <> Nothing Then
                    'Get the no of events found (0 if zero)
                    strLastARMData = Mid(strBuffer, intSDATPos + 6, intEventsPos - (intSDATPos + 6))
                    ' Empty or non-numeric text parses as 0. A reported count of 0 leaves the header
                    ' to be parsed again on the next tick.
                    Integer.TryParse(strLastARMData, intNoOfEventsDetected)
                    lblEventsDetected.Text = strLastARMData
                    lblEventsDetected.Invalidate()
                    tooStatus.Text = "Uploading"
                    tooStatus.Invalidate()
                    Application.DoEvents()
                End If
            End If

        End If

        ' Looks for "EDAT;" searching backward from 33 characters before the received byte count,
        ' the same width VerifyUploadedData expects of each data line. The search only runs once
        ' more than 33 characters have arrived, because InStrRev throws ArgumentException for a
        ' start of 0 or below -1.
        If intBytesReceived > 33 AndAlso InStrRev(strBuffer, "EDAT;", intBytesReceived - 33) <> 0 Then
            ' Polling stops here, so tmrDone's final parse and check run once for this upload.
            tmrSerialCheck.Enabled = False
            tmrDone.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Parses the SDAT header fields in order (event count, run time, total samples), each ending
    ''' at the next semicolon with one character skipped after the previous one. It then verifies
    ''' the data and restores the controls.
    ''' </summary>
    Private Sub tmrDone_Tick(sender As Object, e As EventArgs) Handles tmrDone.Tick
        ' Disabled first so the tick does not fire again while Wait and DoEvents let other events
        ' run.
        tmrDone.Enabled = False
        rtbReceived.Text = ""
        ' Parsing below reads the text box copy of strBuffer, not strBuffer itself.
        rtbReceived.Text = strBuffer

        intSDATPos = InStr(rtbReceived.Text, "SDAT;")
        If intSDATPos <> Nothing Then

            intEventsPos = InStr(intSDATPos + 5, rtbReceived.Text, ";")
            If intEventsPos <> Nothing Then

                'Get the no of events found (0 if zero)
                strLastARMData = Mid(rtbReceived.Text, intSDATPos + 6, intEventsPos - (intSDATPos + 6))
                lblEventsDetected.Text = strLastARMData
                lblEventsDetected.Invalidate()
                ' The text is converted to a number by implicit conversion, which throws
                ' InvalidCastException if the field is not numeric. The same holds for the run
                ' time and sample fields.
                lngLastEventsDetected = strLastARMData

                'Get the run time in seconds
                intCharPos = InStr(intEventsPos + 2, rtbReceived.Text, ";")
                If intCharPos <> Nothing Then
                    strLastARMData = Mid(rtbReceived.Text, intEventsPos + 2, intCharPos - (intEventsPos + 2))
                    dblRuntime = strLastARMData
                    ' The raw run time is divided by one million before display, so "2500000" is
                    ' shown as "2.500".
                    dblRuntime = dblRuntime / 1000 / 1000
                    lblCaptureRuntime.Text = Format(dblRuntime, "0.000")
                    lblCaptureRuntime.Invalidate()
                    lngLastCaptureRuntime = dblRuntime
                End If

                ' The next field search begins after the end of the run time field.
                intEventsPos = intCharPos
                'Get the total samples taken
                intCharPos = InStr(intEventsPos + 2, rtbReceived.Text, ";")
                If intCharPos <> Nothing Then
                    strLastARMData = Mid(rtbReceived.Text, intEventsPos + 2, intCharPos - (intEventsPos + 2))
                    dblTotalSamplesTaken = strLastARMData
                    lblSamplesTaken.Text = dblTotalSamplesTaken
                    lblSamplesTaken.Invalidate()
                    lngLastSamplesTaken = dblTotalSamplesTaken
                    ' Events as a percentage of samples taken. With 12 events and 4800 samples: 12
                    ' / 4800 × 100 = 0.25, shown as "0.250%".
                    dblLastSoakRate = (lngLastEventsDetected / lngLastSamplesTaken) * 100
                    lblSoakRate.Text = Format(dblLastSoakRate, "0.000") & "%"
                End If
            End If
        End If

        rtbReceived.Invalidate()
        ' Runs while the buttons are still disabled, so any error boxes it raises appear before
        ' the form is usable again.
        VerifyUploadedData()    'consistency check
        Wait(1000)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        sprDSCAR.Cursor = System.Windows.Forms.Cursors.Default
        rtfInstructions.Cursor = System.Windows.Forms.Cursors.Default
        numHours.Cursor = System.Windows.Forms.Cursors.Default
        numMins.Cursor = System.Windows.Forms.Cursors.Default
        numSecs.Cursor = System.Windows.Forms.Cursors.Default
        cmdGenerate.Enabled = True
        cmdAbort.Enabled = False
        cmdStart.Enabled = False
        cmdClearMemory.Enabled = True
        cmdProgramJALROTEC.Enabled = False
        cmdDone.Enabled = True
        booDoneEnabled = True
        cmdAutoResponseGenerator.Enabled = True
        ToolStrip.Enabled = True
        MenuStrip.Enabled = True
        chkIndividualLine.Enabled = True
        numHours.Enabled = True
        numMins.Enabled = True
        numSecs.Enabled = True
        sprDSCAR.Enabled = True
        chkLimitOnTrials.Enabled = True
        prgRunTime.Value = 0
        Me.Cursor = System.Windows.Forms.Cursors.Default
        tooStatus.Text = "Ready"
        tooStatus.Invalidate()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Splits strBuffer on line feeds, dropping empty pieces, and treats the first seven lines as
    ''' the header. Everything after the header must be the data lines plus the "EDAT;" line. It
    ''' warns on any "?" in the buffer, on a count mismatch, and on any data line whose width is not
    ''' 33.
    ''' </summary>
    Sub VerifyUploadedData()
        Dim strReturn() As String
        Dim stringSeparators As String
        Dim intRowCount As Integer
        Dim strLine As String

        'The last line is usually empty after uploaded data
        'In this case I will merely filter empty lines
        stringSeparators = vbLf
        strReturn = strBuffer.Split(stringSeparators.ToCharArray(), StringSplitOptions.RemoveEmptyEntries)

        ' strMessage collects the faulty lines; it is filled before frmMessage.ShowDialog is
        ' opened.
        strMessageTitle = ""
        strMessage = ""
        'Looking for malfunctions
        intEDATPos = InStr(strBuffer, "?")
        ' A "?" anywhere in the buffer, header included, triggers the memory error message.
        If intEDATPos <> Nothing Then
            MessageBox.Show("A memory parity error has been detected. Please format the JALROTEC memory and peform a memory diagnostic (Tools menu).", "JALROTEC Memory Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        ' Expects exactly seven non-data lines. For 12 events the split must give 19 non-empty
        ' lines, or the message shows Expected: 12 and the actual difference.
        If intNoOfEventsDetected <> strReturn.Length - 7 Then
            MessageBox.Show("A data count error has been detected. You should run the Serial COM Check to confirm the data transfer stability from the JALROTEC to your computer (Tools menu)." & vbCrLf & vbCrLf & "Expected: " & intNoOfEventsDetected & " uploaded: " & strReturn.Length - 7, "JALROTEC Data Upload Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        For intRowCount = 0 To strReturn.Length - 1
            strLine = Trim(strReturn(intRowCount))
            ' Lines are trimmed of spaces and must be exactly 33 characters wide.
            If strLine.Length < 33 Or strLine.Length > 33 Then
                ' A line that trims to empty has length 0, which equals Nothing, so it is skipped.
                If strLine.Length <> Nothing Then
                    ' Indexes 0 to 6 are the header lines and are never width-checked. The "EDAT;"
                    ' terminator is also exempt.
                    If intRowCount > 6 Then
                        If strLine <> "EDAT;" Then
                            strMessage = strMessage + "Error at line (" & intRowCount & "): " & strLine & vbCrLf
                            booUploadErrorFlag = True
                        End If
                    End If
                End If
            End If
        Next
        ' This method only ever sets booUploadErrorFlag to True and never clears it, so a True
        ' value left from earlier also shows this message.
        If booUploadErrorFlag = True Then
            MessageBox.Show("A data transfer parity error has been detected. You should run the Serial COM Check to confirm the data transfer stability from the JALROTEC to your computer (Tools menu).", "JALROTEC Data Upload Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            strMessageTitle = "Data Transfer Error Details"
            frmMessage.ShowDialog()
        End If
    End Sub

#Region "Visual Status Feedback"
    ''' <summary>
    ''' Every TTLe input LED (banks A, B and C) and every TTLe output LED sends its StateChanged to
    ''' CheckLEDs.
    ''' </summary>
    Private Sub ledTTLe8A_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe8A.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLe7A_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe7A.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLe6A_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe6A.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLe5A_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe5A.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLe4A_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe4A.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLe3A_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe3A.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLe2A_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe2A.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLe1A_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe1A.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe8B_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe8B.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLe7B_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe7B.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLe6B_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe6B.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLe5B_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe5B.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLe4B_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe4B.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLe3B_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe3B.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLe2B_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe2B.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLe1B_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe1B.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLe8C_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe8C.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLe7C_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe7C.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLe6C_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe6C.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLe5C_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe5C.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLe4C_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe4C.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLe3C_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe3C.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLe2C_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe2C.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLe1C_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe1C.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLeOut1_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLeOut1.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLeOut2_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLeOut2.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLeOut3_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLeOut3.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLeOut4_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLeOut4.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLeOut5_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLeOut5.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLeOut6_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLeOut6.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLeOut7_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLeOut7.StateChanged
        CheckLEDs()
    End Sub
    Private Sub ledTTLeOut8_StateChanged(sender As Object, e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLeOut8.StateChanged
        CheckLEDs()
    End Sub
#End Region

    ''' <summary>
    ''' Same action as the New menu item.
    ''' </summary>
    Private Sub NewToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles NewToolStripButton.Click
        NewOrClose()
    End Sub

    Private Sub OpenToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles OpenToolStripButton.Click
        OpenDSCARFile()
    End Sub

    ''' <summary>
    ''' Same path as the menu Save: with no filename set, it goes through SaveAsDSCARFile.
    ''' </summary>
    Private Sub SaveToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles SaveToolStripButton.Click
        SaveDSCARFile()
    End Sub

    ''' <summary>
    ''' Same panel switch as cmdAutoResponseGenerator_Click.
    ''' </summary>
    Private Sub ASGToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles ASGToolStripButton.Click
        grpASG.Visible = True
        cmdAutoResponseGenerator.Visible = False
        cmdClearMemory.Visible = False
        cmdProgramJALROTEC.Visible = False
        cmdStart.Visible = False
    End Sub

    Private Sub HelpToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles HelpToolStripButton.Click
        strVideoHelpURL = "help.mp4"
    End Sub

    Public Delegate Sub SetTextCallback(text As String)

End Class
