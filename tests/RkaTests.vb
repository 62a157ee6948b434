''' <summary>RKA calibration (frmRKACalibration) against the unit stand-in.</summary>
Public Class RkaTests

    <Fact>
    Public Sub CalibrationRunGivesTheLatencyAndDurationOfTheStimulusFile()
        ' Ten flashes on Opto 1; the key actuator answers on TTL in 1 320 ms after each, for 90 ms.
        Dim lstStimulus As New List(Of String)
        For Each lngPress As Long In Enumerable.Range(0, 10).Select(Function(i) 200000L + i * 550000L)
            lstStimulus.AddRange({lngPress & " Opto1 1", lngPress + 100000 & " Opto1 0", lngPress + 320000 & " TTLIn1 1", lngPress + 410000 & " TTLIn1 0"})
        Next
        Using objUnit As New UnitStandIn(lstStimulus.ToArray)
            Dim lstMessages As List(Of String) = AnswerMessageBoxes(DialogResult.OK)
            strJALROTECMode = "BBTKv2PRO"
            Dim strFile As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N") & ".rka")
            Forms.frmMain.Show()
            Forms.frmMain.RoboticKeyActuatorCalibrationToolStripMenuItem.PerformClick()
            Dim objRKA As frmRKACalibration = Forms.frmRKACalibration
            Assert.True(WaitFor(Function() objRKA.Visible, 5))
            objRKA.numTrials.Value = 10
            objRKA.numISI.Value = 300
            AnswerFileDialog(strFile)
            objRKA.SaveAsToolStripMenuItem.PerformClick()
            objRKA.NewToolStripMenuItem.PerformClick()
            AnswerFileDialog(strFile)
            objRKA.OpenToolStripMenuItem.PerformClick()
            Assert.Equal(10D, objRKA.numTrials.Value)
            Assert.Equal(300D, objRKA.numISI.Value)

            ' The trigger and response shown ticked (Opto 1, RKA 1) are programmed; a second calibration counts its own seconds.
            For intCalibration As Integer = 1 To 2
                lstMessages.Clear()
                objRKA.cmdClearMemory.PerformClick()
                Assert.True(WaitFor(Function() objRKA.cmdProgramJALROTEC.Enabled, 10))
                objRKA.cmdProgramJALROTEC.PerformClick()
                objRKA.cmdStart.PerformClick()
                Assert.True(WaitFor(Function() objRKA.cmdDone.Enabled AndAlso objRKA.tooStatus.Text = "Ready", 20))
                Assert.Equal("20.00 mS", objRKA.lblRKALatency.Text)
                Assert.Equal("280 mS", objRKA.lblCorrectedRT.Text)
                Assert.Equal("-10.00 mS", objRKA.lblRKADurationError.Text)
                Assert.Contains(lstMessages, Function(m) m.Contains("280 mS for RT"))
            Next
            Assert.Contains("CMD 000000010000,999999999999,999999999999,300000,00000100,100000", objUnit.Log)
            Assert.Contains("CMD TIML" & vbLf & "CMD 8000000", objUnit.Log)
            objRKA.cmdDone.PerformClick()
            Assert.True(objRKA.IsDisposed)
            Forms.frmMain.Close()
        End Using
    End Sub

End Class
