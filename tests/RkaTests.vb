''' <summary>RKA calibration (frmRKACalibration) against the unit stand-in.</summary>
Public Class RkaTests

    ''' <summary>
    ''' Two runs of ten trials in one window: a 20 ms latency and 90 ms key press give 20.00 mS, a
    ''' corrected RT of 300 − 20 = 280 mS and a −10.00 mS duration error.
    ''' </summary>
    <Fact>
    Public Sub CalibrationRunGivesTheLatencyAndDurationOfTheStimulusFile()
        ' Ten flashes on Opto 1; the key actuator answers on TTL in 1 a latency after the 300 ms RT, for the duration given.
        Dim Stimulus = Function(lngStart As Long, lngLatency As Long, lngDuration As Long) Enumerable.Range(0, 10).SelectMany(Function(i) _
            {lngStart + i * 550000L & " Opto1 1", lngStart + i * 550000L + 100000 & " Opto1 0", lngStart + i * 550000L + 300000 + lngLatency & " TTLIn1 1",
             lngStart + i * 550000L + 300000 + lngLatency + lngDuration & " TTLIn1 0"}).ToArray
        ' Stimulus times are in microseconds, so trial i starts at 200000 + i × 550000 and the key
        ' answers 320 ms after its flash.
        Using objUnit As New UnitStandIn(Stimulus(200000, 20000, 90000))
            ' Every message box is answered OK and its text is kept in this list.
            Dim lstMessages As List(Of String) = AnswerMessageBoxes(DialogResult.OK)
            strJALROTECMode = "BBTKv2PRO"
            Dim strFile As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N") & ".rka")
            Forms.frmMain.Show()
            Forms.frmMain.RoboticKeyActuatorCalibrationToolStripMenuItem.PerformClick()
            Dim objRKA As frmRKACalibration = Forms.frmRKACalibration
            Assert.True(WaitFor(Function() objRKA.Visible, 5))
            objRKA.numTrials.Value = 10
            objRKA.numISI.Value = 300
            ' Saving, clearing with New and reopening the same file checks that the trial count
            ' and ISI survive the round trip.
            AnswerFileDialog(strFile)
            objRKA.SaveAsToolStripMenuItem.PerformClick()
            objRKA.NewToolStripMenuItem.PerformClick()
            AnswerFileDialog(strFile)
            objRKA.OpenToolStripMenuItem.PerformClick()
            Assert.Equal(10D, objRKA.numTrials.Value)
            Assert.Equal(300D, objRKA.numISI.Value)

            ' The trigger and response shown ticked (Opto 1, RKA 1) are programmed; a second calibration in the same window, with other timings, gets its own result.
            For Each strExpected As String() In {New String() {"20.00 mS", "280 mS", "-10.00 mS"}, New String() {"25.00 mS", "275 mS", "-20.00 mS"}}
                lstMessages.Clear()
                objRKA.cmdClearMemory.PerformClick()
                ' Programming waits until clearing the memory has enabled the program button.
                Assert.True(WaitFor(Function() objRKA.cmdProgramJALROTEC.Enabled, 10))
                objRKA.cmdProgramJALROTEC.PerformClick()
                objRKA.cmdStart.PerformClick()
                ' A run is over once Done is enabled and the status reads Ready.
                Assert.True(WaitFor(Function() objRKA.cmdDone.Enabled AndAlso objRKA.tooStatus.Text = "Ready", 20))
                Assert.Equal(strExpected, {objRKA.lblRKALatency.Text, objRKA.lblCorrectedRT.Text, objRKA.lblRKADurationError.Text})
                ' The corrected RT also appears in a message, followed by " for RT".
                Assert.Contains(lstMessages, Function(m) m.Contains(strExpected(1) & " for RT"))
                ' The next pass reads this file: 25 ms and 80 ms give 300 − 25 = 275 mS and −20.00
                ' mS.
                File.WriteAllLines(objUnit.Stimulus, Stimulus(700000, 25000, 80000))
            Next
            ' The unit logs every command it received, so these exact lines are checked after both
            ' runs.
            Assert.Contains("CMD 000000010000,999999999999,999999999999,300000,00000100,100000", objUnit.Log)
            Assert.Contains("CMD TIML" & vbLf & "CMD 8000000", objUnit.Log)
            objRKA.cmdDone.PerformClick()
            Assert.True(objRKA.IsDisposed)
            Forms.frmMain.Close()
        End Using
    End Sub

End Class
