' Lets the user build a table of trigger and response events in sprDSCAR, keep it in a
' tab-separated .dscar text file, and drive a device over comPort with four-letter commands.
' CheckLEDs encodes the LED indicators as bit strings in the port text boxes, and
' cmdGenerate_Click copies those strings into grid rows. SaveAsDSCARFile writes the time limits
' and the grid in the section layout that LoadDSCARFile reads back. Device commands share
' strBuffer, intCommandConfTimer, intRunTime and intCommandCount, and tmrCommandConf polls
' strBuffer for the reply code. The expected order is: load or generate a sequence, clear memory
' (which disables Program), wait for the DONE reply, and only then program the device.
Imports System.IO

Partial Public Class frmDSCAR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the grid from scratch with numNoOfActiveEvents identical rows, each taken from the
    ''' current port text boxes and the RT and RT duration spinners. If the count is zero, the grid
    ''' is left empty and the text boxes are not touched.
    ''' </summary>
    Private Sub cmdGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGenerate.Click
        Dim lngTimer As Long
        Dim intCouner As Integer
        Dim intLineCount As Integer

        sprDSCAR.Rows.Clear()
        For intCouner = 1 To numNoOfActiveEvents.Value
            lngTimer = lngTimer + (numRT.Value * 1000)
            ' An all-zero 12-character pattern, which CheckLEDs produces when every LED in a bank
            ' is off, is rewritten in the text box itself. On the first pass both the box and the
            ' row therefore show the all-nine string, and later passes find it already replaced.
            If (txtInPortValueA.Text) = "000000000000" Then
                txtInPortValueA.Text = "999999999999"
            End If
            If (txtInPortValueB.Text) = "000000000000" Then
                txtInPortValueB.Text = "999999999999"
            End If
            If (txtInPortValueC.Text) = "000000000000" Then
                txtInPortValueC.Text = "999999999999"
            End If
            sprDSCAR.Rows.Add(txtInPortValueA.Text, txtInPortValueB.Text, txtInPortValueC.Text, numRT.Value, txtOutPortValue.Text, numRTDuration.Value)
            intLineCount += 1
            ' intLineCount is incremented before use, so the row index is one less than the header
            ' number. For example, the third row added (index 2) is labelled "3".
            sprDSCAR.Rows.Item(intLineCount - 1).HeaderCell.Value = "" & CStr(intLineCount)
        Next intCouner
        ' Shows the same four buttons that cmdCancel_Click restores and unlocks the time-limit and
        ' option controls, so that the generated sequence can be run or saved.
        cmdAutoResponseGenerator.Visible = True
        cmdClearMemory.Visible = True
        cmdProgramJALROTEC.Visible = True
        cmdStart.Visible = True
        chkIndividualLine.Enabled = True
        numMins.Enabled = True
        numSecs.Enabled = True
        chkLimitOnTrials.Enabled = True
        ' Program is enabled only when Clear Memory is already disabled and its confirmation
        ' polling has stopped, i.e. after the device reported DONE.
        If cmdClearMemory.Enabled = False AndAlso tmrCommandConf.Enabled = False Then
            cmdProgramJALROTEC.Enabled = True
        End If
        ' Hides the generator group so the grid and the buttons shown above are usable again.
        grpASG.Visible = False
    End Sub

    ''' <summary>
    ''' Runs only while connected. It sends SPIE, the same command cmdClearMemory_Click sends, and
    ''' starts tmrCommandConf the same way, so its DONE, FERR and timeout handling also applies
    ''' here. It then sends TEST and RUCR and starts the run timer.
    ''' </summary>
    Private Sub cmdDebug_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDebug.Click
        If booCOMPortOrJALROTECConnected = True Then
            intRunTime = 0
            intCommandCount = 5
            strLastARMData = ""
            strBuffer = ""
            rtbReceived.Text = ""
            ' Resetting the counter before enabling the timer gives the reply the full count of
            ' ticks before tmrCommandConf_Tick times out.
            intCommandConfTimer = 0
            tmrCommandConf.Enabled = True
            comPort.Write("SPIE" & vbLf)
            ' Wait is called between the writes, so each command goes out after a pause rather
            ' than back to back.
            Wait(1000)
            comPort.Write("TEST" & vbLf)

            Wait(100)
            intRunTime = 0
            rtbReceived.Text = ""
            intCommandCount = 0
            ' Locks out Start, Done, Program and Generate while the run is in progress, leaving
            ' Abort as the only action enabled.
            cmdStart.Enabled = False
            cmdDone.Enabled = False
            cmdProgramJALROTEC.Enabled = False
            cmdGenerate.Enabled = False
            cmdAbort.Enabled = True
            prgRunTime.Maximum = 5
            ' 5,000,000 read as microseconds equals the five steps set as the progress maximum on
            ' the previous line.
            lngTimeLimitInuS = 5000000

            tmrRunTime.Enabled = True
            tooStatus.Text = "Generating"
            comPort.Write("RUCR" & vbLf)
            rtbReceived.Text = rtbReceived.Text & "RUCR" & vbCrLf
            Me.Cursor = Cursors.WaitCursor

            rtbReceived.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Every output LED handler calls CheckLEDs. Any single toggle therefore re-encodes all four
    ''' pattern boxes, not only the one that changed.
    ''' </summary>
    Private Sub ledTTL2_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTL2.StateChanged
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
    ''' <summary>
    ''' Encodes the LED states as strings of '0' and '1', one character per LED, with the leftmost
    ''' character coming first in the checks below. Each input bank A, B and C gives 12 characters
    ''' in the order KeyPad4..1, Opto4..1, TTLIn2..1, Mic2..1. For example, only ledMic1A lit gives
    ''' "000000000001", and only ledKeyPad4A lit gives "100000000000".
    ''' </summary>
    Public Sub CheckLEDs()
        Dim strOutTrigger As String
        Dim strInTriggerA As String
        Dim strInTriggerB As String
        Dim strInTriggerC As String

        ' The strings start empty and each check appends exactly one character, so each input
        ' pattern is always 12 characters long.
        strInTriggerA = ""
        strInTriggerB = ""
        strInTriggerC = ""
        strOutTrigger = ""

        If ledKeyPad4A.Value = True Then
            strInTriggerA = strInTriggerA & "1"
        Else
            strInTriggerA = strInTriggerA & "0"
        End If

        If ledKeyPad3A.Value = True Then
            strInTriggerA = strInTriggerA & "1"
        Else
            strInTriggerA = strInTriggerA & "0"
        End If

        If ledKeyPad2A.Value = True Then
            strInTriggerA = strInTriggerA & "1"
        Else
            strInTriggerA = strInTriggerA & "0"
        End If

        If ledKeyPad1A.Value = True Then
            strInTriggerA = strInTriggerA & "1"
        Else
            strInTriggerA = strInTriggerA & "0"
        End If

        If ledOpto4A.Value = True Then
            strInTriggerA = strInTriggerA & "1"
        Else
            strInTriggerA = strInTriggerA & "0"
        End If

        If ledOpto3A.Value = True Then
            strInTriggerA = strInTriggerA & "1"
        Else
            strInTriggerA = strInTriggerA & "0"
        End If

        If ledOpto2A.Value = True Then
            strInTriggerA = strInTriggerA & "1"
        Else
            strInTriggerA = strInTriggerA & "0"
        End If

        If ledOpto1A.Value = True Then
            strInTriggerA = strInTriggerA & "1"
        Else
            strInTriggerA = strInTriggerA & "0"
        End If

        If ledTTLIn2A.Value = True Then
            strInTriggerA = strInTriggerA & "1"
        Else
            strInTriggerA = strInTriggerA & "0"
        End If

        If ledTTLIn1A.Value = True Then
            strInTriggerA = strInTriggerA & "1"
        Else
            strInTriggerA = strInTriggerA & "0"
        End If

        If ledMic2A.Value = True Then
            strInTriggerA = strInTriggerA & "1"
        Else
            strInTriggerA = strInTriggerA & "0"
        End If

        If ledMic1A.Value = True Then
            strInTriggerA = strInTriggerA & "1"
        Else
            strInTriggerA = strInTriggerA & "0"
        End If


        ' Bank B uses the same LED order as bank A, so character positions mean the same thing in
        ' all three input boxes.
        If ledKeyPad4B.Value = True Then
            strInTriggerB = strInTriggerB & "1"
        Else
            strInTriggerB = strInTriggerB & "0"
        End If
        If ledKeyPad3B.Value = True Then
            strInTriggerB = strInTriggerB & "1"
        Else
            strInTriggerB = strInTriggerB & "0"
        End If
        If ledKeyPad2B.Value = True Then
            strInTriggerB = strInTriggerB & "1"
        Else
            strInTriggerB = strInTriggerB & "0"
        End If
        If ledKeyPad1B.Value = True Then
            strInTriggerB = strInTriggerB & "1"
        Else
            strInTriggerB = strInTriggerB & "0"
        End If
        If ledOpto4B.Value = True Then
            strInTriggerB = strInTriggerB & "1"
        Else
            strInTriggerB = strInTriggerB & "0"
        End If
        If ledOpto3B.Value = True Then
            strInTriggerB = strInTriggerB & "1"
        Else
            strInTriggerB = strInTriggerB & "0"
        End If
        If ledOpto2B.Value = True Then
            strInTriggerB = strInTriggerB & "1"
        Else
            strInTriggerB = strInTriggerB & "0"
        End If
        If ledOpto1B.Value = True Then
            strInTriggerB = strInTriggerB & "1"
        Else
            strInTriggerB = strInTriggerB & "0"
        End If
        If ledTTLIn2B.Value = True Then
            strInTriggerB = strInTriggerB & "1"
        Else
            strInTriggerB = strInTriggerB & "0"
        End If
        If ledTTLIn1B.Value = True Then
            strInTriggerB = strInTriggerB & "1"
        Else
            strInTriggerB = strInTriggerB & "0"
        End If
        If ledMic2B.Value = True Then
            strInTriggerB = strInTriggerB & "1"
        Else
            strInTriggerB = strInTriggerB & "0"
        End If
        If ledMic1B.Value = True Then
            strInTriggerB = strInTriggerB & "1"
        Else
            strInTriggerB = strInTriggerB & "0"
        End If

        If ledKeyPad4C.Value = True Then
            strInTriggerC = strInTriggerC & "1"
        Else
            strInTriggerC = strInTriggerC & "0"
        End If

        If ledKeyPad3C.Value = True Then
            strInTriggerC = strInTriggerC & "1"
        Else
            strInTriggerC = strInTriggerC & "0"
        End If

        If ledKeyPad2C.Value = True Then
            strInTriggerC = strInTriggerC & "1"
        Else
            strInTriggerC = strInTriggerC & "0"
        End If

        If ledKeyPad1C.Value = True Then
            strInTriggerC = strInTriggerC & "1"
        Else
            strInTriggerC = strInTriggerC & "0"
        End If

        If ledOpto4C.Value = True Then
            strInTriggerC = strInTriggerC & "1"
        Else
            strInTriggerC = strInTriggerC & "0"
        End If

        If ledOpto3C.Value = True Then
            strInTriggerC = strInTriggerC & "1"
        Else
            strInTriggerC = strInTriggerC & "0"
        End If

        If ledOpto2C.Value = True Then
            strInTriggerC = strInTriggerC & "1"
        Else
            strInTriggerC = strInTriggerC & "0"
        End If

        If ledOpto1C.Value = True Then
            strInTriggerC = strInTriggerC & "1"
        Else
            strInTriggerC = strInTriggerC & "0"
        End If

        If ledTTLIn2C.Value = True Then
            strInTriggerC = strInTriggerC & "1"
        Else
            strInTriggerC = strInTriggerC & "0"
        End If

        If ledTTLIn1C.Value = True Then
            strInTriggerC = strInTriggerC & "1"
        Else
            strInTriggerC = strInTriggerC & "0"
        End If

        If ledMic2C.Value = True Then
            strInTriggerC = strInTriggerC & "1"
        Else
            strInTriggerC = strInTriggerC & "0"
        End If

        If ledMic1C.Value = True Then
            strInTriggerC = strInTriggerC & "1"
        Else
            strInTriggerC = strInTriggerC & "0"
        End If

        ' These boxes are the source cmdGenerate_Click reads when it builds grid rows.
        txtInPortValueA.Text = strInTriggerA
        txtInPortValueB.Text = strInTriggerB
        txtInPortValueC.Text = strInTriggerC

        ' The output pattern has 8 characters in the order TTL2, TTL1, Aud2, Aud1, ASC4..ASC1. For
        ' example, only ledASC1 lit gives "00000001", and TTL2 plus ASC1 lit gives "10000001".
        If ledTTL2.Value = True Then
            strOutTrigger = strOutTrigger & "1"
        Else
            strOutTrigger = strOutTrigger & "0"
        End If

        If ledTTL1.Value = True Then
            strOutTrigger = strOutTrigger & "1"
        Else
            strOutTrigger = strOutTrigger & "0"
        End If

        If ledAud2.Value = True Then
            strOutTrigger = strOutTrigger & "1"
        Else
            strOutTrigger = strOutTrigger & "0"
        End If

        If ledAud1.Value = True Then
            strOutTrigger = strOutTrigger & "1"
        Else
            strOutTrigger = strOutTrigger & "0"
        End If
        If ledASC4.Value = True Then
            strOutTrigger = strOutTrigger & "1"
        Else
            strOutTrigger = strOutTrigger & "0"
        End If

        If ledASC3.Value = True Then
            strOutTrigger = strOutTrigger & "1"
        Else
            strOutTrigger = strOutTrigger & "0"
        End If

        If ledASC2.Value = True Then
            strOutTrigger = strOutTrigger & "1"
        Else
            strOutTrigger = strOutTrigger & "0"
        End If

        If ledASC1.Value = True Then
            strOutTrigger = strOutTrigger & "1"
        Else
            strOutTrigger = strOutTrigger & "0"
        End If

        txtOutPortValue.Text = strOutTrigger
    End Sub

    Private Sub tmrRunTime_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRunTime.Tick
        ' intRunTime counts ticks. cmdDebug_Click and cmdClearMemory_Click reset it to zero, and
        ' it is compared with the total seconds that Check_RunTimeLimit stores in
        ' numRunTimeInSecs.
        intRunTime = intRunTime + 1

        Call LocalProgressBar(intRunTime, numRunTimeInSecs.Value)
        ' The stop and the Memory Full LED happen on the first tick where the count reaches
        ' numRunTimeInSecs.
        If intRunTime >= numRunTimeInSecs.Value Then
            ' A limit of 0 still stops the timer on the first tick, because 1 >= 0.
            tmrRunTime.Enabled = False
            ledMemoryFull.Value = True
            ledMemoryEmpty.Value = False
        End If
    End Sub

    ''' <summary>
    ''' Leaves the generator without touching the grid. It restores only the four buttons and,
    ''' unlike cmdGenerate_Click, enables none of the other controls.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        grpASG.Visible = False
        cmdAutoResponseGenerator.Visible = True
        cmdClearMemory.Visible = True
        cmdProgramJALROTEC.Visible = True
        cmdStart.Visible = True
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        OpenDSCARFile()
    End Sub
    ''' <summary>
    ''' Picks a file, records its full and short names, retitles the window and menus, and then
    ''' loads it. If the dialog is cancelled, nothing changes.
    ''' </summary>
    Private Sub OpenDSCARFile()
        Dim inti As Integer


        OpenFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        OpenFileDialog.Filter = "DSCAR Settings (*.dscar)|*.dscar|All Files (*.*)|*.*"
        If OpenFileDialog.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            strDSCARFilename = OpenFileDialog.FileName
            ' InStrRev returns 0 when there is no backslash, and 0 is False in the test below, so
            ' the short name then keeps its previous value. For example, "C:\Data\run1.dscar"
            ' gives a position of 8 and a length of 18, so Right takes 10 characters:
            ' "run1.dscar".
            inti = InStrRev(strDSCARFilename, "\")
            If inti Then
                strShortDSCARFilename = Strings.Right(strDSCARFilename, Len(strDSCARFilename) - inti)
            End If
            Me.Text = "Digital Stimulus Capture And Response (DSCAR) settings - " & strShortDSCARFilename
            SaveToolStripMenuItem.Text = "&Save " & strShortDSCARFilename
            SaveAsToolStripMenuItem.Text = "Save " & strShortDSCARFilename & " As..."
            ' Runs last because LoadDSCARFile reads strDSCARFilename, which is set above.
            Call LoadDSCARFile()
        End If
    End Sub

    ''' <summary>
    ''' Loads the time limits and options through ReadSettingsFile and FileSectionData, then reads
    ''' the [Sequence] table into the grid directly with its own StreamReader.
    ''' </summary>
    Private Sub LoadDSCARFile()
        Dim sr As StreamReader
        Dim strReadFullLine As String
        Dim strTemp As String
        Dim inti As Integer
        Dim intLineConter As Integer
        Dim intBNCCounter(20) As Integer

        strTemp = ""
        intSPMLineCounter = 0
        ' After a load the device memory has to be cleared again: Clear Memory is enabled, while
        ' Start and Program are disabled until tmrCommandConf_Tick sees DONE.
        cmdClearMemory.Enabled = True
        cmdStart.Enabled = False
        cmdProgramJALROTEC.Enabled = False
        chkLimitOnTrials.Enabled = True
        chkIndividualLine.Enabled = True
        numMins.Enabled = True
        numSecs.Enabled = True

        sprDSCAR.Rows.Clear()
        ReadSettingsFile(strDSCARFilename)
        ' Each FileSectionData call leaves its result in strFileData, which must be read before
        ' the next call. Setting the hour, minute and second values also fires Check_RunTimeLimit
        ' through their ValueChanged handlers.
        FileSectionData("[Capture Time Limit Hours]")
        numHours.Value = strFileData

        FileSectionData("[Capture Time Limit Minutes]")
        numMins.Value = strFileData

        FileSectionData("[Capture Time Limit Seconds]")
        numSecs.Value = strFileData

        FileSectionData("[Respond To Individual Lines In A Pattern]")
        ' A missing or empty value leaves the box unchecked. Otherwise the text is parsed with
        ' CBool, which matches the "True" and "False" that SaveAsDSCARFile writes.
        If strFileData = "" Then
            chkIndividualLine.Checked = False
        ElseIf CBool(strFileData) = True Then
            chkIndividualLine.Checked = True
        Else : chkIndividualLine.Checked = False
        End If

        FileSectionData("[Upload After The Trial Limit Is Reached]")
        If strFileData = "" Then
            chkLimitOnTrials.Checked = False
        ElseIf CBool(strFileData) = True Then
            chkLimitOnTrials.Checked = True
        Else : chkLimitOnTrials.Checked = False
        End If

        sr = New StreamReader(strDSCARFilename)
        Try
        Dim stringSeparators() As String

        strReadFullLine = sr.ReadLine
        ' Skips forward to the [Sequence] marker. If it is absent, the reader reaches the end, the
        ' next read returns Nothing, the loop below never runs and the grid stays empty.
        Do While strReadFullLine IsNot Nothing AndAlso strReadFullLine <> "[Sequence]"
            strReadFullLine = sr.ReadLine
        Loop

        ' Discards the column-heading line that SaveAsDSCARFile writes straight after [Sequence].
        strReadFullLine = sr.ReadLine

        intLineConter = 0
        Do Until strReadFullLine Is Nothing
            ' The line is read before it is checked, so the final read returns Nothing.
            ' Len(Nothing) is 0 in VB, so that value is skipped by the length test, and the loop
            ' then ends.
            strReadFullLine = sr.ReadLine
            intLineConter = intLineConter + 1

            ' Blank or short lines of 10 characters or fewer are ignored, but they still count
            ' toward the 200-line limit below.
            If Len(strReadFullLine) > 10 Then
                '***CREATE ARRAY BY SPLITTING THE OPCODES***
                stringSeparators = strReadFullLine.Split(vbTab)
                For inti = 0 To stringSeparators.GetUpperBound(0)
                    ' A row is added once per line, when the field loop reaches index 3. The line
                    ' must carry the six tab-separated fields in the column order SaveAsDSCARFile
                    ' writes.
                    If inti = 3 Then
                        sprDSCAR.Rows.Add(stringSeparators(0), stringSeparators(1), stringSeparators(2), stringSeparators(3), stringSeparators(4), stringSeparators(5))
                        intSPMLineCounter += 1
                        sprDSCAR.Rows.Item(intSPMLineCounter - 1).HeaderCell.Value = "" & CStr(intSPMLineCounter)
                    End If
                Next
                strTemp = strTemp & strReadFullLine & vbCrLf
            End If
            ' Stops after 200 lines have been read past the heading, counting skipped ones. The
            ' 200th line is still processed before the exit.
            If intLineConter = 200 Then
                MessageBox.Show("Maximum trial limt reached.", "File Load Status", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Do
            End If
        Loop
        Finally
        ' The Finally block closes the reader even if a malformed line throws during parsing.
        sr.Close()
        sr.Dispose()
        End Try

        lblEventsToGenerate.Text = intSPMLineCounter
        ' The event count is set to the rows actually loaded, and SaveAsDSCARFile uses that count
        ' when it writes the file back.
        numNoOfActiveEvents.Value = intSPMLineCounter
    End Sub

    Private Sub OpenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click
        OpenDSCARFile()

    End Sub

    Private Sub ledOpto1A_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledOpto4A.StateChanged, ledOpto3A.StateChanged, ledOpto2A.StateChanged, ledOpto1A.StateChanged, ledOpto1B.StateChanged, ledOpto2B.StateChanged, ledOpto3B.StateChanged, ledOpto4B.StateChanged, ledOpto1C.StateChanged, ledOpto2C.StateChanged, ledOpto3C.StateChanged, ledOpto4C.StateChanged
        CheckLEDs()

    End Sub

    Private Sub ledMic1A_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledMic1A.StateChanged, ledMic2A.StateChanged, ledMic1B.StateChanged, ledMic2B.StateChanged, ledMic1C.StateChanged, ledMic2C.StateChanged
        CheckLEDs()

    End Sub

    Private Sub ledKeyPad1A_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledKeyPad4A.StateChanged, ledKeyPad3A.StateChanged, ledKeyPad2A.StateChanged, ledKeyPad1A.StateChanged, ledKeyPad1B.StateChanged, ledKeyPad2B.StateChanged, ledKeyPad3B.StateChanged, ledKeyPad4B.StateChanged, ledKeyPad1C.StateChanged, ledKeyPad2C.StateChanged, ledKeyPad3C.StateChanged, ledKeyPad4C.StateChanged
        CheckLEDs()

    End Sub

    Private Sub ledTTLIn1A_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLIn1A.StateChanged, ledTTLIn2A.StateChanged, ledTTLIn1B.StateChanged, ledTTLIn2B.StateChanged, ledTTLIn1C.StateChanged, ledTTLIn2C.StateChanged
        CheckLEDs()
    End Sub

    Private Sub cmdCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCopy.Click
        Dim strReceived As String

        rtbReceived.SelectAll()
        strReceived = rtbReceived.SelectedText()
        ' Clipboard.SetText rejects an empty string, so copying is skipped when the log is empty.
        If strReceived <> "" Then
            Clipboard.SetText(strReceived, TextDataFormat.Text)
        End If
        rtbReceived.DeselectAll()

    End Sub

    ''' <summary>
    ''' Sends SPIE only while connected. The reply is handled later by tmrCommandConf_Tick, which
    ''' re-enables controls and decides whether Program becomes available.
    ''' </summary>
    Private Sub cmdClearMemory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClearMemory.Click
        If booCOMPortOrJALROTECConnected = True Then

            tooStatus.Text = "Clearing internal RAM"
            tooStatus.Invalidate()
            ' DoEvents lets the status text repaint before the handler blocks on the port write.
            Application.DoEvents()

            ' Disabled so the command cannot be sent twice. tmrCommandConf_Tick re-enables it only
            ' on FERR or timeout, so it stays disabled after DONE.
            cmdClearMemory.Enabled = False
            Me.Cursor = Cursors.AppStarting
            rtfInstructions.Cursor = Cursors.AppStarting
            sprDSCAR.Cursor = Cursors.AppStarting
            numHours.Cursor = Cursors.AppStarting
            numMins.Cursor = Cursors.AppStarting
            numSecs.Cursor = Cursors.AppStarting
            intRunTime = 0
            intCommandCount = 5
            strLastARMData = ""
            ' strBuffer is cleared so the reply parser cannot pick up a code left over from an
            ' earlier command.
            strBuffer = ""
            rtbReceived.Text = ""
            intCommandConfTimer = 0
            tmrCommandConf.Enabled = True
            comPort.Write("SPIE" & vbLf)
        End If

    End Sub

    ''' <summary>
    ''' Runs once per tick while a reply is awaited. The tick counter works as the timeout, and the
    ''' last reply code found in strBuffer decides whether to finish, fail or extend the wait.
    ''' </summary>
    Private Sub tmrCommandConf_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrCommandConf.Tick

        intCommandConfTimer = intCommandConfTimer + 1

        strLastARMData = strBuffer
        ' The code is taken as the four characters that start five positions before the last line
        ' feed, which fits a reply ending in a code followed by CR and LF. For example, "DONE" &
        ' vbCrLf has its LF at position 6, and 6 - 5 = 1, so Mid gives "DONE". With no LF the
        ' position becomes -5 and nothing is parsed.
        intCharPos = InStrRev(strLastARMData, vbLf)
        intCharPos = intCharPos - 5
        If intCharPos > 0 Then
            strLastARMCommand = (Mid$(strLastARMData, intCharPos, 4))

            If strLastARMCommand = "DONE" Then

                ' Success: polling stops, cursors and menus are restored, and the LEDs show empty
                ' memory.
                tmrCommandConf.Enabled = False
                intCommandConfTimer = 0
                Me.Cursor = Cursors.Default
                sprDSCAR.Cursor = Cursors.Default
                rtfInstructions.Cursor = Cursors.Default
                numMins.Cursor = Cursors.Default
                numSecs.Cursor = Cursors.Default
                MenuStrip.Enabled = True
                ToolStrip.Enabled = True
                ledMemoryFull.Value = False
                ledMemoryEmpty.Value = True

                Wait(2000)
                ' Program is enabled while Clear Memory stays disabled, which is the same pair of
                ' states cmdGenerate_Click checks before enabling Program.
                cmdProgramJALROTEC.Enabled = True
                cmdClearMemory.Enabled = False
                tooStatus.Text = "Ready"
                tooStatus.Invalidate()
                Application.DoEvents()
            End If

            If strLastARMCommand = "ESEC" Then
                ' ESEC sets the tick counter back to zero, so each ESEC allows another 20 ticks
                ' before the timeout.
                intCommandConfTimer = 0
            End If

            If strLastARMCommand = "FRMT" Then
                ' FRMT sets the counter to -60, allowing 80 ticks before the timeout instead of
                ' 20.
                intCommandConfTimer = -60
            End If

            ' A restarting reply counts once: the buffer keeps only what came after it.
            If strLastARMCommand = "ESEC" Or strLastARMCommand = "FRMT" Then strBuffer = Mid(strBuffer, intCharPos + 6)

            ' Failure: polling stops, memory is shown as full, Start is disabled and Clear Memory
            ' is enabled again so the user can retry.
            If strLastARMCommand = "FERR" Then
                tmrCommandConf.Enabled = False
                intCommandConfTimer = 0
                Me.Cursor = Cursors.Default
                sprDSCAR.Cursor = Cursors.Default
                rtfInstructions.Cursor = Cursors.Default
                numMins.Cursor = Cursors.Default
                numSecs.Cursor = Cursors.Default
                MenuStrip.Enabled = True
                ToolStrip.Enabled = True
                MessageBox.Show("There has been an internal memory error. Please contact the JALROTEC Ltd for advice.", "Problem erasing JALROTEC internal memory")
                ledMemoryFull.Value = True
                ledMemoryEmpty.Value = False
                cmdStart.Enabled = False
                cmdClearMemory.Enabled = True
            End If

        End If

        ' This timeout check runs on every tick, whether or not strBuffer holds a reply yet.
        If intCommandConfTimer >= 20 Then
            tmrCommandConf.Enabled = False
            intCommandConfTimer = 0
            Me.Cursor = Cursors.Default
            sprDSCAR.Cursor = Cursors.Default
            rtfInstructions.Cursor = Cursors.Default
            numMins.Cursor = Cursors.Default
            numSecs.Cursor = Cursors.Default
            MenuStrip.Enabled = True
            ToolStrip.Enabled = True
            MessageBox.Show("Timeout waiting for internal memory to clear.", "Problem communicating with JALROTEC")
            ledMemoryFull.Value = True
            ledMemoryEmpty.Value = False
            cmdStart.Enabled = False
            ' Clear Memory is re-enabled here, as in the FERR branch, so the command can be sent
            ' again.
            cmdClearMemory.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' Converts hours, minutes and seconds to total seconds for tmrRunTime_Tick. For example, 1 h 2
    ''' min 3 s gives 3600 + 120 + 3 = 3723.
    ''' </summary>
    Private Sub Check_RunTimeLimit()
        numRunTimeInSecs.Value = (numHours.Value * 60) * 60
        numRunTimeInSecs.Value = numRunTimeInSecs.Value + (numMins.Value * 60)
        numRunTimeInSecs.Value = numRunTimeInSecs.Value + (numSecs.Value)
    End Sub

    Private Sub numHours_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numHours.ValueChanged
        Check_RunTimeLimit()
    End Sub

    Private Sub numMins_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numMins.ValueChanged
        Check_RunTimeLimit()
    End Sub

    Private Sub numSecs_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numSecs.ValueChanged
        Check_RunTimeLimit()
    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        SaveAsDSCARFile()
    End Sub

    ''' <summary>
    ''' Always asks for a file name, then overwrites that file, because FileMode.Create truncates an
    ''' existing file. It writes the sections in the order LoadDSCARFile reads them, followed by one
    ''' tab-separated line per grid row.
    ''' </summary>
    Private Sub SaveAsDSCARFile()
        Dim inti As Integer

        Dim strLine As String
        Dim intCap As Integer
        Dim SaveFileDialog1 As SaveFileDialog = New SaveFileDialog

        If Len(strDSCARFilename) < 1 Then
            SaveFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Else
            ' Starts the dialog in the folder of the current file by removing the short name from
            ' the full path. For example, "C:\Data\run1.dscar" minus its 10-character short name
            ' leaves "C:\Data\".
            SaveFileDialog1.InitialDirectory = Strings.Left(strDSCARFilename, Len(strDSCARFilename) - Len(strShortDSCARFilename))
        End If
        SaveFileDialog1.Filter = "DSCAR Settings (*.dscar)|*.dscar|All Files (*.*)|*.*"
        If SaveFileDialog1.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            strDSCARFilename = SaveFileDialog1.FileName
            inti = InStrRev(strDSCARFilename, "\")
            If inti Then
                strShortDSCARFilename = Strings.Right(strDSCARFilename, Len(strDSCARFilename) - inti)
            End If
            Dim LogFileStream As New System.IO.FileStream(strDSCARFilename, IO.FileMode.Create, IO.FileAccess.Write)
            Dim LogFile As New System.IO.StreamWriter(LogFileStream)
            Try
            LogFile.WriteLine("[Capture Time Limit Hours]")
            LogFile.WriteLine("" & CStr(numHours.Value))
            LogFile.WriteLine("[Capture Time Limit Minutes]")
            LogFile.WriteLine("" & CStr(numMins.Value))
            LogFile.WriteLine("[Capture Time Limit Seconds]")
            LogFile.WriteLine("" & CStr(numSecs.Value))
            LogFile.WriteLine("[Respond To Individual Lines In A Pattern]")

            ' The options are written as "True" or "False" so that CBool in LoadDSCARFile parses
            ' them back.
            If chkIndividualLine.Checked = True Then
                LogFile.WriteLine("True")
            Else : LogFile.WriteLine("False")
            End If
            LogFile.WriteLine("[Upload After The Trial Limit Is Reached]")
            If chkLimitOnTrials.Checked = True Then
                LogFile.WriteLine("True")
            Else : LogFile.WriteLine("False")
            End If
            LogFile.WriteLine("[Sequence]")


            ' This heading line is the one LoadDSCARFile reads and discards right after
            ' [Sequence].
            LogFile.WriteLine("Port Trigger A" & vbTab & "Port Trigger B" & vbTab & "Port Trigger C" & vbTab & "RT" & vbTab & "Port Out" & vbTab & "RT Duration")

            ' Writes numNoOfActiveEvents rows, capped at the rows in sprDSCAR.
            For intCap = 0 To Math.Min(numNoOfActiveEvents.Value, sprDSCAR.Rows.Count) - 1
                strLine = ""
                ' The six columns are written in grid order, which is the same field order
                ' LoadDSCARFile passes to Rows.Add.
                strLine = strLine & sprDSCAR.Item(0, intCap).Value & vbTab
                strLine = strLine & sprDSCAR.Item(1, intCap).Value & vbTab
                strLine = strLine & sprDSCAR.Item(2, intCap).Value & vbTab
                strLine = strLine & sprDSCAR.Item(3, intCap).Value & vbTab
                strLine = strLine & sprDSCAR.Item(4, intCap).Value & vbTab
                strLine = strLine & sprDSCAR.Item(5, intCap).Value
                LogFile.WriteLine("" & strLine)
            Next
            Finally
            ' The writer is closed before the stream so its buffered text is flushed to the file.
            LogFile.Close()
            LogFileStream.Close()
            End Try
            ' The window and menu titles are updated only after the file has been written.
            Me.Text = "Digital Stimulus Capture And Response (DSCAR) settings - " & strShortDSCARFilename
            SaveToolStripMenuItem.Text = "&Save " & strShortDSCARFilename
            SaveAsToolStripMenuItem.Text = "Save " & strShortDSCARFilename & " As..."
        End If
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        SaveDSCARFile()
    End Sub

End Class
