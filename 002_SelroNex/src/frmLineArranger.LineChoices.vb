' Twenty combo boxes each name one custom division (labelled line) on the Y axis of the preview
' graph. When a combo's selection changes, its handler passes its own index to CheckPreviewGraph.
' CheckPreviewGraph copies that combo's text into the division at the same index, recolours all
' twenty divisions, then calls ScopePlot. CheckLineLabelColour reads the shared strInterfaceType
' field and colours each label green when its text appears in that interface's list of line names,
' and red otherwise. The order matters: text is set first so the recolour judges the new name, and
' ScopePlot runs only after labels and colours are final.
Imports NationalInstruments.UI

Partial Public Class frmLineArranger
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Walks divisions 0 to 19 of YAxis1 and gives each a colour, so the axis must hold at least
    ''' twenty custom divisions or indexing past the end throws. Matching is an exact comparison of
    ''' the division's Text against fixed names. If strInterfaceType is none of the four recognised
    ''' values, neither block runs and every label keeps whatever colour it already had.
    ''' </summary>
    Public Sub CheckLineLabelColour()
        Dim intLoop As Integer

        ' The three BBTKv2 variants (ELITE, PRO, ENTRY) share one list of valid line names. The
        ' mBBTKv2 check below is a separate If, but the strings differ, so at most one block runs
        ' per call.
        If strInterfaceType = "BBTKv2ELITE" Or strInterfaceType = "BBTKv2PRO" Or strInterfaceType = "BBTKv2ENTRY" Then
            For intLoop = 0 To 19
                ' Green list for the BBTKv2 variants, twenty names: Keypad 1-4, Opto 1-4, TTL in
                ' 1-2, Mic 1-2 and TTLe in 1-8. For example, a division reading "Opto 3" turns
                ' green. "Button 1" turns red here, although the mBBTKv2 block would make it
                ' green.
                If CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "Keypad 4" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "Keypad 3" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "Keypad 2" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "Keypad 1" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "Opto 4" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "Opto 3" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "Opto 2" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "Opto 1" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "TTL in 2" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "TTL in 1" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "Mic 2" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "Mic 1" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "TTLe in 1" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "TTLe in 2" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "TTLe in 3" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "TTLe in 4" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "TTLe in 5" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "TTLe in 6" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "TTLe in 7" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "TTLe in 8" Then
                    ' Label and tick are always set together, so a division's text and its tick
                    ' mark never show different colours.
                    CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).LabelForeColor = Color.Green
                    CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).TickColor = Color.Green
                Else
                    ' Any text not in the list turns red, including an empty label or a name valid
                    ' only for another interface type.
                    CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).LabelForeColor = Color.Red
                    CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).TickColor = Color.Red
                End If
            Next intLoop
        End If



        ' mBBTKv2 uses its own list because its inputs differ from the BBTKv2 variants.
        If strInterfaceType = "mBBTKv2" Then
            For intLoop = 0 To 19
                ' Green list for mBBTKv2, sixteen names: Button 1-8, Opto 1-2, Mic 1-2 and TTL in
                ' 1-4. For example, "TTL in 3" is green here but red under the BBTKv2 block, which
                ' accepts only TTL in 1 and 2. "Keypad 1" and all "TTLe in" names are red here.
                If CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "Button 8" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "Button 7" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "Button 6" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "Button 5" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "Button 4" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "Button 3" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "Button 2" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "Button 1" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "Opto 2" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "Opto 1" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "Mic 2" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "Mic 1" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "TTL in 1" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "TTL in 2" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "TTL in 3" Or _
                    CStr(CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).Text) = "TTL in 4" Then
                    CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).LabelForeColor = Color.Green
                    CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).TickColor = Color.Green
                Else
                    ' Unmatched or blank division text is marked red, the same as in the BBTKv2
                    ' block.
                    CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).LabelForeColor = Color.Red
                    CType(YAxis1.CustomDivisions(intLoop), NationalInstruments.UI.ScaleCustomDivision).TickColor = Color.Red
                End If
            Next intLoop
        End If

    End Sub
    ''' <summary>
    ''' intPlotLineNo selects both the combo (cboCustomDivN) and the Y-axis division N, so the
    ''' numbering of combos and divisions must line up. A value outside 0-19 matches no Case and
    ''' changes no text, but the recolour and ScopePlot below still run.
    ''' </summary>
    Private Sub CheckPreviewGraph(intPlotLineNo As Integer)
        Select Case intPlotLineNo
            Case 0
                ' Copies the combo's displayed Text, not its SelectedItem, so the division shows
                ' exactly the string the combo currently holds.
                CType(YAxis1.CustomDivisions(intPlotLineNo), NationalInstruments.UI.ScaleCustomDivision).Text = cboCustomDiv0.Text
            Case 1
                CType(YAxis1.CustomDivisions(intPlotLineNo), NationalInstruments.UI.ScaleCustomDivision).Text = cboCustomDiv1.Text
            Case 2
                CType(YAxis1.CustomDivisions(intPlotLineNo), NationalInstruments.UI.ScaleCustomDivision).Text = cboCustomDiv2.Text
            Case 3
                CType(YAxis1.CustomDivisions(intPlotLineNo), NationalInstruments.UI.ScaleCustomDivision).Text = cboCustomDiv3.Text
            Case 4
                CType(YAxis1.CustomDivisions(intPlotLineNo), NationalInstruments.UI.ScaleCustomDivision).Text = cboCustomDiv4.Text
            Case 5
                CType(YAxis1.CustomDivisions(intPlotLineNo), NationalInstruments.UI.ScaleCustomDivision).Text = cboCustomDiv5.Text
            Case 6
                CType(YAxis1.CustomDivisions(intPlotLineNo), NationalInstruments.UI.ScaleCustomDivision).Text = cboCustomDiv6.Text
            Case 7
                CType(YAxis1.CustomDivisions(intPlotLineNo), NationalInstruments.UI.ScaleCustomDivision).Text = cboCustomDiv7.Text
            Case 8
                CType(YAxis1.CustomDivisions(intPlotLineNo), NationalInstruments.UI.ScaleCustomDivision).Text = cboCustomDiv8.Text
            Case 9
                CType(YAxis1.CustomDivisions(intPlotLineNo), NationalInstruments.UI.ScaleCustomDivision).Text = cboCustomDiv9.Text
            Case 10
                CType(YAxis1.CustomDivisions(intPlotLineNo), NationalInstruments.UI.ScaleCustomDivision).Text = cboCustomDiv10.Text
            Case 11
                CType(YAxis1.CustomDivisions(intPlotLineNo), NationalInstruments.UI.ScaleCustomDivision).Text = cboCustomDiv11.Text
            Case 12
                CType(YAxis1.CustomDivisions(intPlotLineNo), NationalInstruments.UI.ScaleCustomDivision).Text = cboCustomDiv12.Text
            Case 13
                CType(YAxis1.CustomDivisions(intPlotLineNo), NationalInstruments.UI.ScaleCustomDivision).Text = cboCustomDiv13.Text
            Case 14
                CType(YAxis1.CustomDivisions(intPlotLineNo), NationalInstruments.UI.ScaleCustomDivision).Text = cboCustomDiv14.Text
            Case 15
                CType(YAxis1.CustomDivisions(intPlotLineNo), NationalInstruments.UI.ScaleCustomDivision).Text = cboCustomDiv15.Text
            Case 16
                CType(YAxis1.CustomDivisions(intPlotLineNo), NationalInstruments.UI.ScaleCustomDivision).Text = cboCustomDiv16.Text
            Case 17
                CType(YAxis1.CustomDivisions(intPlotLineNo), NationalInstruments.UI.ScaleCustomDivision).Text = cboCustomDiv17.Text
            Case 18
                CType(YAxis1.CustomDivisions(intPlotLineNo), NationalInstruments.UI.ScaleCustomDivision).Text = cboCustomDiv18.Text
            Case 19
                CType(YAxis1.CustomDivisions(intPlotLineNo), NationalInstruments.UI.ScaleCustomDivision).Text = cboCustomDiv19.Text
        End Select

        ' Runs after the text assignment so the changed division is judged by its new name. It
        ' recolours all twenty divisions, not only the one that changed.
        CheckLineLabelColour()

        ' Called last, once the label text and colours for this change are in place.
        ScopePlot()
    End Sub
    ''' <summary>
    ''' Each handler only forwards its fixed index. SelectedIndexChanged fires for user picks and
    ''' also when code changes SelectedIndex, so filling the combos programmatically triggers one
    ''' recolour and one ScopePlot call per combo. Typing text without changing the selected index
    ''' does not fire it.
    ''' </summary>
    Private Sub cboCustomDiv19_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomDiv19.SelectedIndexChanged
        CheckPreviewGraph(19)
    End Sub

    ''' <summary>
    ''' Index 18 pairs cboCustomDiv18 with division 18.
    ''' </summary>
    Private Sub cboCustomDiv18_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomDiv18.SelectedIndexChanged
        CheckPreviewGraph(18)
    End Sub

    Private Sub cboCustomDiv17_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomDiv17.SelectedIndexChanged
        CheckPreviewGraph(17)
    End Sub

    Private Sub cboCustomDiv16_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomDiv16.SelectedIndexChanged
        CheckPreviewGraph(16)
    End Sub

    Private Sub cboCustomDiv15_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomDiv15.SelectedIndexChanged
        CheckPreviewGraph(15)
    End Sub

    Private Sub cboCustomDiv14_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomDiv14.SelectedIndexChanged
        CheckPreviewGraph(14)
    End Sub

    Private Sub cboCustomDiv13_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomDiv13.SelectedIndexChanged
        CheckPreviewGraph(13)
    End Sub

    Private Sub cboCustomDiv12_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomDiv12.SelectedIndexChanged
        CheckPreviewGraph(12)
    End Sub

    Private Sub cboCustomDiv11_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomDiv11.SelectedIndexChanged
        CheckPreviewGraph(11)
    End Sub

    ''' <summary>
    ''' Two-digit indexes follow the same pairing: combo 10 updates division 10.
    ''' </summary>
    Private Sub cboCustomDiv10_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomDiv10.SelectedIndexChanged
        CheckPreviewGraph(10)
    End Sub

    Private Sub cboCustomDiv9_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomDiv9.SelectedIndexChanged
        CheckPreviewGraph(9)
    End Sub

    Private Sub cboCustomDiv8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomDiv8.SelectedIndexChanged
        CheckPreviewGraph(8)
    End Sub

    Private Sub cboCustomDiv7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomDiv7.SelectedIndexChanged
        CheckPreviewGraph(7)
    End Sub

    Private Sub cboCustomDiv6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomDiv6.SelectedIndexChanged
        CheckPreviewGraph(6)
    End Sub

    Private Sub cboCustomDiv5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomDiv5.SelectedIndexChanged
        CheckPreviewGraph(5)
    End Sub

    ''' <summary>
    ''' Division 4 takes its text from cboCustomDiv4 through CheckPreviewGraph(4).
    ''' </summary>
    Private Sub cboCustomDiv4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomDiv4.SelectedIndexChanged
        CheckPreviewGraph(4)
    End Sub

    Private Sub cboCustomDiv3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomDiv3.SelectedIndexChanged
        CheckPreviewGraph(3)
    End Sub

    Private Sub cboCustomDiv2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomDiv2.SelectedIndexChanged
        CheckPreviewGraph(2)
    End Sub

    Private Sub cboCustomDiv1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomDiv1.SelectedIndexChanged
        CheckPreviewGraph(1)
    End Sub

    ''' <summary>
    ''' Index 0 is the first division of YAxis1. The handler number, the combo name and the division
    ''' index must stay equal, or a selection would relabel the wrong line.
    ''' </summary>
    Private Sub cboCustomDiv0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCustomDiv0.SelectedIndexChanged
        CheckPreviewGraph(0)
    End Sub
End Class
