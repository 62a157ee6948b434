' Keeps event sequences for this form in tab-separated files and collects device results after a
' run. Save, Save As and Open all share the fields strEGFilename and strShortEGFilename. Saving
' writes the rows of the sprEG grid under a [Sequence] marker, and LoadEGFile rebuilds the grid
' from those lines. After a run, tmrSerialCheck polls the shared strBuffer for an SDAT; header and
' then an EDAT; marker, and only then starts tmrDone. tmrDone parses the totals, calls
' VerifyUploadedData and returns the controls to their idle state. Menu items and toolbar buttons
' call the same routines, so both paths behave alike.
Partial Public Class frmEGTTLe
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses in the form can bind to this button's events.
    ''' </summary>
    Friend WithEvents cmdProgramJALROTEC As System.Windows.Forms.Button

#Region "EG File"
    ''' <summary>
    ''' Asks for a path, writes the grid to it and makes it the current file; cancelling the dialog
    ''' leaves the filename, the file on disk and the captions unchanged.
    ''' </summary>
    Private Sub SaveAsEGFile()

        Dim intCmPos, intColIndex As Integer

        Dim dlgSave As New SaveFileDialog
        'Is this file already saved?
        If Len(strEGFilename) < 1 Then
            dlgSave.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Else
            ' Cuts the short name off the end of the full path to get its folder, e.g.
            ' C:\Data\run.ege minus run.ege gives C:\Data\; this relies on strShortEGFilename
            ' belonging to the current strEGFilename.
            dlgSave.InitialDirectory = Strings.Left(strEGFilename, Len(strEGFilename) - Len(strShortEGFilename))
        End If
        ' The .ege entry comes first, so it is the default choice; All Files still lets other
        ' names be picked.
        dlgSave.Filter = "Elite EG Settings (*.ege)|*.ege|All Files (*.*)|*.*"
        If dlgSave.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            strEGFilename = dlgSave.FileName
            ' InStrRev gives the 1-based position of the last backslash, and the text after it is
            ' the bare name, e.g. C:\Data\run.ege has it at 8, so Right takes 15 - 8 = 7
            ' characters, run.ege. With no backslash the previous short name is kept.
            intCmPos = InStrRev(strEGFilename, "\")
            If intCmPos <> 0 Then
                strShortEGFilename = Strings.Right(strEGFilename, (Len(strEGFilename) - intCmPos))
            End If
            Dim strOutStringToFile As String
            ' FileMode.Create replaces any existing file, so the result holds only the current
            ' grid.
            Dim objFSFOutputStream As New System.IO.FileStream(strEGFilename, System.IO.FileMode.Create, System.IO.FileAccess.Write)
            Dim objSFWStreamWriter As New System.IO.StreamWriter(objFSFOutputStream)
            'Write the file version data 
            objSFWStreamWriter.WriteLine("[Sequence]")
            'Write the Headings
            objSFWStreamWriter.WriteLine("Onset" & vbTab & "Offset" & vbTab & "Port")
            ' The loop walks rows, and the row index is the second Item argument. Stopping at
            ' Count - 2 leaves out the last grid row, which is the blank entry row when the grid
            ' lets users add rows.
            For intColIndex = 0 To sprEG.Rows.Count - 2
                strOutStringToFile = ""
                ' Each line is onset, offset and port joined by tabs, the layout LoadEGFile splits
                ' on; an empty cell adds no text but its tab is still written.
                strOutStringToFile = strOutStringToFile & sprEG.Item(0, intColIndex).Value & vbTab
                strOutStringToFile = strOutStringToFile & sprEG.Item(1, intColIndex).Value & vbTab
                strOutStringToFile = strOutStringToFile & sprEG.Item(2, intColIndex).Value
                objSFWStreamWriter.WriteLine("" & strOutStringToFile)
            Next intColIndex
            ' Closing the writer flushes its buffered text before the underlying stream is closed.
            objSFWStreamWriter.Close()
            objFSFOutputStream.Close()

            ' The title and menu captions take the new short name, so the next Save visibly
            ' targets this file.
            Me.Text = "Elite Event Generator (EG) settings - " & strShortEGFilename
            SaveToolStripMenuItem.Text = "&Save " & strShortEGFilename
            SaveAsToolStripMenuItem.Text = "Save " & strShortEGFilename & " As..."
        End If
    End Sub

    ''' <summary>
    ''' Rewrites the current file without a dialog, in the same layout as SaveAsEGFile; with no
    ''' current filename it defers to SaveAsEGFile and returns.
    ''' </summary>
    Private Sub SaveEGFile()
        Dim intCmPos, intColIndex As Integer
        If Len(strEGFilename) < 1 Then
            SaveAsEGFile()
            Exit Sub
        End If
        intCmPos = InStrRev(strEGFilename, "\")
        If intCmPos <> 0 Then
            strShortEGFilename = Strings.Right(strEGFilename, (Len(strEGFilename) - intCmPos))
        End If
        Dim strOutStringToFile As String
        Dim objFSFOutputStream As New System.IO.FileStream(strEGFilename, System.IO.FileMode.Create, System.IO.FileAccess.Write)
        Dim objSFWStreamWriter As New System.IO.StreamWriter(objFSFOutputStream)
        'Write the file version data 
        objSFWStreamWriter.WriteLine("[Sequence]")
        'Write the Headings
        objSFWStreamWriter.WriteLine("Onset" & vbTab & "Offset" & vbTab & "Port")
        For intColIndex = 0 To sprEG.Rows.Count - 2
            strOutStringToFile = ""
            strOutStringToFile = strOutStringToFile & sprEG.Item(0, intColIndex).Value & vbTab
            strOutStringToFile = strOutStringToFile & sprEG.Item(1, intColIndex).Value & vbTab
            strOutStringToFile = strOutStringToFile & sprEG.Item(2, intColIndex).Value
            objSFWStreamWriter.WriteLine("" & strOutStringToFile)
        Next intColIndex
        objSFWStreamWriter.Close()
        objFSFOutputStream.Close()

        ' Unlike SaveAsEGFile, this refreshes only the title; the menu captions keep their text.
        Me.Text = "Elite Event Generator (EG) settings - " & strShortEGFilename
    End Sub

    ''' <summary>
    ''' Lets the user pick a file, makes it current, updates the captions and then hands off to
    ''' LoadEGFile; a cancelled dialog changes nothing. The dialog always starts in Documents,
    ''' whereas SaveAsEGFile reuses the current file's folder.
    ''' </summary>
    Private Sub OpenEGFile()
        OpenFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog.Filter = "Elite EG Settings (*.ege)|*.ege|All Files (*.*)|*.*"

        If OpenFileDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            strEGFilename = OpenFileDialog.FileName
            Dim intCmPos As Integer
            intCmPos = InStrRev(strEGFilename, "\")
            If intCmPos <> 0 Then
                strShortEGFilename = Strings.Right(strEGFilename, (Len(strEGFilename) - intCmPos))
            End If
            Me.Text = "Elite Event Generator (EG) settings - " & strShortEGFilename
            SaveToolStripMenuItem.Text = "&Save " & strShortEGFilename
            SaveAsToolStripMenuItem.Text = "Save " & strShortEGFilename & " As..."
            LoadEGFile()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds sprEG from the lines after the [Sequence] marker in strEGFilename and derives the
    ''' event count and run time from them; the grid is cleared first, so rows from a previous file
    ''' never mix in.
    ''' </summary>
    Private Sub LoadEGFile()

        Dim intRowIndex, intColIndex As Integer
        Dim intColData(20) As Integer
        Dim strPatKeyArray() As String
        Dim objStrRead As System.IO.StreamReader
        Dim strSettingFileData As String = ""
        Dim intTrialCount As Integer

        ' After a load, the sequence generator and memory clear are available, while program,
        ' start and abort stay off.
        cmdAutoSequenceGenerator.Enabled = True
        cmdClearMemory.Enabled = True
        cmdProgramBBTK.Enabled = False
        cmdStart.Enabled = False
        cmdAbort.Enabled = False
        intRowIndex = 0
        'Clear the sprEG spread of the old data
        sprEG.Rows.Clear()
        ' ReadSettingsFile receives the same path before this routine opens its own reader on the
        ' file.
        ReadSettingsFile(strEGFilename)
        objStrRead = New System.IO.StreamReader(strEGFilename)
        Try
        Dim strStoreData As String = objStrRead.ReadLine()
        ' Skips every line up to and including the marker; in a file without it, strStoreData ends
        ' as Nothing and no rows are loaded.
        Do While (strStoreData IsNot Nothing AndAlso strStoreData <> "[Sequence]")
            strStoreData = objStrRead.ReadLine()
        Loop
        ' Reads the heading line written by the save routines, so it is not taken as data.
        strStoreData = objStrRead.ReadLine()
        Do While Not strStoreData Is Nothing
            ' The read sits at the top of the loop, so each pass handles the line just read and
            ' the loop test checks it on the next pass; the final Nothing has length 0 and is
            ' skipped before the loop ends.
            strStoreData = objStrRead.ReadLine()
            ' Every read counts, including short or blank lines and the final end-of-file read.
            intTrialCount = intTrialCount + 1
            ' Lines of 10 characters or fewer are ignored; e.g. 0, 100 and 1 joined by tabs is
            ' only 7 characters and is dropped.
            If Len(strStoreData) > 10 Then
                strPatKeyArray = strStoreData.Split(vbTab)
                For intColIndex = 0 To strPatKeyArray.GetUpperBound(0)
                    ' A row is added once per line, when the third field is reached, so lines with
                    ' fewer than three fields add nothing and fields after the third are ignored.
                    If intColIndex = 2 Then
                        sprEG.Rows.Add(New Object() {strPatKeyArray(0), strPatKeyArray(1), strPatKeyArray(2)})
                        intRowIndex = intRowIndex + 1
                        ' Row headers carry 1-based numbers, e.g. the first row added is labelled
                        ' 1.
                        sprEG.Rows.Item(intRowIndex - 1).HeaderCell.Value = "" & intRowIndex
                    End If
                Next intColIndex
                strSettingFileData = strSettingFileData & strStoreData & vbCrLf
            End If
            ' At 200 reads the load stops with a message, so at most 200 lines after the heading
            ' are examined, and fewer than 200 rows result if any lines were skipped.
            If intTrialCount = 200 Then
                MessageBox.Show("Maximum trial limt reached.", "File Load Status", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Do
            End If
        Loop

        Finally
        ' Being in the Finally block, the close runs even when a read throws.
        objStrRead.Close()
        objStrRead.Dispose()
        End Try
        ' The label shows the number of rows actually added, not the number of lines read.
        lblEventsToGenerate.Text = intRowIndex
        ' The last row's offset is taken as the end of the sequence, in milliseconds, and one
        ' second is added; for example, 59000 gives 60 s. This is done only when at least one row
        ' has been loaded.
        If intRowIndex > 0 Then
            numRunTimeInSecs.Value = (sprEG.Item(1, intRowIndex - 1).Value / 1000) + 1
            txtRunTimeInSecs.Text = numRunTimeInSecs.Value

            ' lngTimeLimitInuS gets the raw offset plus 1000, the same one-second margin as above,
            ' e.g. 59000 gives 60000.
            lngTimeLimitInuS = sprEG.Item(1, intRowIndex - 1).Value + 1000
            ' The seconds text is split with integer division and Mod, e.g. 3725 gives 1 hour, 2
            ' minutes and 5 seconds.
            lblHours.Text = Int(CLng(txtRunTimeInSecs.Text) \ 3600)
            lblMins.Text = Int((CLng(txtRunTimeInSecs.Text) \ 60) Mod 60)
            lblSecs.Text = CDbl(txtRunTimeInSecs.Text) Mod 60
        End If


    End Sub
#End Region

    ''' <summary>
    ''' Menu items and toolbar buttons route to the same routines, so both behave identically.
    ''' </summary>
    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        OpenEGFile()
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        SaveEGFile()
    End Sub

    ''' <summary>
    ''' Returns the form to an empty, untitled state. The grid and filename are cleared, so the next
    ''' Save prompts for a path. The generator panel is hidden, its inputs return to defaults, and
    ''' all readouts and indicator LEDs are reset.
    ''' </summary>
    Private Sub NewOrClose()
        cmdStart.Enabled = False
        cmdDone.Enabled = True
        cmdProgramBBTK.Enabled = False
        cmdAbort.Enabled = False
        cmdClearMemory.Enabled = True
        SaveToolStripMenuItem.Text = "&Save"
        SaveAsToolStripMenuItem.Text = "Save As..."

        grpASG.Visible = False
        sprEG.Rows.Clear()


        Me.Text = "Elite Event Generator (EG) settings"

        strEGFilename = ""
        ' Default generator inputs: 10 events, 300 for the off duration and 100 for the on
        ' duration.
        numNoOfActiveEvents.Value = 10
        numOffEventDuration.Value = 300
        numOnEventDuation.Value = 100

        lblHours.Text = "0"
        lblMins.Text = "0"
        lblSecs.Text = "0"

        lblEventsToGenerate.Text = "0"
        lblCaptureRuntime.Text = "0"
        lblSamplesTaken.Text = "0"
        lblEventsDetected.Text = "0"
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

    ''' <summary>
    ''' Only stores the help video name; nothing in this handler opens it.
    ''' </summary>
    Private Sub VideoHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VideoHelpToolStripMenuItem.Click
        strVideoHelpURL = "help.mp4"
    End Sub

    Private Sub IndexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndexToolStripMenuItem.Click
        ' Builds a file path to the user guide in the Documentation folder beside the executable,
        ' then shows the documentation form.
        strBrowserHelpURL = "file:\\" & Application.StartupPath & "\Documentation\userguide.pdf"
        frmDocumentation.Show()
    End Sub

    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem.Click
        ' Points the documentation form at a web address instead of the local guide.
        strBrowserHelpURL = "http://www.vendor.example"
        frmDocumentation.Show()

    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        ' Module buttons are re-enabled before the form closes.
        EnableModuleButtons()
        Me.Close()
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        NewOrClose()
    End Sub




    Private Sub CopyToClipboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToClipboardToolStripMenuItem.Click
        ' Selects every cell so the copy covers the whole grid, then clears the selection again.
        sprEG.SelectAll()
        Clipboard.SetDataObject(sprEG.GetClipboardContent())
        sprEG.ClearSelection()
    End Sub

    ''' <summary>
    ''' Polls the shared strBuffer on each tick. It first looks for the SDAT; header that gives the
    ''' expected event count. It then looks for the EDAT; marker, which ends polling and passes
    ''' control to tmrDone.
    ''' </summary>
    Private Sub tmrSerialCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSerialCheck.Tick
        ' The header is parsed only while the expected count is still 0, so a nonzero count is
        ' read once; a header that reads as 0 is parsed again on every tick.
        If intNoOfEventsDetected = 0 Then
            intSDATPos = InStr(strBuffer, "SDAT;")
            If intSDATPos <> 0 Then
                intEventsPos = InStr(intSDATPos + 5, strBuffer, ";")
                If intEventsPos <> 0 Then
                    ' The count starts two characters after "SDAT;" (one separator character is
                    ' skipped) and runs up to the next ";". Text that is not numeric parses as 0.
                    strLastARMData = Mid(strBuffer, intSDATPos + 6, intEventsPos - (intSDATPos + 6))
                    ' On failure TryParse leaves intNoOfEventsDetected at 0, which keeps this
                    ' branch active for the next tick.
                    Integer.TryParse(strLastARMData, intNoOfEventsDetected)
                    lblEventsDetected.Text = strLastARMData
                    lblEventsDetected.Invalidate()
                    tooStatus.Text = "Uploading"
                    tooStatus.Invalidate()
                    ' DoEvents lets the label and status text repaint before the tick returns.
                    Application.DoEvents()
                End If
            End If
        End If
        ' Requiring more than 33 received bytes keeps the InStrRev start position at 1 or above;
        ' the backward search for EDAT; starts 33 characters before the received count.
        If intBytesReceived > 33 AndAlso InStrRev(strBuffer, "EDAT;", intBytesReceived - 33) <> 0 Then
            ' Stopping this timer before starting tmrDone means the final parse runs once.
            tmrSerialCheck.Enabled = False
            tmrDone.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Runs once after the end marker. It copies the buffer into rtbReceived, parses the three
    ''' SDAT; totals from it, verifies the upload and restores the idle control state.
    ''' </summary>
    Private Sub tmrDone_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDone.Tick
        ' Disabled first, so the tick cannot fire again while the dialogs and Wait below run.
        tmrDone.Enabled = False
        rtbReceived.Text = ""
        rtbReceived.Text = strBuffer
        intSDATPos = InStr(rtbReceived.Text, "SDAT;")
        If intSDATPos <> 0 Then
            intEventsPos = InStr(intSDATPos + 5, rtbReceived.Text, ";")
            If intEventsPos <> 0 Then
                ' Extracts the field the same way as tmrSerialCheck_Tick, but CLng below raises an
                ' exception on text that is not numeric instead of yielding 0.
                strLastARMData = Mid(rtbReceived.Text, intSDATPos + 6, intEventsPos - (intSDATPos + 6))
                lblEventsDetected.Text = strLastARMData
                lblEventsDetected.Invalidate()
                lngLastEventsDetected = CLng(strLastARMData)
                ' Each later field starts two characters after the previous semicolon, skipping
                ' one separator character, and ends at the next semicolon.
                intCharPos = InStr(intEventsPos + 2, rtbReceived.Text, ";")
                If intCharPos <> 0 Then
                    strLastARMData = Mid(rtbReceived.Text, intEventsPos + 2, intCharPos - (intEventsPos + 2))
                    dblRuntime = CDbl(strLastARMData)
                    ' The raw runtime is divided by 1000 twice, e.g. 2500000 is shown as 2.500.
                    dblRuntime = dblRuntime / 1000 / 1000
                    lblCaptureRuntime.Text = Format(dblRuntime, "0.000")
                    lblCaptureRuntime.Invalidate()
                    lngLastCaptureRuntime = dblRuntime
                End If
                ' Moves the cursor to the semicolon that ended the runtime, so the samples-taken
                ' field is read from there.
                intEventsPos = intCharPos
                intCharPos = InStr(intEventsPos + 2, rtbReceived.Text, ";")
                If intCharPos <> 0 Then
                    strLastARMData = Mid(rtbReceived.Text, intEventsPos + 2, intCharPos - (intEventsPos + 2))
                    dblTotalSamplesTaken = CDbl(strLastARMData)
                    lblSamplesTaken.Text = dblTotalSamplesTaken
                    lblSamplesTaken.Invalidate()
                    lngLastSamplesTaken = dblTotalSamplesTaken
                    ' The soak rate is events detected as a percentage of samples taken, e.g. 50
                    ' events over 2000 samples gives 2.500%.
                    dblLastSoakRate = (lngLastEventsDetected / lngLastSamplesTaken) * 100
                    lblSoakRate.Text = Format(dblLastSoakRate, "0.000") & "%"
                End If
            End If
        End If

        rtbReceived.Invalidate()
        ' Verification runs after the totals are displayed, so its dialogs appear over the
        ' filled-in readouts.
        VerifyUploadedData()
        Wait(1000)
        ' After an upload, Done, Clear Memory and the sequence generator are usable; start,
        ' program, generate and abort are off, and the menus, toolbar and grid are unlocked.
        cmdDone.Enabled = True
        booDoneEnabled = True
        cmdClearMemory.Enabled = True
        cmdStart.Enabled = False
        cmdDone.Enabled = True
        cmdProgramBBTK.Enabled = False
        cmdGenerate.Enabled = False
        cmdAbort.Enabled = False
        cmdAutoSequenceGenerator.Enabled = True
        MenuStrip.Enabled = True
        ToolStrip.Enabled = True
        sprEG.Enabled = True
        Me.Cursor = Cursors.Default
        rtfInstructions.Cursor = Cursors.Default
        sprEG.Cursor = Cursors.Default
        prgRunTime.Value = 0
        tooStatus.Text = "Ready"
        tooStatus.Invalidate()
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Checks the received text in three ways. Any ? in strBuffer raises a memory parity message,
    ''' and the number of data lines is compared with the count from the SDAT; header. Each data
    ''' line must also be 33 characters long; faulty lines are collected into strMessage and shown
    ''' through frmMessage.
    ''' </summary>
    Public Sub VerifyUploadedData()
        Dim strSeparator() As String
        Dim intLineCount As Integer
        Dim strLineContents As String
        Dim strNewLine As String = vbLf
        Dim errString As String

        ' Splits on line feeds only and drops empty entries, so blank lines count toward no total.
        strSeparator = strBuffer.Split(strNewLine.ToCharArray, StringSplitOptions.RemoveEmptyEntries)
        strMessageTitle = ""
        strMessage = ""
        ' A ? anywhere in the buffer counts, including inside the header lines.
        intEDATPos = InStr(strBuffer, "?")
        If intEDATPos <> 0 Then
            MessageBox.Show("A memory parity error has been detected. Please format the JALROTEC memory and peform a memory diagnostic (Tools menu).", "JALROTEC Memory Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        'Check the predicted number of trials against the actual uploaded
        If intNoOfEventsDetected <> strSeparator.Length - 7 Then
            MessageBox.Show("A data count error has been detected. You should run the Serial COM Check to confirm the data transfer stability from the JALROTEC to your computer (Tools menu)." & vbCrLf & vbCrLf & "Expected: " & intNoOfEventsDetected & " uploaded: " & strSeparator.Length - 7, "JALROTEC Data Upload Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        ' Lines at index 0 to 6 are skipped, matching the seven left out of the count above. From
        ' index 7 on, any non-empty line other than EDAT; that is not exactly 33 characters long
        ' after trimming spaces is reported with its index.
        For intLineCount = 0 To strSeparator.Length - 1
            strLineContents = Trim(strSeparator(intLineCount))
            If (strLineContents.Length < 33 Or strLineContents.Length > 33) AndAlso strLineContents.Length <> 0 Then
                If intLineCount > 6 Then
                    If strLineContents <> "EDAT;" Then
                        errString = "Error at line (" & intLineCount & "): " & strLineContents
                        strMessage = strMessage + errString & vbNewLine
                        ' This method sets the flag but does not clear it, so a True value from
                        ' any earlier point also leads to the dialog below.
                        booUploadErrorFlag = True
                    End If
                End If
            End If
        Next intLineCount
        If booUploadErrorFlag = True Then
            MessageBox.Show("A data transfer parity error has been detected. You should run the Serial COM Check to confirm the data transfer stability from the JALROTEC to your computer (Tools menu).", "JALROTEC Data Upload Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' strMessageTitle and strMessage are both set before frmMessage is shown modally.
            strMessageTitle = "Data Transfer Error Details"
            frmMessage.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Every LED's StateChanged handler, here and below, only calls CheckLEDs, so a change to any
    ''' single indicator re-runs the same check.
    ''' </summary>
    Private Sub Led8_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles Led8.StateChanged
        CheckLEDs()
    End Sub

    Private Sub Led7_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles Led7.StateChanged
        CheckLEDs()
    End Sub

    Private Sub Led6_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles Led6.StateChanged
        CheckLEDs()
    End Sub

    Private Sub Led5_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles Led5.StateChanged
        CheckLEDs()
    End Sub

    Private Sub Led4_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles Led4.StateChanged
        CheckLEDs()
    End Sub

    Private Sub Led3_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles Led3.StateChanged
        CheckLEDs()
    End Sub

    Private Sub Led2_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles Led2.StateChanged
        CheckLEDs()
    End Sub

    Private Sub Led1_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles Led1.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe8_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe8.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe7_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe7.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe6_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe6.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe5_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe5.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe4_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe4.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe3_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe3.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe2_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe2.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe1_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe1.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe8Off_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe8Off.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe7Off_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe7Off.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe6Off_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe6Off.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe5Off_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe5Off.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe4Off_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe4Off.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe3Off_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe3Off.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe2Off_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe2Off.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLe1Off_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLe1Off.StateChanged
        CheckLEDs()
    End Sub

    Private Sub NewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripButton.Click
        NewOrClose()
    End Sub

    Private Sub OpenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click
        OpenEGFile()
    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        SaveEGFile()
    End Sub

    Private Sub ASGToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ASGToolStripButton.Click
        ' Generate is enabled only while programming or Done is currently available.
        If cmdProgramBBTK.Enabled = True Or cmdDone.Enabled = True Then
            cmdGenerate.Enabled = True
        Else
            cmdGenerate.Enabled = False
        End If
        ' Shows the generator panel and hides four of the main action buttons.
        grpASG.Visible = True
        cmdAutoSequenceGenerator.Visible = False
        cmdClearMemory.Visible = False
        cmdProgramBBTK.Visible = False
        cmdStart.Visible = False
    End Sub

    Private Sub HelpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripButton.Click
        ' Only stores the help video name, as the Video Help menu item does.
        strVideoHelpURL = "help.mp4"
    End Sub

    ''' <summary>
    ''' Delegate type for a method that takes one string and returns nothing.
    ''' </summary>
    Public Delegate Sub SetTextCallback(ByVal [text] As String)

End Class
