' Saves the options form's settings and talks to the device over the shared comPort serial object.
' Most handlers copy control values into stored settings through SaveConfigSettings, then tell the
' user that a restart is needed. DetectJALROTEC and cmdSetSampleRate each set up comPort, open it,
' send a text command and close it again. The booLineComboBoxesShown flag links Lines_Paint with
' the OK and Cancel buttons. Lines_Paint fills the scope-line combo boxes once, and closing the
' form clears the flag so they are filled again next time.
Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    Private Sub cmdApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApply.Click
        'Saves digital line refresh block values
        SaveConfigSettings("Opto1RefreshBlock", chkOpto1.CheckState)
        SaveConfigSettings("Opto2RefreshBlock", chkOpto2.CheckState)
        SaveConfigSettings("Opto3RefreshBlock", chkOpto3.CheckState)
        SaveConfigSettings("Opto4RefreshBlock", chkOpto4.CheckState)
        'Saves audio in smoothing options
        SaveConfigSettings("AudioIn1Smoothing", chkMic1.CheckState)
        SaveConfigSettings("AudioIn2Smoothing", chkMic2.CheckState)
        'Saves com port name
        If cboComPort.Text <> "" Then
            SaveConfigSettings("JALROTECSerialPort", cboComPort.Text)
        End If
        'Save startup mode
        Select Case cboStartupMode.Text
            Case "BBTK v2 Entry"
                SaveConfigSettings("StartupMode", "BBTKv2ENTRY")
            Case "BBTK v2 Pro"
                SaveConfigSettings("StartupMode", "BBTKv2PRO")
            Case "BBTK v2 Elite"
                SaveConfigSettings("StartupMode", "BBTKv2ELITE")
        End Select
        'Give user feedback
        MessageBox.Show("New default options saved." & vbCrLf & vbCrLf & "Note: You will need to restart the PC Software for these to apply.", "Startup Options", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Clearing the flag makes Lines_Paint fill the scope-line combo boxes again the next time
        ' this form is shown.
        booLineComboBoxesShown = False
        Me.Close()

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Cancel clears the flag the same way OK does, so both ways of closing the form reset the
        ' combo-box fill.
        booLineComboBoxesShown = False
        Me.Close()

    End Sub

    Private Sub cmdSetSampleRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetSampleRate.Click

        ' The command is sent only while the connection flag is set. Otherwise the click does
        ' nothing and gives no message.
        If booCOMPortOrJALROTECConnected = True Then
            ' The port is set up again from strCOMPort before each use because DetectJALROTEC may
            ' have pointed the same comPort object at whatever port the combo box showed.
            comPort.PortName = strCOMPort
            comPort.BaudRate = strBaudRate
            comPort.Parity = IO.Ports.Parity.None
            comPort.StopBits = IO.Ports.StopBits.One
            comPort.DataBits = 8
            comPort.Open()

            ' Two line-feed-terminated writes are sent: the SAMR command first, then the rate
            ' exactly as typed in the text box. Whatever text is in the box, including a preset
            ' such as "500", is sent unchanged.
            comPort.Write("SAMR" + vbLf)
            comPort.Write(txtSampleRate.Text + vbLf)
            comPort.Close()


        End If

    End Sub

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        ' Each preset button writes its rate into txtSampleRate. That is the text cmdSetSampleRate
        ' sends, so picking a preset does not reach the device until that button is pressed.
        txtSampleRate.Text = "100"
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        txtSampleRate.Text = "500"
    End Sub

    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        txtSampleRate.Text = "250"
    End Sub

    Private Sub numHours_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numDSCHours.ValueChanged
        ' Any change to the hours, minutes or seconds spinner reruns Check_RunTimeLimit, so all
        ' three handlers behave the same.
        Check_RunTimeLimit()
    End Sub

    Private Sub numMins_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numDSCMins.ValueChanged
        Check_RunTimeLimit()
    End Sub

    Private Sub numSecs_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numDSCSecs.ValueChanged
        Check_RunTimeLimit()
    End Sub

    Private Sub cmdApplyDSC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApplyDSC.Click
        ' Only numDSCRunTimeInSecs is stored here, not the hours, minutes and seconds spinners
        ' themselves.
        SaveConfigSettings("DSCTimeLimit", numDSCRunTimeInSecs.Value)
        MessageBox.Show("New default options saved." & vbCrLf & vbCrLf & "Note: You will need to restart the PC Software for these to apply.", "Startup Options", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub cmdApplyDSCAR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApplyDSCAR.Click
        ' This mirrors the DSC apply, storing the single seconds control under DSCARTimeLimit.
        SaveConfigSettings("DSCARTimeLimit", numDSCARRunTimeInSecs.Value)
        MessageBox.Show("New default options saved." & vbCrLf & vbCrLf & "Note: You will need to restart the PC Software for these to apply.", "Startup Options", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub numDSCARHours_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numDSCARHours.ValueChanged
        Check_RunTimeLimit()
    End Sub

    Private Sub numDSCARMins_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numDSCARMins.ValueChanged
        Check_RunTimeLimit()
    End Sub

    Private Sub numDSCARSecs_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numDSCARSecs.ValueChanged
        Check_RunTimeLimit()
    End Sub

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCheck.Click
        ' The wait cursor covers the check, which blocks the form for about a second because
        ' DetectJALROTEC calls Wait(1000).
        Me.Cursor = Cursors.WaitCursor
        Dim booDetected_ As Boolean = DetectJALROTEC(cboComPort.Text)
        Me.Cursor = Cursors.Default
        ' A successful check is only reported. The port is saved as the default only when the user
        ' presses Apply.
        If booDetected_ = True Then
            MessageBox.Show("A BBTK v2 has been detected on USB/Serial Port: " & cboComPort.Text & "." & vbCrLf & vbCrLf & "To choose this BBTK and port click on Apply to save as default.", "BBTK Detected", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MessageBox.Show("A BBTK v2 has not been detected." & vbCrLf & vbCrLf & "Please ensure that you have installed the USB/Serial Port drivers and that your BBTK v2 is plugged in and powered on. Click Rescan, select a COM port and Check For BBTK." & vbCrLf & vbCrLf & "For further troubleshooting help please consult the user guide.", "BBTK Not Detected", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' The COM-port check: sends CONN on the port and looks for the unit's name in the reply. The
    ''' program also runs it at start on the configured port.
    ''' </summary>
    Public Function DetectJALROTEC(ByVal strPort As String) As Boolean
        ' Both buffers are cleared first so that text left from an earlier exchange cannot contain
        ' "BBTK" and give a false match.
        strBuffer = ""
        rtbReceived.Text = ""
        Dim booDetected_ As Boolean
        Try
            'Initialize the COMPort object
            'Re-initialize the port again, in case it has not been opened for a long time, or that the cable was un-plugged.

            comPort.PortName = strPort
            comPort.BaudRate = strBaudRate
            comPort.Parity = IO.Ports.Parity.None
            comPort.StopBits = IO.Ports.StopBits.One
            comPort.DataBits = 8
            ' With a threshold of 1, the port's DataReceived event can be raised as soon as a
            ' single byte arrives.
            comPort.ReceivedBytesThreshold = 1

            'Now open the port
            comPort.Open()

            'Now send the query "CONN" to the BBTK
            comPort.Write("CONN" & vbCrLf)

            'Wait for successful connection & cleanup by giving 1 second of strBuffers.
            Wait(1000)

            ' InStr returns the 1-based position of the match, or 0 when "BBTK" is absent. Any
            ' nonzero value therefore means the reply contained the name.
            If InStr(strBuffer, "BBTK") <> 0 Then
                booDetected_ = True
            End If
        Catch ex As Exception
        End Try
        ' The port is closed on both the success and the exception path, so the next caller can
        ' open it again.
        comPort.Close()
        Return booDetected_
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Column 1 of sprLineLabels holds the labels, one row per line. Concatenating with ""
        ' turns an empty cell's Nothing into an empty string before it is saved.
        SaveConfigSettings("AudOut1Description", "" & sprLineLabels.Item(1, 0).Value)
        SaveConfigSettings("AudOut2Description", "" & sprLineLabels.Item(1, 1).Value)
        SaveConfigSettings("TTLOut1Description", "" & sprLineLabels.Item(1, 2).Value)
        SaveConfigSettings("TTLOut2Description", "" & sprLineLabels.Item(1, 3).Value)
        SaveConfigSettings("ASC1Description", "" & sprLineLabels.Item(1, 4).Value)
        SaveConfigSettings("ASC2Description", "" & sprLineLabels.Item(1, 5).Value)
        SaveConfigSettings("ASC3Description", "" & sprLineLabels.Item(1, 6).Value)
        SaveConfigSettings("ASC4Description", "" & sprLineLabels.Item(1, 7).Value)
        SaveConfigSettings("AudIn1Description", "" & sprLineLabels.Item(1, 8).Value)
        SaveConfigSettings("AudIn2Description", "" & sprLineLabels.Item(1, 9).Value)
        SaveConfigSettings("TTLIn1Description", "" & sprLineLabels.Item(1, 10).Value)
        SaveConfigSettings("TTLIn2Description", "" & sprLineLabels.Item(1, 11).Value)
        ' The row index matches the order of the keys, for example row 12 is saved as
        ' Opto1Description and row 19 as Keypad4Description.
        SaveConfigSettings("Opto1Description", "" & sprLineLabels.Item(1, 12).Value)
        SaveConfigSettings("Opto2Description", "" & sprLineLabels.Item(1, 13).Value)
        SaveConfigSettings("Opto3Description", "" & sprLineLabels.Item(1, 14).Value)
        SaveConfigSettings("Opto4Description", "" & sprLineLabels.Item(1, 15).Value)
        SaveConfigSettings("Keypad1Description", "" & sprLineLabels.Item(1, 16).Value)
        SaveConfigSettings("Keypad2Description", "" & sprLineLabels.Item(1, 17).Value)
        SaveConfigSettings("Keypad3Description", "" & sprLineLabels.Item(1, 18).Value)
        SaveConfigSettings("Keypad4Description", "" & sprLineLabels.Item(1, 19).Value)
        ' Rows 20 to 35 are read only for the Elite interface, so other models never touch those
        ' grid rows.
        If strInterfaceType = "BBTKv2ELITE" Then
            SaveConfigSettings("TTLeOut1Description", "" & sprLineLabels.Item(1, 20).Value)
            SaveConfigSettings("TTLeOut2Description", "" & sprLineLabels.Item(1, 21).Value)
            SaveConfigSettings("TTLeOut3Description", "" & sprLineLabels.Item(1, 22).Value)
            SaveConfigSettings("TTLeOut4Description", "" & sprLineLabels.Item(1, 23).Value)
            SaveConfigSettings("TTLeOut5Description", "" & sprLineLabels.Item(1, 24).Value)
            SaveConfigSettings("TTLeOut6Description", "" & sprLineLabels.Item(1, 25).Value)
            SaveConfigSettings("TTLeOut7Description", "" & sprLineLabels.Item(1, 26).Value)
            SaveConfigSettings("TTLeOut8Description", "" & sprLineLabels.Item(1, 27).Value)
            SaveConfigSettings("TTLeIn1Description", "" & sprLineLabels.Item(1, 28).Value)
            SaveConfigSettings("TTLeIn2Description", "" & sprLineLabels.Item(1, 29).Value)
            SaveConfigSettings("TTLeIn3Description", "" & sprLineLabels.Item(1, 30).Value)
            SaveConfigSettings("TTLeIn4Description", "" & sprLineLabels.Item(1, 31).Value)
            SaveConfigSettings("TTLeIn5Description", "" & sprLineLabels.Item(1, 32).Value)
            SaveConfigSettings("TTLeIn6Description", "" & sprLineLabels.Item(1, 33).Value)
            SaveConfigSettings("TTLeIn7Description", "" & sprLineLabels.Item(1, 34).Value)
            SaveConfigSettings("TTLeIn8Description", "" & sprLineLabels.Item(1, 35).Value)
        End If
        MessageBox.Show("New default options saved." & vbCrLf & vbCrLf & "Note: You will need to restart the PC Software for these to apply.", "Startup Options", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub Lines_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Lines.Paint
        ' Without this flag, every repaint of the Lines control would insert the default labels
        ' into the combo boxes again.
        If booLineComboBoxesShown = False Then
            booLineComboBoxesShown = True
            ' SelectedText replaces the current selection. This first pass removes any selected
            ' text from all twenty boxes, and the second pass inserts the stored default in its
            ' place.
            cboCustomDiv0.SelectedText = ""
            cboCustomDiv1.SelectedText = ""
            cboCustomDiv2.SelectedText = ""
            cboCustomDiv3.SelectedText = ""
            cboCustomDiv4.SelectedText = ""
            cboCustomDiv5.SelectedText = ""
            cboCustomDiv6.SelectedText = ""
            cboCustomDiv7.SelectedText = ""
            cboCustomDiv8.SelectedText = ""
            cboCustomDiv9.SelectedText = ""
            cboCustomDiv10.SelectedText = ""
            cboCustomDiv11.SelectedText = ""
            cboCustomDiv12.SelectedText = ""
            cboCustomDiv13.SelectedText = ""
            cboCustomDiv14.SelectedText = ""
            cboCustomDiv15.SelectedText = ""
            cboCustomDiv16.SelectedText = ""
            cboCustomDiv17.SelectedText = ""
            cboCustomDiv18.SelectedText = ""
            cboCustomDiv19.SelectedText = ""
            ' strScopeLabelDefaults is read at indexes 0 to 19, one per combo box, so the array
            ' needs at least twenty entries.
            cboCustomDiv0.SelectedText = strScopeLabelDefaults(0)
            cboCustomDiv1.SelectedText = strScopeLabelDefaults(1)
            cboCustomDiv2.SelectedText = strScopeLabelDefaults(2)
            cboCustomDiv3.SelectedText = strScopeLabelDefaults(3)
            cboCustomDiv4.SelectedText = strScopeLabelDefaults(4)
            cboCustomDiv5.SelectedText = strScopeLabelDefaults(5)
            cboCustomDiv6.SelectedText = strScopeLabelDefaults(6)
            cboCustomDiv7.SelectedText = strScopeLabelDefaults(7)
            cboCustomDiv8.SelectedText = strScopeLabelDefaults(8)
            cboCustomDiv9.SelectedText = strScopeLabelDefaults(9)
            cboCustomDiv10.SelectedText = strScopeLabelDefaults(10)
            cboCustomDiv11.SelectedText = strScopeLabelDefaults(11)
            cboCustomDiv12.SelectedText = strScopeLabelDefaults(12)
            cboCustomDiv13.SelectedText = strScopeLabelDefaults(13)
            cboCustomDiv14.SelectedText = strScopeLabelDefaults(14)
            cboCustomDiv15.SelectedText = strScopeLabelDefaults(15)
            cboCustomDiv16.SelectedText = strScopeLabelDefaults(16)
            cboCustomDiv17.SelectedText = strScopeLabelDefaults(17)
            cboCustomDiv18.SelectedText = strScopeLabelDefaults(18)
            cboCustomDiv19.SelectedText = strScopeLabelDefaults(19)
        End If
    End Sub

    Private Sub cmdLineApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLineApply.Click
        ' The control names count from 0 and the keys count from 1, so cboCustomDiv0 is saved as
        ' ScopeLine1 and cboCustomDiv19 as ScopeLine20.
        SaveConfigSettings("ScopeLine1", cboCustomDiv0.Text)
        SaveConfigSettings("ScopeLine2", cboCustomDiv1.Text)
        SaveConfigSettings("ScopeLine3", cboCustomDiv2.Text)
        SaveConfigSettings("ScopeLine4", cboCustomDiv3.Text)
        SaveConfigSettings("ScopeLine5", cboCustomDiv4.Text)
        SaveConfigSettings("ScopeLine6", cboCustomDiv5.Text)
        SaveConfigSettings("ScopeLine7", cboCustomDiv6.Text)
        SaveConfigSettings("ScopeLine8", cboCustomDiv7.Text)
        SaveConfigSettings("ScopeLine9", cboCustomDiv8.Text)
        SaveConfigSettings("ScopeLine10", cboCustomDiv9.Text)
        SaveConfigSettings("ScopeLine11", cboCustomDiv10.Text)
        SaveConfigSettings("ScopeLine12", cboCustomDiv11.Text)
        SaveConfigSettings("ScopeLine13", cboCustomDiv12.Text)
        SaveConfigSettings("ScopeLine14", cboCustomDiv13.Text)
        SaveConfigSettings("ScopeLine15", cboCustomDiv14.Text)
        SaveConfigSettings("ScopeLine16", cboCustomDiv15.Text)
        SaveConfigSettings("ScopeLine17", cboCustomDiv16.Text)
        SaveConfigSettings("ScopeLine18", cboCustomDiv17.Text)
        SaveConfigSettings("ScopeLine19", cboCustomDiv18.Text)
        SaveConfigSettings("ScopeLine20", cboCustomDiv19.Text)
        ' Like the other Apply buttons, this only stores the values. The user is told that they
        ' take effect after a restart.
        MessageBox.Show("New default options saved." & vbCrLf & vbCrLf & "Note: You will need to restart the PC Software for these to apply.", "Startup Options", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


End Class
