''' <summary>Response echo (frmDSResponseEcho, frmDSResponseEchoTTLe) against the unit stand-in.</summary>
Public Class DsreTests

    ''' <summary>
    ''' Two press-and-release pairs on Keypad1, given as "time line state". The times count in
    ''' microseconds, so the presses start at 100000 and 500000. The events after each press are
    ''' compared against these two onsets.
    ''' </summary>
    Private Shared ReadOnly strTwoPresses() As String = {"100000 Keypad1 1", "200000 Keypad1 0", "500000 Keypad1 1", "600000 Keypad1 0"}

    <Fact>
    Public Sub EachTriggerIsEchoedAndTheFormCountsTheResponses()
        Using objUnit As New UnitStandIn(strTwoPresses)
            ' Every message box is answered OK, so the runs never stop on a prompt.
            AnswerMessageBoxes(DialogResult.OK)
            strJALROTECMode = "BBTKv2PRO"
            ' A fresh file name under the temp folder keeps one run's settings file apart from
            ' another's.
            Dim strFile As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N") & ".dsre")
            Dim strEvents As String = Nothing
            ' InDialog shows frmMain, clicks the menu item and runs this job once
            ' frmDSResponseEcho is visible. It returns only after the dialog has closed.
            InDialog(Forms.frmMain.DigitalStimulusResponseEchoDSREToolStripMenuItem, Function() Forms.frmDSResponseEcho,
                     Sub()
                         Dim objDSRE As frmDSResponseEcho = Forms.frmDSResponseEcho
                         ' Its LEDs only show the patterns: the user types them.
                         objDSRE.txtInPortValueA.Text = "000100000000"
                         objDSRE.txtOutPortValue.Text = "01000000"
                         ' numRT and numRTDuration are in ms. The unit receives them in µs, as
                         ' 50000 and 20000 in the row asserted below.
                         objDSRE.numRT.Value = 50
                         objDSRE.numRTDuration.Value = 20
                         objDSRE.numRunTimeInSecs.Value = 2
                         AnswerFileDialog(strFile)
                         objDSRE.SaveAsToolStripMenuItem.PerformClick()
                         ' New puts the form back to its defaults, with numRT at 300, so the Open
                         ' that follows must restore every value.
                         objDSRE.NewToolStripMenuItem.PerformClick()
                         ' The input pattern is cleared by hand, so the assert after Open proves
                         ' the file restored it.
                         objDSRE.txtInPortValueA.Text = "000000000000"
                         Assert.Equal(300D, objDSRE.numRT.Value)
                         AnswerFileDialog(strFile)
                         objDSRE.OpenToolStripMenuItem.PerformClick()
                         Assert.Equal("000100000000", objDSRE.txtInPortValueA.Text)
                         Assert.Equal(50D, objDSRE.numRT.Value)

                         ' The row must be programmed into the unit before Start; the command
                         ' sequence is checked against objUnit.Log after the dialog closes.
                         objDSRE.cmdProgramJALROTEC.PerformClick()
                         objDSRE.cmdStart.PerformClick()
                         ' Start returns at once. The count of detected events is read only after
                         ' the status has gone back to Ready.
                         WaitFor(Function() objDSRE.tooStatus.Text = "Ready", 10)
                         strEvents = objDSRE.lblEventsDetected.Text
                         ' Abort may hand over to frmRotaryEncoder. This closes it as soon as it
                         ' shows, so the dialog can end.
                         CloseWhenShown(Function() Forms.frmRotaryEncoder)
                         objDSRE.cmdAbort.PerformClick()
                     End Sub)
            ' The programmed row holds the input pattern, two rows of 9s, the reaction time 50000
            ' µs, the output pattern and the duration 20000 µs. The run time comes first, as 2 s =
            ' 2000000.
            Assert.Contains("CMD PDCR" & vbLf & "CMD STYP" & vbLf & "CMD PATT" & vbLf & "CMD TIML" & vbLf & "CMD 2000000" & vbLf & "CMD 000100000000,999999999999,999999999999,50000,01000000,20000" & vbLf & "CMD PCCR", objUnit.Log)
            ' Two presses in strTwoPresses give a count of 2; the releases are not counted.
            Assert.Equal("2", strEvents)
            ' The output goes on 50 ms after each press, for 20 ms.
            Assert.Contains("OUT 150000 ", objUnit.Log)
            ' The output switches off 20 ms after it switched on: 150000 + 20000 = 170000.
            Assert.Contains("OUT 170000 ", objUnit.Log)
            ' The second press at 500000 plus 50000 gives 550000.
            Assert.Contains("OUT 550000 ", objUnit.Log)
        End Using
    End Sub

    <Fact>
    Public Sub EliteEchoSendsItsRowInMicrosecondsAndLogsTheUpload()
        Using objUnit As New UnitStandIn(strTwoPresses)
            AnswerMessageBoxes(DialogResult.OK)
            ' EliteMode restarts the program in BBTKv2ELITE and keeps the serial port that objUnit
            ' provides. InDialog goes back to Pro afterwards.
            EliteMode()
            Dim strLog As String = Nothing
            InDialog(Forms.frmMain.DigitalStimulusResponseEchoDSREToolStripMenuItem1, Function() Forms.frmDSResponseEchoTTLe,
                     Sub()
                         Dim objDSRE As frmDSResponseEchoTTLe = Forms.frmDSResponseEchoTTLe
                         ' The Elite form takes a 20-character input pattern and a 16-character
                         ' output pattern, longer than the Pro form's 12 and 8.
                         objDSRE.txtInPortValueA.Text = "00010000000000000000"
                         objDSRE.txtOutPortValue.Text = "0100000000000000"
                         objDSRE.numRT.Value = 50
                         objDSRE.numRTDuration.Value = 20
                         objDSRE.numRunTimeInSecs.Value = 2
                         objDSRE.cmdProgramJALROTEC.PerformClick()
                         objDSRE.cmdStart.PerformClick()
                         ' The upload of the run's data shows in rtbReceived. Once EDAT appears
                         ' there, the log can be read.
                         WaitFor(Function() objDSRE.rtbReceived.Text.Contains("EDAT"), 10)
                         strLog = objDSRE.rtbReceived.Text
                         CloseWhenShown(Function() Forms.frmRotaryEncoder)
                         objDSRE.cmdAbort.PerformClick()
                     End Sub)
            Assert.Contains("CMD PDCE", objUnit.Log)
            ' The reaction time of 50 ms reaches the unit as 50000 inside the programmed row.
            Assert.Contains(",50000,", objUnit.Log)
            ' The output fires 50 ms after the first press, as in the Pro run: 100000 + 50000.
            Assert.Contains("OUT 150000 ", objUnit.Log)
            Assert.Contains("EDAT", strLog)
        End Using
    End Sub

End Class
