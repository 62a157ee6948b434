''' <summary>Capture and response (frmDSCAR, frmDSCARTTLe) against the unit stand-in.</summary>
Public Class DscarTests

    ''' <summary>
    ''' Three Keypad 1 presses, with times in microseconds: 100 to 200 ms, 500 to 600 ms and 900 to
    ''' 1000 ms.
    ''' </summary>
    Private Shared ReadOnly strThreePresses() As String = {"100000 Keypad1 1", "200000 Keypad1 0", "500000 Keypad1 1", "600000 Keypad1 0", "900000 Keypad1 1", "1000000 Keypad1 0"}

    <Fact>
    Public Sub ResponsesFollowTheTriggersAndTheTrialLimitEndsTheRun()
        Using objUnit As New UnitStandIn(strThreePresses)
            AnswerMessageBoxes(DialogResult.OK)
            strJALROTECMode = "BBTKv2PRO"
            Dim strFile As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N") & ".dscar")
            InDialog(Forms.frmMain.DSCARToolStripButton, Function() Forms.frmDSCAR,
                     Sub()
                         Dim objDSCAR As frmDSCAR = Forms.frmDSCAR
                         ' Keypad 1 is the trigger and TTL 1 the response. The response comes 50
                         ' ms after the trigger and lasts 20 ms.
                         Click(objDSCAR.ledKeyPad1A)
                         Click(objDSCAR.ledTTL1)
                         objDSCAR.numRT.Value = 50
                         objDSCAR.numRTDuration.Value = 20
                         objDSCAR.numNoOfActiveEvents.Value = 2
                         objDSCAR.numSecs.Value = 5
                         objDSCAR.chkLimitOnTrials.Checked = True
                         objDSCAR.cmdAutoResponseGenerator.PerformClick()
                         objDSCAR.cmdGenerate.PerformClick()
                         ' With two active events, Generate must produce exactly two rows. The
                         ' empty new-entry row is not counted.
                         Assert.Equal(2, objDSCAR.sprDSCAR.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))

                         AnswerFileDialog(strFile)
                         objDSCAR.SaveAsToolStripMenuItem.PerformClick()
                         objDSCAR.NewToolStripMenuItem.PerformClick()
                         AnswerFileDialog(strFile)
                         objDSCAR.OpenToolStripMenuItem.PerformClick()
                         Assert.Equal(2, objDSCAR.sprDSCAR.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow))
                         ' The first column of the second generated row must survive the save and
                         ' reopen.
                         Assert.Equal("000100000000", CStr(objDSCAR.sprDSCAR.Item(0, 1).Value))

                         objDSCAR.cmdClearMemory.PerformClick()
                         Assert.True(WaitFor(Function() objDSCAR.cmdProgramJALROTEC.Enabled, 10))
                         ' The unit is programmed with the responses before the run starts.
                         objDSCAR.cmdProgramJALROTEC.PerformClick()
                         objDSCAR.cmdStart.PerformClick()
                         Assert.True(WaitFor(Function() objDSCAR.cmdDone.Enabled, 15))
                         objDSCAR.cmdDone.PerformClick()
                     End Sub)
            ' 5 s is sent as 5000000 µs. TRLI follows because the trial limit is ticked.
            Assert.Contains("CMD TIML" & vbLf & "CMD 5000000" & vbLf & "CMD TRLI", objUnit.Log)
            ' The 50 ms delay and the 20 ms duration go to the unit in microseconds, as 50000 and
            ' 20000.
            Assert.Contains("CMD 000100000000,999999999999,999999999999,50000,01000000,20000", objUnit.Log)
            ' Two trials: the run ends with the second response, before the third press.
            Assert.Contains("RUN RUCR until 570000", objUnit.Log)
            Dim objRaw As FarPoint.Win.Spread.SheetView = Forms.frmRawData.fpRawData.Sheets(0)
            Dim lstTimes As List(Of Long) = Enumerable.Range(0, objRaw.RowCount).Select(Function(r) CLng(objRaw.Cells(r, 20).Value)).ToList
            ' The presses and responses interleave by time. The 200000 release is kept, while the
            ' 600000 release and the third press come after the stop and are absent.
            Assert.Equal({100000L, 150000L, 170000L, 200000L, 500000L, 550000L, 570000L}, lstTimes)
        End Using
    End Sub

    <Fact>
    Public Sub EliteResponseOnATTLeLineLandsInTheTTLeRecords()
        Using objUnit As New UnitStandIn("100000 TTLeIn1 1", "200000 TTLeIn1 0")
            AnswerMessageBoxes(DialogResult.OK)
            ' Elite mode makes the main window offer the TTLe forms and commands used below.
            EliteMode()
            InDialog(Forms.frmMain.EliteDigitalStimulusCaptureAndResponseDSCARToolStripMenuItem, Function() Forms.frmDSCARTTLe,
                     Sub()
                         Dim objDSCAR As frmDSCARTTLe = Forms.frmDSCARTTLe
                         Click(objDSCAR.ledTTLe1A)
                         Click(objDSCAR.ledTTLeOut1)
                         objDSCAR.numRT.Value = 50
                         objDSCAR.numRTDuration.Value = 20
                         objDSCAR.numNoOfActiveEvents.Value = 1
                         objDSCAR.numSecs.Value = 1
                         objDSCAR.cmdAutoResponseGenerator.PerformClick()
                         objDSCAR.cmdGenerate.PerformClick()
                         objDSCAR.cmdClearMemory.PerformClick()
                         Assert.True(WaitFor(Function() objDSCAR.cmdProgramJALROTEC.Enabled, 10))
                         objDSCAR.cmdProgramJALROTEC.PerformClick()
                         objDSCAR.cmdStart.PerformClick()
                         Assert.True(WaitFor(Function() objDSCAR.cmdDone.Enabled, 15))
                         objDSCAR.cmdDone.PerformClick()
                     End Sub)
            ' PDCE and RUCE are the commands checked for the TTLe form's program and run steps.
            Assert.Contains("CMD PDCE", objUnit.Log)
            Assert.Contains("RUN RUCE", objUnit.Log)
            ' TTLe in 1 at 100 ms and TTLe out 1 from 150 to 170 ms, in the TTLe sheet.
            Dim objTTLe As FarPoint.Win.Spread.SheetView = Forms.frmRawData.fpRawDataTTL.Sheets(0)
            ' The TTLe sheet keeps its time in column 16. The input at 100000 and 200000 brackets
            ' the response from 150000 to 170000.
            Assert.Equal({100000L, 150000L, 170000L, 200000L}, Enumerable.Range(0, objTTLe.RowCount).Select(Function(r) CLng(objTTLe.Cells(r, 16).Value)))
        End Using
    End Sub

End Class
