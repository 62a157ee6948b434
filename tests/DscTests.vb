''' <summary>The DSC capture module (frmDSTTestCode) against the unit stand-in.</summary>
Public Class DscTests

    <Fact>
    Public Sub CaptureLandsTheStimulusChangesInTheRawSheet()
        Using objUnit As New UnitStandIn("100000 Opto1 1", "150000 Opto1 0", "200000 Mic1 1", "300000 Mic1 0")
            AnswerMessageBoxes(DialogResult.OK)
            strJALROTECMode = "BBTKv2PRO"
            Dim objDSC As frmDSTTestCode = Forms.frmDSTTestCode
            objDSC.Show()
            objDSC.numSecs.Value = 2
            objDSC.cmdClearMemory.PerformClick()
            Assert.True(WaitFor(Function() objDSC.cmdStart.Enabled, 10))
            objDSC.cmdStart.PerformClick()
            Assert.True(WaitFor(Function() objDSC.cmdDone.Enabled, 15))
            ' Four events are expected: two changes on each line.
            Assert.Equal("4", objDSC.lblEventsDetected.Text)
            objDSC.cmdDone.PerformClick()

            ' The time limit goes to the unit in microseconds: 2 s becomes 2000000.
            Assert.Contains("CMD DSCT" & vbLf & "CMD TIML" & vbLf & "CMD 2000000" & vbLf & "CMD RUDT", objUnit.Log)
            Dim objRaw As FarPoint.Win.Spread.SheetView = Forms.frmRawData.fpRawData.Sheets(0)
            Assert.Equal(4, objRaw.RowCount)
            ' The raw sheet keeps the unit's microsecond times in column 20, one row per change.
            Assert.Equal({100000L, 150000L, 200000L, 300000L}, Enumerable.Range(0, 4).Select(Function(r) CLng(objRaw.Cells(r, 20).Value)))
            Assert.Equal(1, CInt(objRaw.Cells(0, 7).Value))
            Assert.Equal(1, CInt(objRaw.Cells(2, 11).Value))
            ' Mic 1 (raw column 11) in the analysis: its pulse starts at 200 ms.
            Assert.Equal("200.00", Forms.frmAnalysis.fpLineByLine.Sheets(0).Cells(0, 33).Text)
        End Using
    End Sub

    <Fact>
    Public Sub DamagedUploadIsReportedLineByLine()
        Dim lstMessages As List(Of String) = AnswerMessageBoxes(DialogResult.OK)
        Dim strDetails As String = Nothing
        Dim objTimer As New Timer With {.Interval = 100}
        ' The timer reads the details window's text and closes it while VerifyUploadedData is
        ' still running, so the call can return.
        AddHandler objTimer.Tick, Sub()
                                      If Not Forms.frmMessage.Visible Then Return
                                      strDetails = Forms.frmMessage.txtMessage.Text
                                      Forms.frmMessage.Close()
                                      objTimer.Stop()
                                  End Sub
        objTimer.Start()
        ' The upload is split on vbLf. Counting from zero, the short record is piece 7, which is
        ' the line number the report names.
        strBuffer = "  HELO;" & vbLf & "SDAT;" & vbLf & "3;" & vbLf & "2000000;" & vbLf & "2000000;" & vbLf & "00000001000000000000000000100000;" & vbLf & "00000000000000000000000000150000;" & vbLf & "0000000000000000000000250000;" & vbLf & "EDAT;" & vbLf & New String(" "c, 33)
        Forms.frmDSTTestCode.VerifyUploadedData()
        Assert.Contains(lstMessages, Function(m) m.Contains("data transfer parity error"))
        Assert.Contains("Error at line (7): 0000000000000000000000250000;", strDetails)
    End Sub


    <Fact>
    Public Sub SettingsFileKeepsTheTimeLimitAndAbortBreaksTheRun()
        Using objUnit As New UnitStandIn()
            AnswerMessageBoxes(DialogResult.OK)
            Dim strFile As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N") & ".dsce")
            Dim objDSC As frmDSTTestCode = Forms.frmDSTTestCode
            objDSC.Show()
            ' 12 min 34 s is 754 s. The run sends this to the unit as 754000000 µs, as the last
            ' assertion checks.
            objDSC.numMins.Value = 12
            objDSC.numSecs.Value = 34
            AnswerFileDialog(strFile)
            ' Saving, clearing with New and reopening shows the time limit comes back from the
            ' file.
            objDSC.SaveAsToolStripMenuItem.PerformClick()
            objDSC.NewToolStripMenuItem.PerformClick()
            AnswerFileDialog(strFile)
            objDSC.OpenToolStripMenuItem.PerformClick()
            Assert.Equal(12D, objDSC.numMins.Value)
            Assert.Equal(34D, objDSC.numSecs.Value)

            objDSC.cmdClearMemory.PerformClick()
            Assert.True(WaitFor(Function() objDSC.cmdStart.Enabled, 10))
            objDSC.cmdStart.PerformClick()
            ' The timer closes frmRotaryEncoder half a second in, while the abort click is still
            ' being handled, so the click can return.
            Dim objCloser As New Timer With {.Interval = 500}
            AddHandler objCloser.Tick, Sub()
                                           objCloser.Stop()
                                           Forms.frmRotaryEncoder.Close()
                                       End Sub
            objCloser.Start()
            objDSC.cmdAbort.PerformClick()
            ' Abort must send BREAK to the unit within five seconds.
            Assert.True(WaitFor(Function() objUnit.Log.Contains("BREAK"), 5))
            Assert.Contains("RUN RUDT until 754000000", objUnit.Log)
        End Using
    End Sub

    <Fact>
    Public Sub DoneEndsTheDialogAndGivesBackTheMainWindow()
        AnswerMessageBoxes(DialogResult.OK)
        Dim objDone As New Timer With {.Interval = 1000}
        ' Presses Done one second after the dialog opens from the menu below.
        AddHandler objDone.Tick, Sub()
                                     objDone.Stop()
                                     Forms.frmDSTTestCode.cmdDone.PerformClick()
                                 End Sub
        ' Should the dialog not end, this throws out of its message loop and fails the test.
        Dim objGuard As New Timer With {.Interval = 6000}
        AddHandler objGuard.Tick, Sub()
                                      objGuard.Stop()
                                      Throw New TimeoutException("Done did not end the DSC dialog.")
                                  End Sub
        objDone.Start()
        objGuard.Start()
        Forms.frmMain.Show()
        Forms.frmMain.DigitalStimulusCaptureDSCToolStripMenuItem.PerformClick()
        ' The guard is stopped only once the menu click has returned, which means the dialog ended
        ' before six seconds.
        objGuard.Stop()
        ' The main window must be usable again once the dialog is gone.
        Assert.True(Forms.frmMain.Enabled)
        Forms.frmMain.Close()
    End Sub

End Class
