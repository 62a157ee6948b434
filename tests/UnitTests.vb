''' <summary>The serial line to the timing unit and the main window's unit jobs.</summary>
Public Class UnitTests

    <Fact>
    Public Sub ComPortCheckFindsTheUnitAndNothingWhereNoneAnswers()
        Using objUnit As New UnitStandIn()
            Assert.True(Forms.frmOptions.DetectJALROTEC(objUnit.Link))
            Assert.Contains("CMD CONN", objUnit.Log)
        End Using
        Assert.False(Forms.frmOptions.DetectJALROTEC(Path.Combine(Path.GetTempPath, "no-unit-here")))
    End Sub

    <Fact>
    Public Sub FormatMemoryReportsTheUnitsAnswer()
        Using objUnit As New UnitStandIn()
            Dim lstMessages As List(Of String) = AnswerMessageBoxes(DialogResult.OK)
            Dim objMain As frmMain = Forms.frmMain
            objMain.Show()
            objMain.FormatBBTKMemoryToolStripMenuItem.PerformClick()
            Assert.True(WaitFor(Function() lstMessages.Count > 0, 10))
            Assert.Contains("formatted successfully", lstMessages(0))
            Assert.Contains("CMD SPIF", objUnit.Log)
            Assert.True(objMain.MenuStrip.Enabled)
            objMain.Close()
        End Using
    End Sub

    <Fact>
    Public Sub WhatTheUnitSentWhileThePortWasClosedIsNotReadAsTheNextReply()
        ' The splash starts the unit's input check (ECHO;) and closes the port at 5 s; the change at 6 s reaches a closed port.
        Using objUnit As New UnitStandIn("6000000 Opto1 1")
            Dim lstMessages As List(Of String) = AnswerMessageBoxes(DialogResult.OK)
            StartProgram("JALROTECSerialPort", objUnit.Link)
            Assert.Contains("CMD ECHO;", objUnit.Log)
            WaitFor(Function() False, 9)
            Forms.frmMain.AboutHardwareToolStripMenuItem.PerformClick()
            Assert.Contains("Firmware version: 20160301", lstMessages.Last)
            Forms.frmMain.Close()
        End Using
    End Sub

End Class
