' Handles two buttons on an options tab of the form. The first asks for confirmation and then
' restores factory startup values. Each group of values is written into the form's controls first
' and then read back from those controls into SaveConfigSettings, so what is saved always matches
' what is shown. The shared string strInterfaceType decides whether the extra expansion-line
' descriptions are written and saved. The second button rebuilds the serial port list and then
' puts the port held in strCOMPort back into the combo box.
Imports System.IO.Ports

Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets methods on this form bind to the tab page's events through Handles clauses.
    ''' </summary>
    Friend WithEvents JALROTEC As System.Windows.Forms.TabPage

#Region "JALROTEC"

#Region "buttons"
    ''' <summary>
    ''' Bound to the cmdBBTK button's Click event, whatever the method name says. Nothing is changed
    ''' or saved unless the user answers Yes.
    ''' </summary>
    Private Sub cmdJALROTEC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBBTK.Click
        ' YesNoCancel with Button3 as the default makes Enter choose Cancel. No and Cancel both
        ' fall through to End Sub with every control and setting left as it was.
        If MessageBox.Show("Are you sure you want to load the factory default startup values?" & vbNewLine & vbNewLine & "Note: You will need to restart the PC Software for these to apply.", "Startup Options", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3) = Windows.Forms.DialogResult.Yes Then

            Me.Cursor = Cursors.Default
            'set the default Refresh Blocking setting for the opto triggered lines
            chkOpto1.CheckState = CheckState.Checked
            ' The four opto refresh-block boxes and the two mic smoothing boxes are all turned on.
            ' Their CheckState values are passed straight to SaveConfigSettings under a key per
            ' line.
            chkOpto2.CheckState = CheckState.Checked
            chkOpto3.CheckState = CheckState.Checked
            chkOpto4.CheckState = CheckState.Checked
            SaveConfigSettings("Opto1RefreshBlock", chkOpto1.CheckState)
            SaveConfigSettings("Opto2RefreshBlock", chkOpto2.CheckState)
            SaveConfigSettings("Opto3RefreshBlock", chkOpto3.CheckState)
            SaveConfigSettings("Opto4RefreshBlock", chkOpto4.CheckState)
            'set the default smoothing for the mic triggered lines
            chkMic1.CheckState = CheckState.Checked
            chkMic2.CheckState = CheckState.Checked
            SaveConfigSettings("AudioIn1Smoothing", chkMic1.CheckState)
            SaveConfigSettings("AudioIn2Smoothing", chkMic2.CheckState)
            ' The twenty scope slots are filled in reverse: inputs first, keypad 4 down to mic 1,
            ' then outputs, act close 4 down to sounder 1. Assigning Text puts these labels in the
            ' boxes whether or not they appear in the drop-down items.
            cboCustomDiv0.Text = "Keypad 4"
            cboCustomDiv1.Text = "Keypad 3"
            cboCustomDiv2.Text = "Keypad 2"
            cboCustomDiv3.Text = "Keypad 1"
            cboCustomDiv4.Text = "Opto 4"
            cboCustomDiv5.Text = "Opto 3"
            cboCustomDiv6.Text = "Opto 2"
            cboCustomDiv7.Text = "Opto 1"
            cboCustomDiv8.Text = "TTL in 2"
            cboCustomDiv9.Text = "TTL in 1"
            cboCustomDiv10.Text = "Mic 2"
            cboCustomDiv11.Text = "Mic 1"
            cboCustomDiv12.Text = "Act close 4"
            cboCustomDiv13.Text = "Act close 3"
            cboCustomDiv14.Text = "Act close 2"
            cboCustomDiv15.Text = "Act close 1"
            cboCustomDiv16.Text = "TTL out 2"
            cboCustomDiv17.Text = "TTL out 1"
            cboCustomDiv18.Text = "Sounder 2"
            cboCustomDiv19.Text = "Sounder 1"

            ' Key numbers run one ahead of the control index. For example, cboCustomDiv4, set to
            ' "Opto 4" above, is saved as ScopeLine5, and cboCustomDiv19 as ScopeLine20.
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

            'set the default descriptions for the Auditory (audio out and in) lines
            sprLineLabels.Item(1, 0).Value = "Audio output 1 generates a tone on the JALROTEC sounder."
            ' Column 1 of sprLineLabels holds the description text. Rows 0 to 19 are filled for
            ' every interface type: two audio outputs, two TTL outputs, four switch-closure
            ' outputs, two audio inputs, two TTL inputs, four opto detectors and four keypad
            ' buttons.
            sprLineLabels.Item(1, 1).Value = "Audio output 2 generates a tone on the JALROTEC sounder."
            sprLineLabels.Item(1, 2).Value = "TTL output 1 generates a digital signal."
            sprLineLabels.Item(1, 3).Value = "TTL output 2 generates a digital signal."
            sprLineLabels.Item(1, 4).Value = "Active Switch Closure output 1 generates a key down."
            sprLineLabels.Item(1, 5).Value = "Active Switch Closure output 2 generates a key down."
            sprLineLabels.Item(1, 6).Value = "Active Switch Closure output 3 generates a key down."
            sprLineLabels.Item(1, 7).Value = "Active Switch Closure output 4 generates a key down."
            sprLineLabels.Item(1, 8).Value = "Audio input 1 triggered by a JALROTEC Mic."
            sprLineLabels.Item(1, 9).Value = "Audio input 2 triggered by a JALROTEC Mic."
            sprLineLabels.Item(1, 10).Value = "TTL input 1 triggered by a digital signal."
            sprLineLabels.Item(1, 11).Value = "TTL input 2 triggered by a digital signal."
            'set the default description for the opto lines
            sprLineLabels.Item(1, 12).Value = "Opto-detector 1 triggered by an active screen region."
            sprLineLabels.Item(1, 13).Value = "Opto-detector 2 triggered by an active screen region."
            sprLineLabels.Item(1, 14).Value = "Opto-detector 3 triggered by an active screen region."
            sprLineLabels.Item(1, 15).Value = "Opto-detector 4 triggered by an active screen region."
            'set the default description for the keypad lines
            sprLineLabels.Item(1, 16).Value = "Button 1 of the JALROTEC Response Pad triggered when pressed."
            sprLineLabels.Item(1, 17).Value = "Button 2 of the JALROTEC Response Pad triggered when pressed."
            sprLineLabels.Item(1, 18).Value = "Button 3 of the JALROTEC Response Pad triggered when pressed."
            sprLineLabels.Item(1, 19).Value = "Button 4 of the JALROTEC Response Pad triggered when pressed."

            ' Only this exact interface string adds rows 20 to 35: eight expansion outputs
            ' followed by eight expansion inputs. For any other type those rows are neither
            ' touched nor saved.
            If strInterfaceType = "BBTKv2ELITE" Then
                sprLineLabels.Item(1, 20).Value = "TTL expansion output 1 generates a digital signal."
                sprLineLabels.Item(1, 21).Value = "TTL expansion output 2 generates a digital signal."
                sprLineLabels.Item(1, 22).Value = "TTL expansion output 3 generates a digital signal."
                sprLineLabels.Item(1, 23).Value = "TTL expansion output 4 generates a digital signal."
                sprLineLabels.Item(1, 24).Value = "TTL expansion output 5 generates a digital signal."
                sprLineLabels.Item(1, 25).Value = "TTL expansion output 6 generates a digital signal."
                sprLineLabels.Item(1, 26).Value = "TTL expansion output 7 generates a digital signal."
                sprLineLabels.Item(1, 27).Value = "TTL expansion output 8 generates a digital signal."
                sprLineLabels.Item(1, 28).Value = "TTL expansion input 1 triggered by a digital signal."
                sprLineLabels.Item(1, 29).Value = "TTL expansion input 2 triggered by a digital signal."
                sprLineLabels.Item(1, 30).Value = "TTL expansion input 3 triggered by a digital signal."
                sprLineLabels.Item(1, 31).Value = "TTL expansion input 4 triggered by a digital signal."
                sprLineLabels.Item(1, 32).Value = "TTL expansion input 5 triggered by a digital signal."
                sprLineLabels.Item(1, 33).Value = "TTL expansion input 6 triggered by a digital signal."
                sprLineLabels.Item(1, 34).Value = "TTL expansion input 7 triggered by a digital signal."
                sprLineLabels.Item(1, 35).Value = "TTL expansion input 8 triggered by a digital signal."
            End If

            ' Each cell Value is an Object. Concatenating it with "" turns Nothing into an empty
            ' string and any other value into text, so SaveConfigSettings always gets a String.
            ' Row order here matches the order used when the rows were filled. For example, row 12
            ' is saved as Opto1Description.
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
            SaveConfigSettings("Opto1Description", "" & sprLineLabels.Item(1, 12).Value)
            SaveConfigSettings("Opto2Description", "" & sprLineLabels.Item(1, 13).Value)
            SaveConfigSettings("Opto3Description", "" & sprLineLabels.Item(1, 14).Value)
            SaveConfigSettings("Opto4Description", "" & sprLineLabels.Item(1, 15).Value)
            SaveConfigSettings("Keypad1Description", "" & sprLineLabels.Item(1, 16).Value)
            SaveConfigSettings("Keypad2Description", "" & sprLineLabels.Item(1, 17).Value)
            SaveConfigSettings("Keypad3Description", "" & sprLineLabels.Item(1, 18).Value)
            SaveConfigSettings("Keypad4Description", "" & sprLineLabels.Item(1, 19).Value)
            'we need to save the TTL Expansion Lines descriptions
            If strInterfaceType = "BBTKv2ELITE" Then
                ' The same condition as above keeps the expansion saves paired with the rows that
                ' were just filled. Rows 20 to 27 map to TTLeOut1 to TTLeOut8, and rows 28 to 35
                ' map to TTLeIn1 to TTLeIn8.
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
            ' Both time limits are reset to zero minutes and thirty seconds in their minute and
            ' second boxes.
            numDSCMins.Value = 0
            numDSCSecs.Value = 30
            numDSCARMins.Value = 0
            numDSCARSecs.Value = 30
            ' The saved values are read from the separate RunTimeInSecs controls, not from the
            ' minute and second boxes set just above.
            SaveConfigSettings("DSCTimeLimit", numDSCRunTimeInSecs.Value)
            SaveConfigSettings("DSCARTimeLimit", numDSCARRunTimeInSecs.Value)
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds the port drop-down from the ports the system reports right now. The previous
    ''' entries are cleared first, so ports that have disappeared do not linger.
    ''' </summary>
    Private Sub cmdRescan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRescan.Click

        ' GetPortNames returns a String array, which is held here as a plain Array and indexed
        ' late-bound in the loop.
        Dim portArray As Array
        cboComPort.Items.Clear()
        ' If no ports exist, the array is empty and UBound returns -1. The loop body then never
        ' runs, and the list stays empty.
        portArray = SerialPort.GetPortNames
        ' The wait cursor stays up for the whole loop, since Wait(100) runs once per port before
        ' each add. The total delay therefore grows with the number of ports found.
        Me.Cursor = Cursors.WaitCursor
        For i = 0 To UBound(portArray, 1)
            Wait(100)
            cboComPort.Items.Add(portArray(i))
            Try
            Catch
            End Try
        Next
        ' The cursor is restored only after the last port has been added.
        Me.Cursor = Cursors.Default

        ' After the list is rebuilt, the combo box text is set back to the port stored in
        ' strCOMPort, so the earlier choice is shown again.
        cboComPort.Text = strCOMPort


    End Sub

#End Region

    ''' <summary>
    ''' Declares a method signature that takes one String. The brackets around text mark it as a
    ''' plain identifier for the parameter name.
    ''' </summary>
    Delegate Sub SetTextCallback(ByVal [text] As String)


#End Region


End Class
