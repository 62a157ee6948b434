' Lets the user choose which signal label sits on each of 20 custom y-axis divisions of the
' frmScopeNEW scope, using the combo boxes cboCustomDiv0 to cboCustomDiv19. Combo N always feeds
' division N. Preview and Done copy the combo texts into frmScopeNEW.yAxis.CustomDivisions, call
' CheckLineLabelColour and then ScopePlot. Done also turns each chosen label into a per-channel
' description string through the shared parallel arrays strScopeLineLabelConfig and
' strScopeLineDescriptionConfig before closing. Cancel puts back the labels held in
' strCurrentLineLabels, so it undoes anything Preview pushed to the scope.
Imports SelroNex
Partial Public Class frmLineArranger
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Owner-draw handler for the first combo's list only. It paints input names (Keypad, Opto, TTL
    ''' in, Mic) in green and output names (Act close, TTL out, Sounder) in red. Text that matches
    ''' none of these names is not drawn by this handler.
    ''' </summary>
    Private Sub cboCustomDiv0_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles cboCustomDiv0.DrawItem
        ' Index is -1 when there is no item to paint, for example an empty list or no selection.
        ' Exiting here keeps Items(e.Index) from throwing.
        If e.Index < 0 Then Exit Sub
        ' The Rectangle in e.Bounds widens implicitly to RectangleF, which selects the DrawString
        ' overload that lays the text out inside the item's rectangle.
        Dim rect As RectangleF = e.Bounds
        Dim sText As String = cboCustomDiv0.GetItemText(cboCustomDiv0.Items(e.Index))

        ' A new font is created for every item painted and released at the end of the handler.
        ' This stops each redraw from leaking a GDI font handle.
        Dim font1 As New System.Drawing.Font("Microsoft Sans Serif", 8.25, FontStyle.Regular)

        ' Each test compares the whole item text, so only exact label strings are coloured. The
        ' separate If blocks never overlap because a string can equal just one literal.
        If sText = "Keypad 4" Then
            e.Graphics.DrawString(sText, font1, Brushes.Green, rect)
        End If
        If sText = "Keypad 3" Then
            e.Graphics.DrawString(sText, font1, Brushes.Green, rect)
        End If
        If sText = "Keypad 2" Then
            e.Graphics.DrawString(sText, font1, Brushes.Green, rect)
        End If
        If sText = "Keypad 1" Then
            e.Graphics.DrawString(sText, font1, Brushes.Green, rect)
        End If
        If sText = "Opto 4" Then
            e.Graphics.DrawString(sText, font1, Brushes.Green, rect)
        End If
        If sText = "Opto 3" Then
            e.Graphics.DrawString(sText, font1, Brushes.Green, rect)
        End If
        If sText = "Opto 2" Then
            e.Graphics.DrawString(sText, font1, Brushes.Green, rect)
        End If
        If sText = "Opto 1" Then
            e.Graphics.DrawString(sText, font1, Brushes.Green, rect)
        End If
        If sText = "TTL in 2" Then
            e.Graphics.DrawString(sText, font1, Brushes.Green, rect)
        End If
        If sText = "TTL in 1" Then
            e.Graphics.DrawString(sText, font1, Brushes.Green, rect)
        End If
        If sText = "Mic 2" Then
            e.Graphics.DrawString(sText, font1, Brushes.Green, rect)
        End If
        If sText = "Mic 1" Then
            e.Graphics.DrawString(sText, font1, Brushes.Green, rect)
        End If
        ' Output-type labels start here and are painted red instead of green.
        If sText = "Act close 4" Then
            e.Graphics.DrawString(sText, font1, Brushes.Red, rect)
        End If
        If sText = "Act close 3" Then
            e.Graphics.DrawString(sText, font1, Brushes.Red, rect)
        End If
        If sText = "Act close 2" Then
            e.Graphics.DrawString(sText, font1, Brushes.Red, rect)
        End If
        If sText = "Act close 1" Then
            e.Graphics.DrawString(sText, font1, Brushes.Red, rect)
        End If
        If sText = "TTL out 2" Then
            e.Graphics.DrawString(sText, font1, Brushes.Red, rect)
        End If
        If sText = "TTL out 1" Then
            e.Graphics.DrawString(sText, font1, Brushes.Red, rect)
        End If
        If sText = "Sounder 2" Then
            e.Graphics.DrawString(sText, font1, Brushes.Red, rect)
        End If
        If sText = "Sounder 1" Then
            e.Graphics.DrawString(sText, font1, Brushes.Red, rect)
        End If

        ' Disposed after all DrawString calls, because they still need the font.
        font1.Dispose()
    End Sub

    ''' <summary>
    ''' Applies the current selections to the scope without closing the form. Descriptions are left
    ''' alone, so Cancel can still restore the earlier labels.
    ''' </summary>
    Private Sub cmdPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPreview.Click
        ' Division indices 0 to 19 are written, so CustomDivisions must hold at least 20 entries
        ' or the assignment throws.
        frmScopeNEW.yAxis.CustomDivisions(0).Text = cboCustomDiv0.Text
        frmScopeNEW.yAxis.CustomDivisions(1).Text = cboCustomDiv1.Text
        frmScopeNEW.yAxis.CustomDivisions(2).Text = cboCustomDiv2.Text
        frmScopeNEW.yAxis.CustomDivisions(3).Text = cboCustomDiv3.Text
        frmScopeNEW.yAxis.CustomDivisions(4).Text = cboCustomDiv4.Text
        frmScopeNEW.yAxis.CustomDivisions(5).Text = cboCustomDiv5.Text
        frmScopeNEW.yAxis.CustomDivisions(6).Text = cboCustomDiv6.Text
        frmScopeNEW.yAxis.CustomDivisions(7).Text = cboCustomDiv7.Text
        frmScopeNEW.yAxis.CustomDivisions(8).Text = cboCustomDiv8.Text
        frmScopeNEW.yAxis.CustomDivisions(9).Text = cboCustomDiv9.Text
        frmScopeNEW.yAxis.CustomDivisions(10).Text = cboCustomDiv10.Text
        frmScopeNEW.yAxis.CustomDivisions(11).Text = cboCustomDiv11.Text
        frmScopeNEW.yAxis.CustomDivisions(12).Text = cboCustomDiv12.Text
        frmScopeNEW.yAxis.CustomDivisions(13).Text = cboCustomDiv13.Text
        frmScopeNEW.yAxis.CustomDivisions(14).Text = cboCustomDiv14.Text
        frmScopeNEW.yAxis.CustomDivisions(15).Text = cboCustomDiv15.Text
        frmScopeNEW.yAxis.CustomDivisions(16).Text = cboCustomDiv16.Text
        frmScopeNEW.yAxis.CustomDivisions(17).Text = cboCustomDiv17.Text
        frmScopeNEW.yAxis.CustomDivisions(18).Text = cboCustomDiv18.Text
        frmScopeNEW.yAxis.CustomDivisions(19).Text = cboCustomDiv19.Text

        ' Runs after all 20 labels are assigned and before ScopePlot, so whatever it updates on
        ' the scope form is in place when the plot redraws.
        frmScopeNEW.CheckLineLabelColour()
        frmScopeNEW.ScopePlot()
    End Sub

    ''' <summary>
    ''' Commits the selections. It performs the same label copy and redraw as Preview, then resolves
    ''' descriptions and closes.
    ''' </summary>
    Private Sub cmdDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDone.Click
        frmScopeNEW.yAxis.CustomDivisions(0).Text = cboCustomDiv0.Text
        frmScopeNEW.yAxis.CustomDivisions(1).Text = cboCustomDiv1.Text
        frmScopeNEW.yAxis.CustomDivisions(2).Text = cboCustomDiv2.Text
        frmScopeNEW.yAxis.CustomDivisions(3).Text = cboCustomDiv3.Text
        frmScopeNEW.yAxis.CustomDivisions(4).Text = cboCustomDiv4.Text
        frmScopeNEW.yAxis.CustomDivisions(5).Text = cboCustomDiv5.Text
        frmScopeNEW.yAxis.CustomDivisions(6).Text = cboCustomDiv6.Text
        frmScopeNEW.yAxis.CustomDivisions(7).Text = cboCustomDiv7.Text
        frmScopeNEW.yAxis.CustomDivisions(8).Text = cboCustomDiv8.Text
        frmScopeNEW.yAxis.CustomDivisions(9).Text = cboCustomDiv9.Text
        frmScopeNEW.yAxis.CustomDivisions(10).Text = cboCustomDiv10.Text
        frmScopeNEW.yAxis.CustomDivisions(11).Text = cboCustomDiv11.Text
        frmScopeNEW.yAxis.CustomDivisions(12).Text = cboCustomDiv12.Text
        frmScopeNEW.yAxis.CustomDivisions(13).Text = cboCustomDiv13.Text
        frmScopeNEW.yAxis.CustomDivisions(14).Text = cboCustomDiv14.Text
        frmScopeNEW.yAxis.CustomDivisions(15).Text = cboCustomDiv15.Text
        frmScopeNEW.yAxis.CustomDivisions(16).Text = cboCustomDiv16.Text
        frmScopeNEW.yAxis.CustomDivisions(17).Text = cboCustomDiv17.Text
        frmScopeNEW.yAxis.CustomDivisions(18).Text = cboCustomDiv18.Text
        frmScopeNEW.yAxis.CustomDivisions(19).Text = cboCustomDiv19.Text

        frmScopeNEW.CheckLineLabelColour()
        frmScopeNEW.ScopePlot()

        ' Each block scans label entries 1 to 36; index 0 is never examined. When a label matches,
        ' the description at the same index is copied. The loop does not stop at the first match,
        ' so if a label repeats, the highest matching index wins. If nothing matches, the target
        ' description keeps its previous value. Example: if cboCustomDiv19.Text equals
        ' strScopeLineLabelConfig(7), strRTLAudOut1Description becomes
        ' strScopeLineDescriptionConfig(7).
        Dim ctrl As String
        ' Divisions map to descriptions in reverse order: 19 feeds AudOut1 and 18 feeds AudOut2,
        ' down to division 0, which feeds Keypad4.
        ctrl = cboCustomDiv19.Text
        Dim counter As Integer
        ' Both config arrays must have an upper bound of at least 36.
        For counter = 1 To 36
            If ctrl = strScopeLineLabelConfig(counter) Then strRTLAudOut1Description = strScopeLineDescriptionConfig(counter)
        Next counter

        ctrl = cboCustomDiv18.Text
        For counter = 1 To 36
            If ctrl = strScopeLineLabelConfig(counter) Then strRTLAudOut2Description = strScopeLineDescriptionConfig(counter)
        Next counter

        ' Divisions 17 and 16 feed TTLOut1 and TTLOut2.
        ctrl = cboCustomDiv17.Text
        For counter = 1 To 36
            If ctrl = strScopeLineLabelConfig(counter) Then strRTLTTLOut1Description = strScopeLineDescriptionConfig(counter)
        Next counter

        ctrl = cboCustomDiv16.Text
        For counter = 1 To 36
            If ctrl = strScopeLineLabelConfig(counter) Then strRTLTTLOut2Description = strScopeLineDescriptionConfig(counter)
        Next counter

        ' Divisions 15 down to 12 feed ASC1 through ASC4.
        ctrl = cboCustomDiv15.Text
        For counter = 1 To 36
            If ctrl = strScopeLineLabelConfig(counter) Then strRTLASC1Description = strScopeLineDescriptionConfig(counter)
        Next counter

        ctrl = cboCustomDiv14.Text
        For counter = 1 To 36
            If ctrl = strScopeLineLabelConfig(counter) Then strRTLASC2Description = strScopeLineDescriptionConfig(counter)
        Next counter

        ctrl = cboCustomDiv13.Text
        For counter = 1 To 36
            If ctrl = strScopeLineLabelConfig(counter) Then strRTLASC3Description = strScopeLineDescriptionConfig(counter)
        Next counter

        ctrl = cboCustomDiv12.Text
        For counter = 1 To 36
            If ctrl = strScopeLineLabelConfig(counter) Then strRTLASC4Description = strScopeLineDescriptionConfig(counter)
        Next counter

        ' Divisions 11 and 10 feed AudIn1 and AudIn2; divisions 9 and 8 then feed TTLIn1 and
        ' TTLIn2.
        ctrl = cboCustomDiv11.Text
        For counter = 1 To 36
            If ctrl = strScopeLineLabelConfig(counter) Then strRTLAudIn1Description = strScopeLineDescriptionConfig(counter)
        Next counter

        ctrl = cboCustomDiv10.Text
        For counter = 1 To 36
            If ctrl = strScopeLineLabelConfig(counter) Then strRTLAudIn2Description = strScopeLineDescriptionConfig(counter)
        Next counter

        ctrl = cboCustomDiv9.Text
        For counter = 1 To 36
            If ctrl = strScopeLineLabelConfig(counter) Then strRTLTTLIn1Description = strScopeLineDescriptionConfig(counter)
        Next counter

        ctrl = cboCustomDiv8.Text
        For counter = 1 To 36
            If ctrl = strScopeLineLabelConfig(counter) Then strRTLTTLIn2Description = strScopeLineDescriptionConfig(counter)
        Next counter

        ' Divisions 7 down to 4 feed Opto1 through Opto4.
        ctrl = cboCustomDiv7.Text
        For counter = 1 To 36
            If ctrl = strScopeLineLabelConfig(counter) Then strRTLOpto1Description = strScopeLineDescriptionConfig(counter)
        Next counter

        ctrl = cboCustomDiv6.Text
        For counter = 1 To 36
            If ctrl = strScopeLineLabelConfig(counter) Then strRTLOpto2Description = strScopeLineDescriptionConfig(counter)
        Next counter

        ctrl = cboCustomDiv5.Text
        For counter = 1 To 36
            If ctrl = strScopeLineLabelConfig(counter) Then strRTLOpto3Description = strScopeLineDescriptionConfig(counter)
        Next counter

        ctrl = cboCustomDiv4.Text
        For counter = 1 To 36
            If ctrl = strScopeLineLabelConfig(counter) Then strRTLOpto4Description = strScopeLineDescriptionConfig(counter)
        Next counter

        ' Divisions 3 down to 0 feed Keypad1 through Keypad4, so the combo that DrawItem colours
        ' feeds Keypad4.
        ctrl = cboCustomDiv3.Text
        For counter = 1 To 36
            If ctrl = strScopeLineLabelConfig(counter) Then strRTLKeypad1Description = strScopeLineDescriptionConfig(counter)
        Next counter

        ctrl = cboCustomDiv2.Text
        For counter = 1 To 36
            If ctrl = strScopeLineLabelConfig(counter) Then strRTLKeypad2Description = strScopeLineDescriptionConfig(counter)
        Next counter

        ctrl = cboCustomDiv1.Text
        For counter = 1 To 36
            If ctrl = strScopeLineLabelConfig(counter) Then strRTLKeypad3Description = strScopeLineDescriptionConfig(counter)
        Next counter

        ctrl = cboCustomDiv0.Text
        For counter = 1 To 36
            If ctrl = strScopeLineLabelConfig(counter) Then strRTLKeypad4Description = strScopeLineDescriptionConfig(counter)
        Next counter

        ' Closing comes only after every description has been resolved.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Reverts the scope to the labels saved in strCurrentLineLabels, entries 0 to 19, which
    ''' reverses any earlier Preview. Description variables are not touched.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' strCurrentLineLabels must hold at least 20 entries with the labels as they were before
        ' editing. Otherwise Cancel writes whatever those entries contain.
        frmScopeNEW.yAxis.CustomDivisions(0).Text = strCurrentLineLabels(0)
        frmScopeNEW.yAxis.CustomDivisions(1).Text = strCurrentLineLabels(1)
        frmScopeNEW.yAxis.CustomDivisions(2).Text = strCurrentLineLabels(2)
        frmScopeNEW.yAxis.CustomDivisions(3).Text = strCurrentLineLabels(3)
        frmScopeNEW.yAxis.CustomDivisions(4).Text = strCurrentLineLabels(4)
        frmScopeNEW.yAxis.CustomDivisions(5).Text = strCurrentLineLabels(5)
        frmScopeNEW.yAxis.CustomDivisions(6).Text = strCurrentLineLabels(6)
        frmScopeNEW.yAxis.CustomDivisions(7).Text = strCurrentLineLabels(7)
        frmScopeNEW.yAxis.CustomDivisions(8).Text = strCurrentLineLabels(8)
        frmScopeNEW.yAxis.CustomDivisions(9).Text = strCurrentLineLabels(9)
        frmScopeNEW.yAxis.CustomDivisions(10).Text = strCurrentLineLabels(10)
        frmScopeNEW.yAxis.CustomDivisions(11).Text = strCurrentLineLabels(11)
        frmScopeNEW.yAxis.CustomDivisions(12).Text = strCurrentLineLabels(12)
        frmScopeNEW.yAxis.CustomDivisions(13).Text = strCurrentLineLabels(13)
        frmScopeNEW.yAxis.CustomDivisions(14).Text = strCurrentLineLabels(14)
        frmScopeNEW.yAxis.CustomDivisions(15).Text = strCurrentLineLabels(15)
        frmScopeNEW.yAxis.CustomDivisions(16).Text = strCurrentLineLabels(16)
        frmScopeNEW.yAxis.CustomDivisions(17).Text = strCurrentLineLabels(17)
        frmScopeNEW.yAxis.CustomDivisions(18).Text = strCurrentLineLabels(18)
        frmScopeNEW.yAxis.CustomDivisions(19).Text = strCurrentLineLabels(19)

        ' The scope is recoloured and replotted so the restored labels show before the form
        ' closes.
        frmScopeNEW.CheckLineLabelColour()
        frmScopeNEW.ScopePlot()
        ' Closing after the redraw leaves the scope showing the reverted state.
        Me.Close()
    End Sub

End Class
