Imports System.IO

Partial Public Class frmRKACalibration
    Inherits System.Windows.Forms.Form

#Region " Private declarations "

#End Region

#Region " ORIGINAL Subs and functions "

    ''' <summary>
    ''' Parses the received timing data, runs the analysis and scope plot, then fills sprAnalysis
    ''' with per-trial timings and their means and SDs. On the first run only, it also sets the
    ''' suggested corrected RT and duration labels.
    ''' </summary>
    Private Sub CalculateRKALatency_ORIGINAL()

        'Declare variables
        Dim intSourceColumn As Integer, intDestinationColumn As Integer
        Dim sngData As Double
        Dim i As Integer, s As Integer
        Dim strData As String
        Dim intPosition As Integer, intNewStringLength As Integer
        Dim intLineCount As Integer, intStartPosition As Integer
        Dim sngRKALatency As Double, sngRKALatencyTotal As Double, sngRKALatencyMean As Double, sngRKALatencySSQ As Double, sngRKALatencyVar As Double, sngRKALatencySD As Double
        Dim sngRKADurationError As Double, sngRKADurationErrorTotal As Double, sngRKADurationErrorMean As Double, sngRKADurationErrorSSQ As Double, sngRKADurationErrorVar As Double, sngRKADurationErrorSD As Double
        Dim sngRKADuration As Double, sngRKADurationTotal As Double, sngRKADurationMean As Double, sngRKADurationSSQ As Double, sngRKADurationVar As Double, sngRKADurationSD As Double
        Dim sngJALROTECLatency As Double
        Dim sngRKAOffsetRT As Double
        Dim dblPercentDurationError As Double, dblPercentDurationErrorTotal As Double, dblPercentDurationErrorMean As Double

        Dim intTotalNoOfRows As Integer
        Dim sngKeyPressError As Double
        Dim intTotalNoOfKeyPressLines As Integer
        Dim intNoOfKeyPresses As Integer

        'Do we have fresh raw data?
        If rtbReceived.Text <> "" Then

            'Load the raw data into the RKA's a string
            strBuffer = rtbReceived.Text
            'Remove command and key press line headers and end of all data characters
            strBuffer = strBuffer.Replace("HELO;", "")
            strBuffer = strBuffer.Replace("SDAT;", "")
            strBuffer = strBuffer.Replace("EDAT;", "")
            strBuffer = strBuffer.Replace(";", "")
            'Remove leading and trailing spaces and carriage returns and line feeds
            strBuffer = Trim(strBuffer)
            'Remove the first (RKA checksum) digit
            strBuffer = Microsoft.VisualBasic.Right$(strBuffer, Len(strBuffer) - 2)
            'Remove the final CR at the end of the final line
            strBuffer = Microsoft.VisualBasic.Left$(strBuffer, Len(strBuffer) - 1)

            intPosition = InStr(strBuffer, vbLf)
            ' The first line holds the line count. The Mid length includes the line feed itself.
            intLineCount = CInt(Mid(strBuffer, 1, intPosition))

            ' The search starts on the line feed already found, so intPosition comes back
            ' unchanged.
            intPosition = InStr(intPosition, strBuffer, vbLf)
            intStartPosition = InStr(intPosition + 1, strBuffer, vbLf)

            ' Keeps everything after the second line feed, so the first two header lines are
            ' dropped.
            strBuffer = Mid$(strBuffer, intStartPosition + 1, Len(strBuffer))

            ' The third header line is the first line of the shortened buffer.
            intNewStringLength = InStr(strBuffer, vbLf)
            strBuffer = Mid$(strBuffer, intNewStringLength + 1, Len(strBuffer))

            'Reformat the line endings
            strBuffer = strBuffer.Replace(vbLf, vbCrLf)     'Replace the line feeds with carriage return line feeds

            frmRawData.txtRawData.Text = strBuffer          'strBuffer holds the received raw spike array data
            ' Reset before Load_Raw_Data_From_Text, which fills the analysis grid that everything
            ' below reads.
            intTotalNoOfAnalysisLines = 0
            frmRawData.Load_Raw_Data_From_Text()

            ' Analyze and OptoCorrection must run before sprLineByLine is read, because the loops
            ' below take their values from it.
            frmAnalysis.Analyze()
            frmAnalysis.OptoCorrection()

            frmScopeNEW.ScopePlot()

            'Fix the size of the analysis spreadsheet
            'Long term protocols lead to other RT variable names and index numbers
            If Opto1ToolStripMenuItem.Checked Or Opto2ToolStripMenuItem.Checked Or Opto3ToolStripMenuItem.Checked Or Opto4ToolStripMenuItem.Checked Then
                ' The loops below run from 0 to intTotalNoOfRows inclusive, so they read
                ' intTotalNoOfRows + 1 source rows.
                intTotalNoOfRows = frmAnalysis.sprLineByLine.RowCount - 3           'Remove trailing "Mean, SD, etc." lines
            Else
                'The final two rows in the dgv are blank (below CS channel data) and nothing now appears in them
                intTotalNoOfRows = frmAnalysis.sprLineByLine.RowCount - 2           'Remove trailing "Mean, SD, etc." lines
            End If


            'What have we got?
            If frmAnalysis.sprLineByLine.RowCount > 2 Then

                'Make space for n rows in the subsidiary spreadsheet (+3 = Mean, SD, Blank lines), date and tiny amount of text
                'Fill the output spread with blanks
                sprAnalysis.Rows.Add("", "", "", "", "", "", "", "", "")
                sprAnalysis.Rows.Add("", "", "", "", "", "", "", "", "")
                sprAnalysis.Rows.Add("", "", "", "", "", "", "", "", "")

                'Copy key onsets from the Analysis spreadsheet
                intTotalNoOfKeyPressLines = 0
                intSourceColumn = intTriggerOnsetCol
                intDestinationColumn = 0
                For s = 0 To intTotalNoOfRows
                    i = s
                    strData = frmAnalysis.sprLineByLine.Item(intSourceColumn, i).Value
                    If strData <> "" Then
                        ' This count, not the loop length, is the divisor for every mean and SD
                        ' below.
                        intTotalNoOfKeyPressLines = intTotalNoOfKeyPressLines + 1
                        sngData = frmAnalysis.sprLineByLine.Item(intSourceColumn, i).Value
                        ' A row is added only when the trigger onset cell is non-empty. The later
                        ' columns are written at row i + 3, so they line up with this one only
                        ' when every source row has a trigger onset.
                        sprAnalysis.Rows.Add(FormatNumber(sngData, 2), "", "", "", "", "", "", "", "")
                    Else
                        sprAnalysis.Rows.Add()
                    End If
                Next s

                'Copy output channel onsets
                intSourceColumn = intOutputOnsetCol
                intDestinationColumn = 1
                For s = 0 To intTotalNoOfRows
                    i = s
                    sngData = frmAnalysis.sprLineByLine.Item(intSourceColumn, i).Value
                    ' This writes into rows already created by the trigger onset loop; it does not
                    ' add rows.
                    sprAnalysis.Item(intDestinationColumn, i + 3).Value = FormatNumber(sngData, 2)
                Next s

                'Calculate the RKA latencies from trigger to output onset
                intDestinationColumn = 2
                For s = 0 To intTotalNoOfRows
                    i = s
                    sngJALROTECLatency = sprAnalysis.Item(1, i + 3).Value
                    sngRKAOffsetRT = sprAnalysis.Item(0, i + 3).Value
                    ' Output onset minus trigger onset. For example, 105.30 - 100.00 gives a
                    ' latency of 5.30.
                    sngRKALatency = (CDbl(sngJALROTECLatency) - CDbl(sngRKAOffsetRT))
                    sprAnalysis.Item(2, i + 3).Value = FormatNumber(sngRKALatency, 2)
                Next s

                'Copy key press offs
                intSourceColumn = intOutputOnsetCol + 2
                intDestinationColumn = 3
                For s = 0 To intTotalNoOfRows
                    i = s
                    sngData = frmAnalysis.sprLineByLine.Item(intSourceColumn, i).Value
                    sprAnalysis.Item(intDestinationColumn, i + 3).Value = FormatNumber(sngData, 2)
                Next s

                'Copy actual RKA RTs
                intSourceColumn = 27
                intDestinationColumn = 4
                For s = 0 To intTotalNoOfRows
                    i = s
                    sngData = frmAnalysis.sprLineByLine.Item(intSourceColumn, i).Value
                    sprAnalysis.Item(intDestinationColumn, i + 3).Value = FormatNumber(sngData, 2)
                Next s

                'Copy actual RKA keypress onsets
                intSourceColumn = 28
                intDestinationColumn = 5
                For s = 0 To intTotalNoOfRows
                    i = s
                    sngData = frmAnalysis.sprLineByLine.Item(intSourceColumn, i).Value
                    sprAnalysis.Item(intDestinationColumn, i + 3).Value = FormatNumber(sngData, 2)
                Next s

                'Copy actual RKA key press durations
                intSourceColumn = 29
                ' Column 6 is skipped here; it is filled by the duration error loop below.
                intDestinationColumn = 7
                For s = 0 To intTotalNoOfRows
                    i = s
                    sngData = frmAnalysis.sprLineByLine.Item(intSourceColumn, i).Value
                    sprAnalysis.Item(intDestinationColumn, i + 3).Value = FormatNumber(sngData, 2)
                Next s

                'Calculate RKA key press duration errors
                For s = 0 To intTotalNoOfRows
                    i = s
                    sngData = sprAnalysis.Item(4, i + 3).Value                      'Load actual RKA RT from column 4
                    sngKeyPressError = sprAnalysis.Item(0, i + 3).Value             'Load predetermined RKA Offset RT from column 0
                    ' Column 6 holds column 4 minus column 0. For example, an actual RT of 212.40
                    ' with a trigger onset of 200.00 gives 12.40.
                    sngRKADurationError = (CDbl(sngData) - CDbl(sngKeyPressError))   'Calculate the duration error
                    sprAnalysis.Item(6, i + 3).Value = FormatNumber(sngRKADurationError, 2)
                Next s

                'Output column headers for the RKA latencies
                sprAnalysis.Item(1, 0).Value = "Mean"
                sprAnalysis.Item(1, 1).Value = "SD"

                sprAnalysis.Item(5, 0).Value = "Mean"
                sprAnalysis.Item(5, 1).Value = "SD"

                'Output row report numbering
                For s = 0 To intTotalNoOfRows
                    i = s
                    ' Trial numbers in the row headers are 1-based.
                    sprAnalysis.Rows(i + 3).HeaderCell.Value = "" & (i + 1)
                Next s
                'Calculate mean RKA latency
                sngRKALatency = 0
                sngRKALatencyTotal = 0
                intNoOfKeyPresses = CInt(numTrials.Value)
                For s = 0 To intTotalNoOfRows
                    i = s
                    ' The sums use the cell values, which were already formatted to two decimals,
                    ' so each mean is built from rounded figures.
                    sngRKALatencyTotal = sngRKALatencyTotal + sprAnalysis.Item(2, i + 3).Value
                Next s
                sngRKALatencyMean = sngRKALatencyTotal / intTotalNoOfKeyPressLines
                sprAnalysis.Item(2, 0).Value = FormatNumber(sngRKALatencyMean, 2)

                'Calculate SD on mean RKA latency
                sngRKALatencyVar = 0
                sngRKALatencySSQ = 0
                sngRKALatencySD = 0

                intNoOfKeyPresses = CInt(numTrials.Value)
                For s = 0 To intTotalNoOfRows
                    i = s
                    sngRKALatencySSQ = sngRKALatencySSQ + ((sprAnalysis.Item(2, i + 3).Value - sngRKALatencyMean) * (sprAnalysis.Item(2, i + 3).Value - sngRKALatencyMean))
                Next s
                ' Sample variance uses n - 1. With one key press line this divides by zero, which
                ' for Double yields Infinity or NaN rather than an exception. With zero lines the
                ' mean itself is NaN.
                sngRKALatencyVar = sngRKALatencySSQ / ((intTotalNoOfKeyPressLines) - 1)
                sngRKALatencySD = Math.Sqrt(sngRKALatencyVar)
                sprAnalysis.Item(2, 1).Value = FormatNumber(sngRKALatencySD, 2)

                'Calculate mean RKA key press duration error
                sngRKADurationError = 0
                sngRKADurationErrorTotal = 0
                intNoOfKeyPresses = CInt(numTrials.Value)
                For s = 0 To intTotalNoOfRows
                    i = s
                    sngRKADurationErrorTotal = sngRKADurationErrorTotal + sprAnalysis.Item(3, i + 3).Value
                Next s

                sngRKADurationErrorMean = sngRKADurationErrorTotal / intTotalNoOfKeyPressLines
                sprAnalysis.Item(3, 0).Value = FormatNumber(sngRKADurationErrorMean, 2)

                'Calculate SD on mean RKA key press duration rror
                sngRKADurationErrorVar = 0
                sngRKADurationErrorSSQ = 0
                sngRKADurationErrorSD = 0

                intNoOfKeyPresses = CInt(numTrials.Value)
                For s = 0 To intTotalNoOfRows
                    i = s
                    sngRKADurationErrorSSQ = sngRKADurationErrorSSQ + ((sprAnalysis.Item(3, i + 3).Value - sngRKADurationErrorMean) * (sprAnalysis.Item(3, i + 3).Value - sngRKADurationErrorMean))
                Next s

                sngRKADurationErrorVar = sngRKADurationErrorSSQ / (intTotalNoOfKeyPressLines - 1)
                sngRKADurationErrorSD = Math.Sqrt(sngRKADurationErrorVar)
                sprAnalysis.Item(3, 1).Value = FormatNumber(sngRKADurationErrorSD, 2)

                'Calculate mean % RKA key press duration error
                dblPercentDurationError = 0
                dblPercentDurationErrorTotal = 0
                intNoOfKeyPresses = CInt(numTrials.Value)
                For s = 0 To intTotalNoOfRows
                    i = s
                    dblPercentDurationErrorTotal = dblPercentDurationErrorTotal + sprAnalysis.Item(6, i + 3).Value
                Next s

                dblPercentDurationErrorMean = dblPercentDurationErrorTotal / intTotalNoOfKeyPressLines
                sprAnalysis.Item(6, 0).Value = FormatNumber(dblPercentDurationErrorMean, 2)

                If intSetAsTries = 0 Then
                    ' The mean is rounded to whole mS, then the target is moved by the same amount
                    ' in the opposite direction. For example, target 200 with mean 212.4 rounds to
                    ' 212 and gives 200 - 12 = 188 mS. The " mS" suffix is stripped again by
                    ' cmdTryAgain_Click.
                    lblCorrectedRT.Text = CStr(CDbl(numRT.Value) - ((CDbl(FormatNumber(dblPercentDurationErrorMean, 0))) - CDbl(numRT.Value))) & " mS"
                    ' Signed difference from the target RT. A positive value means the response
                    ' came later than the target.
                    lblRKALatency.Text = FormatNumber(dblPercentDurationErrorMean - (CDbl(numRT.Value)), 2) & " mS"
                End If

                'Calculate SD on key press duration error
                sngRKADurationErrorVar = 0
                sngRKADurationErrorSSQ = 0
                sngRKADurationErrorSD = 0

                intNoOfKeyPresses = CInt(numTrials.Value)
                For s = 0 To intTotalNoOfRows
                    i = s
                    sngRKADurationErrorSSQ = sngRKADurationErrorSSQ + ((sprAnalysis.Item(6, i + 3).Value - dblPercentDurationErrorMean) * (sprAnalysis.Item(6, i + 3).Value - dblPercentDurationErrorMean))
                Next s

                sngRKADurationErrorVar = sngRKADurationErrorSSQ / (intTotalNoOfKeyPressLines - 1)
                sngRKADurationErrorSD = Math.Sqrt(sngRKADurationErrorVar)
                sprAnalysis.Item(6, 1).Value = FormatNumber(sngRKADurationErrorSD, 2)

                'Calculate mean RKA duration
                sngRKADuration = 0
                sngRKADurationTotal = 0
                intNoOfKeyPresses = CInt(numTrials.Value)
                For s = 0 To intTotalNoOfRows
                    i = s
                    sngRKADurationTotal = sngRKADurationTotal + sprAnalysis.Item(7, i + 3).Value
                Next s
                sngRKADurationMean = sngRKADurationTotal / intTotalNoOfKeyPressLines
                sprAnalysis.Item(7, 0).Value = FormatNumber(sngRKADurationMean, 2)

                If intSetAsTries = 0 Then
                    ' Same correction as for the RT. For example, target 100 with mean 96.6 rounds
                    ' to 97 and gives 100 - (97 - 100) = 103 mS.
                    lblCorrectedDuration.Text = CStr(CDbl(numDuration.Value) - ((CDbl(FormatNumber(sngRKADurationMean, 0))) - CDbl(numDuration.Value))) & " mS"
                    lblRKADurationError.Text = FormatNumber(sngRKADurationMean - (CDbl(numDuration.Value)), 2) & " mS"
                End If

                'Calculate SD on mean RKA duration
                sngRKADurationVar = 0
                sngRKADurationSSQ = 0
                sngRKADurationSD = 0
                intNoOfKeyPresses = CInt(numTrials.Value)
                For s = 0 To intTotalNoOfRows
                    i = s
                    sngRKADurationSSQ = sngRKADurationSSQ + ((sprAnalysis.Item(7, i + 3).Value - sngRKADurationMean) * (sprAnalysis.Item(7, i + 3).Value - sngRKADurationMean))
                Next s
                sngRKADurationVar = sngRKADurationSSQ / (intTotalNoOfKeyPressLines - 1)
                sngRKADurationSD = Math.Sqrt(sngRKADurationVar)
                sprAnalysis.Item(7, 1).Value = FormatNumber(sngRKADurationSD, 2)

                ' Try Again is offered only while no correction has been applied.
                If intSetAsTries = 0 Then cmdTryAgain.Enabled = True

            End If

            'Clear the received RKA string ready for more data
            rtbReceived.Text = ""

        End If  'If rtbReceived.Text <> "" Then

    End Sub

#End Region

#Region " Form's menu button handling "


    Private Sub cmdTryAgain_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdTryAgain.Click

        ' Each label is expected to end in the three characters " mS", which are cut off before
        ' Val parses the number. For example, "188 mS" becomes 188. Both values must lie within
        ' the spinner ranges, or nothing is changed.
        If (Val(Mid(CStr(lblCorrectedRT.Text), 1, Len(CStr(lblCorrectedRT.Text)) - 3)) >= CDbl(numRT.Minimum)) And (Val(Mid(CStr(lblCorrectedDuration.Text), 1, Len(CStr(lblCorrectedDuration.Text)) - 3)) >= CDbl(numDuration.Minimum)) _
            And (Val(Mid(CStr(lblCorrectedRT.Text), 1, Len(CStr(lblCorrectedRT.Text)) - 3)) <= CDbl(numRT.Maximum)) And (Val(Mid(CStr(lblCorrectedDuration.Text), 1, Len(CStr(lblCorrectedDuration.Text)) - 3)) <= CDbl(numDuration.Maximum)) Then

            numRT.Value = Mid(CStr(lblCorrectedRT.Text), 1, Len(CStr(lblCorrectedRT.Text)) - 3)
            numDuration.Value = Mid(CStr(lblCorrectedDuration.Text), 1, Len(CStr(lblCorrectedDuration.Text)) - 3)

            ' Once this is non-zero, the analysis no longer overwrites the corrected labels or
            ' re-enables this button.
            intSetAsTries = intSetAsTries + 1
            cmdTryAgain.Enabled = False
        Else
            MessageBox.Show("These RT characteristics are outside the range permitted.", "Corrected RKA RTs and Durations", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub


    Private Sub CloseToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CloseToolStripMenuItem.Click

        tooStatus.Text = "Ready"
        ' Received text is discarded only when one of these buttons is enabled. Otherwise
        ' rtbReceived keeps its text and the close below does not happen.
        If cmdStart.Enabled = True Then rtbReceived.Text = ""
        If cmdProgramJALROTEC.Enabled = True Then rtbReceived.Text = ""


        'Check if string is empty
        If (rtbReceived.Text = "") Then
            ' Module buttons are re-enabled before the form goes away.
            EnableModuleButtons()
            Me.Close()
        End If
    End Sub


    Private Sub CopyToClipboardToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CopyToClipboardToolStripMenuItem.Click

        'Highlight all the cells and copy them to the clipboard for pasting
        sprAnalysis.SelectAll()
        ' SelectAll replaces any selection the user had, and ClearSelection leaves nothing
        ' selected afterwards.
        Clipboard.SetDataObject(sprAnalysis.GetClipboardContent)
        sprAnalysis.ClearSelection()
    End Sub


    Private Sub IndexToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles IndexToolStripMenuItem.Click

        strBrowserHelpURL = "file:\\" + Application.StartupPath + "\Documentation\userguide.pdf"
        frmDocumentation.Show()
    End Sub


    Private Sub SearchToolStripMenuItem_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles SearchToolStripMenuItem.Click

        strBrowserHelpURL = "http://www.vendor.example"
        frmDocumentation.Show()
    End Sub

#End Region

#Region " DSCAR file handling "

    'SAVE RKA FILE
    Private Sub SaveRKAFile()

        Dim intLastSlashPosition As Integer
        Dim outFile As StreamWriter, outFileStream As FileStream

        'No file name yet, so ask for one
        If (Len(strDSCARFilename) < 1) Then
            ' Exit Sub stops the file from being written a second time after Save As has written
            ' it.
            SaveAsRKAFile()
            Exit Sub
        End If


        'Find the last folder separator
        intLastSlashPosition = InStrRev(strDSCARFilename, "\")

        'Extract the filename
        If (intLastSlashPosition <> 0) Then strShortDSCARFilename = Microsoft.VisualBasic.Right$(strDSCARFilename, Len(strDSCARFilename) - intLastSlashPosition)

        'Now save the file
        outFileStream = New FileStream(strDSCARFilename, FileMode.Create, FileAccess.Write)

        ' The file format is four header/value line pairs in fixed order. The FileMode.Create
        ' stream above overwrites any existing file.
        outFile = New StreamWriter(outFileStream)
        outFile.WriteLine("[Target RT]")
        outFile.WriteLine("" & (numRT.Value))
        outFile.WriteLine("[Target Duration]")
        outFile.WriteLine("" & (numDuration.Value))
        outFile.WriteLine("[Opto Trigger ISI]")
        outFile.WriteLine("" & (numISI.Value))
        outFile.WriteLine("[RKA Key Presses]")
        outFile.WriteLine("" & (numTrials.Value))
        outFile.Close()
        outFileStream.Close()

        'Report file name in the caption bar and tab
        Me.Text = "Robotic Key Actuator Calibration - " & strShortDSCARFilename
        ' If the path had no backslash, strShortDSCARFilename still holds its previous value here.
        SaveToolStripMenuItem.Text = "&Save " & strShortDSCARFilename
        SaveAsToolStripMenuItem.Text = "Save " & strShortDSCARFilename & " As..."

    End Sub


    'SAVE AS RKA FILE
    Private Sub SaveAsRKAFile()

        Dim intLastSlashPosition As Integer, sfSaveRKAFile As New SaveFileDialog()

        'Set the initial directory
        'Then reload the last used folder
        If (Len(strDSCARFilename) < 1) Then
            sfSaveRKAFile.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Else
            ' Full path minus the short name leaves the folder with its trailing backslash. For
            ' example, "C:\Data\a.rka" minus "a.rka" gives "C:\Data\". This relies on the short
            ' name matching the current path.
            sfSaveRKAFile.InitialDirectory = Microsoft.VisualBasic.Left$(strDSCARFilename, Len(strDSCARFilename) - Len(strShortDSCARFilename))
        End If

        sfSaveRKAFile.Filter = "RKA Settings (*.rka)|*.rka|All Files (*.*)|*.*"

        'User has pressed save
        If sfSaveRKAFile.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then

            'Get the full file name so catch all drives/folders/filename.
            'Then extract the filename for report purposes.
            strDSCARFilename = sfSaveRKAFile.FileName
            intLastSlashPosition = InStrRev(strDSCARFilename, "\")

            'Extract the filename
            If (intLastSlashPosition <> 0) Then strShortDSCARFilename = Microsoft.VisualBasic.Right$(strDSCARFilename, Len(strDSCARFilename) - intLastSlashPosition)

            'Now save the file
            Dim outFile As StreamWriter, outFileStream As New FileStream(strDSCARFilename, FileMode.Create, FileAccess.Write)
            ' This writes the same format as SaveRKAFile, so the two must be changed together.
            outFile = New StreamWriter(outFileStream)
            outFile.WriteLine("[Target RT]")
            outFile.WriteLine("" & (numRT.Value))
            outFile.WriteLine("[Target Duration]")
            outFile.WriteLine("" & (numDuration.Value))
            outFile.WriteLine("[Opto Trigger ISI]")
            outFile.WriteLine("" & (numISI.Value))
            outFile.WriteLine("[RKA Key Presses]")
            outFile.WriteLine("" & (numTrials.Value))
            outFile.Close()
            outFileStream.Close()

            'Report file name in the caption bar and tab
            Me.Text = "Robotic Key Actuator Calibration - " & strShortDSCARFilename
            SaveToolStripMenuItem.Text = "&Save " & strShortDSCARFilename
            SaveAsToolStripMenuItem.Text = "Save " & strShortDSCARFilename & " As..."
        End If

    End Sub


    'OPEN RKA FILE
    Private Sub OpenRKAFile()

        'Load the exisiting settings file for this RKA Calibration
        OpenFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog.Filter = "RKA Settings (*.rka)|*.rka|All Files (*.*)|*.*"

        ' Cancelling leaves the current filename, captions and settings untouched.
        If OpenFileDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then

            'Get the full file name so catch all drives/folders/filename.
            'Then extract the filename for report purposes.
            strDSCARFilename = OpenFileDialog.FileName
            Dim intLastSlashPosition As Integer = InStrRev(strDSCARFilename, "\")

            'Extract the filename
            If (intLastSlashPosition <> 0) Then strShortDSCARFilename = Microsoft.VisualBasic.Right$(strDSCARFilename, Len(strDSCARFilename) - intLastSlashPosition)

            'Report file name in the caption bar and tab
            Me.Text = "Robotic Key Actuator Calibration - " & strShortDSCARFilename
            ' The filename and captions are updated before LoadRKAFile runs, so they show the new
            ' file whatever the load does.
            SaveToolStripMenuItem.Text = "&Save " & strShortDSCARFilename
            SaveAsToolStripMenuItem.Text = "Save " & strShortDSCARFilename & " As..."

            'Load the RKA settings
            LoadRKAFile()
        End If

    End Sub

#End Region

End Class
