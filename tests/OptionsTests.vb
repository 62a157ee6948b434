''' <summary>Options (frmOptions) and the debug console (frmDebugTest).</summary>
Public Class OptionsTests

    <Fact>
    Public Sub AppliedTimeLimitIsSavedAndInForce()
        Dim lstMessages As List(Of String) = AnswerMessageBoxes(DialogResult.OK)
        ' The saved limit is kept so that Finally can put the config back.
        Dim strSaved As String = Configuration.ConfigurationManager.OpenExeConfiguration(Configuration.ConfigurationUserLevel.None).AppSettings.Settings("DSCTimeLimit").Value
        Try
            InDialog(Forms.frmMain.OptionsToolStripMenuItem, Function() Forms.frmOptions,
                     Sub()
                         Dim objOptions As frmOptions = Forms.frmOptions
                         objOptions.tabOptions.SelectedTab = objOptions.DSC
                         objOptions.numDSCHours.Value = 1
                         objOptions.numDSCMins.Value = 2
                         objOptions.numDSCSecs.Value = 5
                         ' The total in seconds follows the three fields: 1 h + 2 min + 5 s = 3600
                         ' + 120 + 5 = 3725.
                         Assert.Equal(3725D, objOptions.numDSCRunTimeInSecs.Value)
                         objOptions.cmdApplyDSC.PerformClick()
                         objOptions.cmdOK.PerformClick()
                     End Sub)
            Assert.Contains(lstMessages, Function(m) m.Contains("New default options saved."))
            ' 3725 must be in the config on disk, stored as seconds and not as the three fields.
            Assert.Equal("3725", Configuration.ConfigurationManager.OpenExeConfiguration(Configuration.ConfigurationUserLevel.None).AppSettings.Settings("DSCTimeLimit").Value)
            ' optDefaultDSCTimeLimit is the value the program runs with. It must change together
            ' with the config.
            Assert.Equal(3725, CInt(optDefaultDSCTimeLimit))
            ' The next Options window reads back what was saved.
            InDialog(Forms.frmMain.OptionsToolStripMenuItem, Function() Forms.frmOptions,
                     Sub()
                         Assert.Equal(2D, Forms.frmOptions.numDSCMins.Value)
                         Forms.frmOptions.cmdCancel.PerformClick()
                     End Sub)
            ' The Elite DSCAR window splits the same limit into 1 h 2 min 5 s.
            EliteMode()
            InDialog(Forms.frmMain.EliteDigitalStimulusCaptureAndResponseDSCARToolStripMenuItem, Function() Forms.frmDSCARTTLe,
                     Sub()
                         ' 3725 s splits back into 1 h, 2 min and 5 s.
                         Assert.Equal({1D, 2D, 5D}, {Forms.frmDSCARTTLe.numHours.Value, Forms.frmDSCARTTLe.numMins.Value, Forms.frmDSCARTTLe.numSecs.Value})
                         Forms.frmDSCARTTLe.Close()
                     End Sub)
        Finally
            ' ProMode and LoadConfigSettings reset both the mode and the module settings that
            ' later tests read.
            ProMode()
            SaveConfigSettings("DSCTimeLimit", strSaved)
            LoadConfigSettings()
        End Try
    End Sub

    <Fact>
    Public Sub ComPortCheckFindsTheUnitAndTheConsoleReadsItsFirmware()
        Using objUnit As New UnitStandIn()
            Dim lstMessages As List(Of String) = AnswerMessageBoxes(DialogResult.OK)
            Dim strSaved As String = Configuration.ConfigurationManager.OpenExeConfiguration(Configuration.ConfigurationUserLevel.None).AppSettings.Settings("JALROTECSerialPort").Value
            Dim strFirmware As String = Nothing
            Try
                InDialog(Forms.frmMain.OptionsToolStripMenuItem, Function() Forms.frmOptions,
                         Sub()
                             Forms.frmOptions.tabOptions.SelectedTab = Forms.frmOptions.BBTK
                             ' objUnit.Link is typed as the port name, so Check talks to objUnit
                             ' and Apply stores that name.
                             Forms.frmOptions.cboComPort.Text = objUnit.Link
                             Forms.frmOptions.cmdCheck.PerformClick()
                             Forms.frmOptions.cmdApply.PerformClick()
                             Forms.frmOptions.cmdOK.PerformClick()
                         End Sub)
                ' The detection message must name the port that answered.
                Assert.Contains(lstMessages, Function(m) m.StartsWith("BBTK Detected: ") AndAlso m.Contains(objUnit.Link))
                ' The port applied is the one the program now uses, and the one the console reads back.
                Assert.Equal(objUnit.Link, strCOMPort)
                InDialog(Forms.frmMain.DEBUGToolStripMenuItem, Function() Forms.frmDebugTest,
                         Sub()
                             Forms.frmDebugTest.txtSend.Text = "FIRM"
                             Forms.frmDebugTest.cmdSend.PerformClick()
                             ' The reply ends with a semicolon; the text is read only once one has
                             ' arrived.
                             WaitFor(Function() Forms.frmDebugTest.rtbReceived.Text.Contains(";"), 5)
                             strFirmware = Forms.frmDebugTest.rtbReceived.Text
                             Forms.frmDebugTest.cmdDone.PerformClick()
                         End Sub)
            Finally
                ' The saved port is restored even when an assert fails.
                SaveConfigSettings("JALROTECSerialPort", strSaved)
            End Try
            Assert.StartsWith("20160301;", strFirmware)
        End Using
    End Sub

End Class
