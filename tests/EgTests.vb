''' <summary>Event generation (frmEG, frmEGTTLe) against the unit stand-in.</summary>
Public Class EgTests

    Private Shared Function Rows(ByVal objGrid As DataGridView) As String()
        ' The new-row placeholder and rows whose first cell is empty are skipped. Each remaining
        ' row becomes "start,end,pattern", so whole tables compare as string arrays.
        Return objGrid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow AndAlso CStr(r.Cells(0).Value) <> "").Select(Function(r) CStr(r.Cells(0).Value & "," & r.Cells(1).Value & "," & r.Cells(2).Value)).ToArray
    End Function

    <Fact>
    Public Sub GeneratedSequenceIsProgrammedRunAndUploaded()
        Using objUnit As New UnitStandIn()
            AnswerMessageBoxes(DialogResult.OK)
            strJALROTECMode = "BBTKv2PRO"
            ' strEmpty gets a second extension, so saving the empty table does not overwrite the
            ' file holding the generated one.
            Dim strFile As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N") & ".eg"), strEmpty As String = strFile & ".eg"
            InDialog(Forms.frmMain.EventGenerationEGToolStripMenuItem, Function() Forms.frmEG,
                     Sub()
                         Dim objEG As frmEG = Forms.frmEG
                         ' Clicking ledTTL1 sets the second character of the 8-character output
                         ' pattern, as in "01000000" below.
                         Click(objEG.ledTTL1)
                         objEG.numOnEventDuation.Value = 100
                         objEG.numOffEventDuration.Value = 200
                         objEG.numNoOfActiveEvents.Value = 2
                         objEG.ASGToolStripButton.PerformClick()
                         ' Generated rows start at 1000 ms and alternate on and off. On lasts 100
                         ' ms and off 200 ms: 1000–1100 on, 1100–1300 off, 1300–1400 on, 1400–1600
                         ' off.
                         objEG.cmdGenerate.PerformClick()
                         Dim strTable() As String = {"1000,1100,01000000", "1100,1300,00000000", "1300,1400,01000000", "1400,1600,00000000"}
                         Assert.Equal(strTable, Rows(objEG.sprEG))

                         AnswerFileDialog(strFile)
                         objEG.SaveAsToolStripMenuItem.PerformClick()
                         ' New clears the grid, so the save that follows writes a table with no
                         ' rows.
                         objEG.NewToolStripButton.PerformClick()
                         ' An empty table is saved and opens again empty.
                         AnswerFileDialog(strEmpty)
                         objEG.SaveAsToolStripMenuItem.PerformClick()
                         AnswerFileDialog(strEmpty)
                         objEG.OpenToolStripMenuItem.PerformClick()
                         ' Opening the empty file must leave the grid empty, not keep rows from
                         ' before.
                         Assert.Empty(Rows(objEG.sprEG))
                         AnswerFileDialog(strFile)
                         objEG.OpenToolStripMenuItem.PerformClick()
                         ' Reopening the first file must bring back all four generated rows in
                         ' order.
                         Assert.Equal(strTable, Rows(objEG.sprEG))

                         ' Clearing the unit's memory comes first. cmdProgramJALROTEC is enabled
                         ' only once that has finished, which is why the test waits for it.
                         objEG.cmdClearMemory.PerformClick()
                         Assert.True(WaitFor(Function() objEG.cmdProgramJALROTEC.Enabled, 10))
                         objEG.cmdProgramJALROTEC.PerformClick()
                         objEG.cmdStart.PerformClick()
                         ' cmdDone stays disabled while the run is going. It is enabled only when
                         ' the run time has been counted out.
                         Assert.False(objEG.cmdDone.Enabled)
                         Assert.True(WaitFor(Function() objEG.cmdDone.Enabled, 15))
                         ' The run time of 2.6 s is counted out and the memory shows full.
                         Assert.True(WaitFor(Function() objEG.ledMemoryFull.Value, 5))
                         objEG.cmdDone.PerformClick()
                     End Sub)
            ' The run time goes out as 2600000 µs, then the first row with its times in µs: 1000
            ' ms becomes 1000000.
            Assert.Contains("CMD PRET" & vbLf & "CMD TIML" & vbLf & "CMD 2600000" & vbLf & "CMD 1000000,1100000,01000000", objUnit.Log)
            Dim objRaw As FarPoint.Win.Spread.SheetView = Forms.frmRawData.fpRawData.Sheets(0)
            ' Column 20 of the raw-data sheet holds each row's start time in µs. The four onsets
            ' 1000, 1100, 1300 and 1400 ms come back scaled by 1000.
            Assert.Equal({1000000L, 1100000L, 1300000L, 1400000L}, Enumerable.Range(0, objRaw.RowCount).Select(Function(r) CLng(objRaw.Cells(r, 20).Value)))
        End Using
    End Sub

    <Fact>
    Public Sub EliteSequenceDrivesTheTTLeOutputs()
        Using objUnit As New UnitStandIn()
            AnswerMessageBoxes(DialogResult.OK)
            EliteMode()
            InDialog(Forms.frmMain.EliteEventGenerationEGToolStripMenuItem, Function() Forms.frmEGTTLe,
                     Sub()
                         Dim objEG As frmEGTTLe = Forms.frmEGTTLe
                         ' ledTTLe1 sets the last of the 16 characters of the Elite pattern.
                         Click(objEG.ledTTLe1)
                         objEG.numOnEventDuation.Value = 100
                         objEG.numOffEventDuration.Value = 100
                         objEG.numNoOfActiveEvents.Value = 1
                         objEG.cmdClearMemory.PerformClick()
                         ' The memory is cleared before generating here. The test waits for the
                         ' status to read Ready before going on.
                         Assert.True(WaitFor(Function() objEG.tooStatus.Text = "Ready", 10))
                         objEG.ASGToolStripButton.PerformClick()
                         objEG.cmdGenerate.PerformClick()
                         ' One active event with on and off both at 100 ms gives a single on row,
                         ' 1000–1100, and its off row, 1100–1200.
                         Assert.Equal({"1000,1100,0000000000000001", "1100,1200,0000000000000000"}, Rows(objEG.sprEG))
                         objEG.cmdProgramBBTK.PerformClick()
                         objEG.cmdStart.PerformClick()
                         Assert.True(WaitFor(Function() objEG.cmdDone.Enabled, 15))
                         Assert.True(WaitFor(Function() objEG.ledMemoryFull.Value, 5))
                         objEG.cmdDone.PerformClick()
                     End Sub)
            Assert.Contains("CMD 1000000,1100000,0000000000000001", objUnit.Log)
            Dim objTTLe As FarPoint.Win.Spread.SheetView = Forms.frmRawData.fpRawDataTTL.Sheets(0)
            ' The TTLe sheet keeps its start times in column 16 rather than 20. Only the two
            ' generated rows appear there.
            Assert.Equal({1000000L, 1100000L}, Enumerable.Range(0, objTTLe.RowCount).Select(Function(r) CLng(objTTLe.Cells(r, 16).Value)))
        End Using
    End Sub

    <Fact>
    Public Sub PulseTrainIsGeneratedFromItsPatternsAndRun()
        Using objUnit As New UnitStandIn()
            AnswerMessageBoxes(DialogResult.OK)
            Dim strFile As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N") & ".egpt")
            InDialog(Forms.frmMain.EventGenerationPulseTrainEGPTToolStripMenuItem, Function() Forms.frmEGPluseTrainTTLe,
                     Sub()
                         Dim objEGPT As frmEGPluseTrainTTLe = Forms.frmEGPluseTrainTTLe
                         ' Both TTL out 1 and TTLe out 1 are set, so the 16-character pattern has
                         ' a 1 in the second and in the last place.
                         Click(objEGPT.ledTTL1)
                         Click(objEGPT.ledTTLe1)
                         objEGPT.numOnEventDuation.Value = 100
                         objEGPT.numOffEventDuration.Value = 200
                         objEGPT.numNoOfActiveEvents.Value = 2
                         AnswerFileDialog(strFile)
                         objEGPT.SaveAsToolStripMenuItem.PerformClick()
                         objEGPT.NewToolStripMenuItem.PerformClick()
                         ' New clears the pattern to all zeros, so the values checked after Open
                         ' can only come from the file.
                         Assert.Equal("0000000000000000", objEGPT.txtPortValue.Text)
                         AnswerFileDialog(strFile)
                         objEGPT.OpenToolStripMenuItem.PerformClick()
                         Assert.Equal("0100000000000001", objEGPT.txtPortValue.Text)
                         ' Open restores the LEDs as well as the text, so the two stay in step.
                         Assert.True(objEGPT.ledTTL1.Value AndAlso objEGPT.ledTTLe1.Value)
                         Assert.Equal(200D, objEGPT.numOffEventDuration.Value)

                         ' No Generate click is made on this form. Programming itself fills the
                         ' grid, which is why the rows are checked only after it.
                         objEGPT.cmdProgramJALROTEC.PerformClick()
                         Assert.Equal({"1000,1100,0100000000000001", "1100,1300,0000000000000000", "1300,1400,0100000000000001", "1400,1600,0000000000000000"}, Rows(objEGPT.sprEG))
                         objEGPT.cmdStart.PerformClick()
                         Assert.True(WaitFor(Function() objEGPT.cmdDone.Enabled, 15))
                         objEGPT.cmdDone.PerformClick()
                     End Sub)
            Assert.Contains("CMD PRET" & vbLf & "CMD TIML" & vbLf & "CMD 2600000" & vbLf & "CMD 1000000,1100000,0100000000000001", objUnit.Log)
            Assert.Contains("RUN RUET", objUnit.Log)
            ' Four OUT lines are expected, one for each generated row, on and off alike.
            Assert.Equal(4, objUnit.Log.Split({vbLf}, StringSplitOptions.None).Count(Function(l) l.StartsWith("OUT ")))
            ' The second pulse starts at 1300 ms, which appears as 1300000 µs.
            Assert.Contains("OUT 1300000 ", objUnit.Log)
        End Using
    End Sub

End Class
