''' <summary>Threshold manager, input and output line checks against the unit stand-in, and the sensor check utility.</summary>
Public Class LineCheckTests

    <Fact>
    Public Sub ThresholdsReadFromTheUnitAreKeptAndSavedAsDefaults()
        Using objUnit As New UnitStandIn()
            ' The collected message texts are not checked in this test; the answering of the boxes
            ' is what matters.
            Dim lstMessages As List(Of String) = AnswerMessageBoxes(DialogResult.OK)
            ' The unit's thresholds, as SEPV sets them: Opto 1, 2, Audio in 1, Audio out 1, Opto 3, 4, Audio in 2, Audio out 2.
            File.WriteAllText(objUnit.Link, "SEPV;" & vbLf & String.Join(vbLf, {"101", "102", "11", "21", "103", "104", "12", "22"}) & vbLf)
            Dim objSaved As Configuration.KeyValueConfigurationCollection = Configuration.ConfigurationManager.OpenExeConfiguration(Configuration.ConfigurationUserLevel.None).AppSettings.Settings
            ' The saved Opto 4 default is kept so that Finally can restore the config whatever the
            ' test does.
            Dim strOld As String = objSaved("STMOpto4").Value
            Try
                InDialog(Forms.frmMain.SensorThresholdManagerToolStripMenuItem, Function() Forms.frmRotaryEncoder,
                         Sub()
                             ' 104 showing in valOpto4 means the read has reached the form. Save
                             ' before that would store the old values.
                             Assert.True(WaitFor(Function() Forms.frmRotaryEncoder.valOpto4.Text = "104", 5))
                             Forms.frmRotaryEncoder.cmdSave.PerformClick()
                             Forms.frmRotaryEncoder.cmdDone.PerformClick()
                         End Sub)
                ' Both sides list the same eight channels in the same name order. Each module
                ' variable must hold exactly the value written for its channel.
                Assert.Equal({11, 12, 21, 22, 101, 102, 103, 104}, {intSTMAudioIn1, intSTMAudioIn2, intSTMAudioOut1, intSTMAudioOut2, intSTMOpto1, intSTMOpto2, intSTMOpto3, intSTMOpto4})
                ' The config is opened again rather than reusing objSaved, so the check reads what
                ' Save wrote to disk.
                Assert.Equal("104", Configuration.ConfigurationManager.OpenExeConfiguration(Configuration.ConfigurationUserLevel.None).AppSettings.Settings("STMOpto4").Value)
            Finally
                SaveConfigSettings("STMOpto4", strOld)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub InputLineSetInTheStimulusLightsItsLed()
        Using objUnit As New UnitStandIn("300000 Opto2 1", "300000 TTLIn1 1")
            AnswerMessageBoxes(DialogResult.OK)
            ' The check may hand over to frmRotaryEncoder when it ends. That handler is armed
            ' before the dialog opens.
            CloseWhenShown(Function() Forms.frmRotaryEncoder)
            InDialog(Forms.frmMain.InputLineCheckToolStripMenuItem, Function() Forms.frmReadRotayEncoder,
                     Sub()
                         Dim objCheck As frmReadRotayEncoder = Forms.frmReadRotayEncoder
                         ' The LED must be off before the event at 300000 and come on only when
                         ' that event is read.
                         Assert.False(objCheck.ledOpto2.Value)
                         Assert.True(WaitFor(Function() objCheck.ledOpto2.Value, 5))
                         ' TTLIn1 fires at the same 300000 as Opto2, so by then its LED is already
                         ' on.
                         Assert.True(objCheck.ledTTLIn1.Value)
                         ' Opto1 has no event, so its LED must stay off.
                         Assert.False(objCheck.ledOpto1.Value)
                         objCheck.cmdDone.PerformClick()
                     End Sub)
            ' The check sends ECHO, and BREAK follows when Done ends it.
            Assert.Contains("CMD ECHO;" & vbLf & "BREAK", objUnit.Log)
        End Using
    End Sub

    <Fact>
    Public Sub LedClickedInTheOutputCheckSetsThatOutput()
        Using objUnit As New UnitStandIn()
            AnswerMessageBoxes(DialogResult.OK)
            CloseWhenShown(Function() Forms.frmRotaryEncoder)
            InDialog(Forms.frmMain.tbbOutputLineCheck, Function() Forms.frmOutputLineCheck,
                     Sub()
                         Dim objCheck As frmOutputLineCheck = Forms.frmOutputLineCheck
                         ' The form shows its starting pattern once it has talked to the unit, so
                         ' the test waits for that before clicking.
                         Assert.True(WaitFor(Function() objCheck.txtBitPattern.Text = "000000000", 5))
                         Click(objCheck.ledTTL1)
                         ' ledTTL1 sets the second character of the 8-character pattern.
                         Assert.Equal("01000000", objCheck.txtBitPattern.Text)
                         Assert.True(WaitFor(Function() objUnit.Log.Contains("OUT - "), 5))
                         objCheck.cmdOK.PerformClick()
                     End Sub)
            Assert.Contains("CMD OCHK", objUnit.Log)
            ' TTL out 1 on, then everything off again as the check ends.
            Assert.Contains("CMD 01000000" & vbLf & "OUT - 000000000000010000000000000000000000", objUnit.Log)
            Assert.Contains("CMD OCST", objUnit.Log)
        End Using
    End Sub

    <Fact>
    Public Sub SensorCheckToneReturns()
        ' Played to completion: without a sound device this returns only with the ALSA null device tests/run.sh sets.
        Dim objWatch As Stopwatch = Stopwatch.StartNew
        Dim objCheck As frmSensorCheck = Forms.frmSensorCheck
        objCheck.Show()
        objCheck.Play500mSStereoToneToolStripMenuItem.PerformClick()
        Assert.True(objWatch.Elapsed.TotalSeconds < 10)
        objCheck.Close()
        objCheck.Dispose()
    End Sub

    <Fact>
    Public Sub EliteChecksShowTheTTLeInputsAndSetTheTTLeOutputs()
        Using objUnit As New UnitStandIn("300000 TTLeIn3 1")
            AnswerMessageBoxes(DialogResult.OK)
            EliteMode()
            CloseWhenShown(Function() Forms.frmRotaryEncoder)
            InDialog(Forms.frmMain.EliteInputLineCheckToolStripMenuItem, Function() Forms.frmInputLineCheckTTLe,
                     Sub()
                         ' TTLeIn3 fires at 300000, so its LED must light within 5 s.
                         Assert.True(WaitFor(Function() Forms.frmInputLineCheckTTLe.ledTTLe3.Value, 5))
                         ' The row of the Input Line Check and the TTLe row below it fit the window, their labels scaled alike.
                         With Forms.frmInputLineCheckTTLe
                             For Each objLabel As Label In {.lblMic1, .lblTTLe8, .lblTTLe1}
                                 ' Each label must lie wholly inside the client area and match
                                 ' lblKeyPad4 in size. On failure the label's name and both
                                 ' rectangles are reported.
                                 Assert.True(.ClientRectangle.Contains(objLabel.Bounds) AndAlso objLabel.Size = .lblKeyPad4.Size, objLabel.Name & objLabel.Bounds.ToString & .ClientRectangle.ToString)
                             Next
                         End With
                         ' TTLe2 has no event, so its LED must stay off.
                         Assert.False(Forms.frmInputLineCheckTTLe.ledTTLe2.Value)
                         Forms.frmInputLineCheckTTLe.cmdDone.PerformClick()
                     End Sub)
            ' InDialog left the program in Pro mode, so Elite is set again before the second
            ' check.
            EliteMode()
            CloseWhenShown(Function() Forms.frmRotaryEncoder)
            InDialog(Forms.frmMain.EliteOutputLineCheckToolStripMenuItem, Function() Forms.frmOutputLineCheckTTLe,
                     Sub()
                         Dim objCheck As frmOutputLineCheckTTLe = Forms.frmOutputLineCheckTTLe
                         Assert.True(WaitFor(Function() objCheck.txtBitPattern.Text = "0000000000000000", 5))
                         Click(objCheck.ledTTLeOut1)
                         Assert.True(WaitFor(Function() objUnit.Log.Contains("OUT - "), 5))
                         ' The form is closed directly rather than through a button, and the
                         ' dialog still has to end.
                         objCheck.Close()
                     End Sub)
            Assert.Contains("CMD OCTL", objUnit.Log)
            ' TTLe out 1 is the last of the 36 lines.
            Assert.Contains("CMD 0000000000000001" & vbLf & "OUT - 000000000000000000000000000000000001", objUnit.Log)
        End Using
    End Sub

End Class
