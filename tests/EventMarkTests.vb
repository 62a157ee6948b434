''' <summary>Event marking (frmEventMark) against the unit stand-in.</summary>
Public Class EventMarkTests

    <Fact>
    Public Sub TriggerPulsesItsMarkOutputAndTheSettingsFileKeepsTheMapping()
        ' A Keypad4 press at 300000 and its release at 400000, then Opto1 at 500000. These are the
        ' triggers for the two mappings set below.
        Using objUnit As New UnitStandIn("300000 Keypad4 1", "400000 Keypad4 0", "500000 Opto1 1")
            AnswerMessageBoxes(DialogResult.OK)
            strJALROTECMode = "BBTKv2PRO"
            Dim strFile As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N") & ".em")
            InDialog(Forms.frmMain.EventMarkToolStripMenuItem, Function() Forms.frmEventMark,
                     Sub()
                         Dim objEM As frmEventMark = Forms.frmEventMark
                         ' The index to channel mapping is the one written in the trailing notes.
                         ' A changed order of items in the combo boxes would break these indices.
                         objEM.cboTrigger1.SelectedIndex = 1 ' Keypad 4
                         objEM.cboMark1.SelectedIndex = 8 ' Sounder 1
                         objEM.cboTrigger2.SelectedIndex = 8 ' Opto 1
                         objEM.cboMark2.SelectedIndex = 6 ' TTL out 1
                         AnswerFileDialog(strFile)
                         objEM.SaveAsToolStripMenuItem.PerformClick()
                         objEM.NewToolStripButton.PerformClick()
                         ' New clears the mappings, so trigger 1 goes back to index 0.
                         Assert.Equal(0, objEM.cboTrigger1.SelectedIndex)
                         ' After New, Save asks for a name instead of overwriting the file opened before.
                         Dim strNew As String = Path.ChangeExtension(strFile, ".new.em")
                         ' After New the form has no file name, so Save opens the dialog. The test
                         ' proves this by the new file existing rather than the old one being
                         ' rewritten.
                         AnswerFileDialog(strNew)
                         objEM.SaveToolStripButton.PerformClick()
                         Assert.True(File.Exists(strNew))
                         AnswerFileDialog(strFile)
                         objEM.OpenToolStripMenuItem.PerformClick()
                         ' Open restores the selections, which are checked by their shown text
                         ' rather than their index.
                         Assert.Equal("Sounder 1", objEM.cboMark1.Text)
                         Assert.Equal("Opto 1", objEM.cboTrigger2.Text)

                         objEM.cmdProgramJALROTEC.PerformClick()
                         objEM.cmdStart.PerformClick()
                         ' The Opto1 event at 500000 is the last trigger. The test aborts only
                         ' once its output has appeared in the log.
                         Assert.True(WaitFor(Function() objUnit.Log.Contains("OUT 500000"), 10))
                         CloseWhenShown(Function() Forms.frmRotaryEncoder)
                         objEM.cmdAbort.PerformClick()
                     End Sub)
            ' The run limit goes out as 0 for Event Mark. Each mapping follows as a 20-character
            ' trigger pattern and a 16-character mark pattern, one per row. The list ends with a
            ' row of 9s.
            Assert.Contains("CMD PDCE" & vbLf & "CMD STYP" & vbLf & "CMD PATT" & vbLf & "CMD TIML" & vbLf & "CMD 0" & vbLf & "CMD 10000000000000000000,0000000100000000" & vbLf & "CMD 00000001000000000000,0000010000000000" & vbLf & "CMD 99999999999999999999,9999999999999999", objUnit.Log)
            ' Sounder 1 (record character 20) on with the key press and off 10 ms later; TTL out 1 (18) with Opto 1.
            Assert.Contains("OUT 300000 100000000000000000010000000000000000", objUnit.Log)
            ' 310000 is 10 ms after the press at 300000, when the sounder bit clears again.
            Assert.Contains("OUT 310000 100000000000000000000000000000000000", objUnit.Log)
            Assert.Contains("OUT 500000 000000010000000001000000000000000000", objUnit.Log)
            ' BREAK appears in the log once the run has been aborted.
            Assert.Contains("BREAK", objUnit.Log)
        End Using
    End Sub

End Class
