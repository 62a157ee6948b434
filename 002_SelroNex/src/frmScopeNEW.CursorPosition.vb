' Mirrors the scatter graph's cursors into labels on frmMain and, optionally, into a tooltip label
' on this form that follows the mouse. CheckCursorPosition reads each cursor's Y position to find
' which of twenty fixed Y bands it sits in. It then copies that band's yAxis custom division text
' and label colour, so each label names and colours the axis marking at the cursor's height. X
' positions are turned into time strings by mSecToHMS. When cursor 1 is visible, the method also
' stores the distance from cursor 1 to cursor 2 in intmSCursorDiff and shows it on the measure
' label. While the tooltip menu item is checked, each call rebuilds the tooltip text and moves it
' beside the mouse.
Imports System.Drawing.Printing
Imports NationalInstruments.UI

Partial Public Class frmScopeNEW
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing. It reads ScatterGraph.Cursors 0, 1 and 2, yAxis and
    ''' the tooltip menu item, and it writes only label text, colour and position. Cursor 0 is
    ''' handled on its own, and cursors 1 and 2 are handled as a pair under cursor 1's visibility.
    ''' The code indexes Cursors(2) and CustomDivisions up to 19, so the graph needs at least three
    ''' cursors, and a band match needs that division to exist on yAxis.
    ''' </summary>
    Private Sub CheckCursorPosition()

        ' Single-cursor case: here only cursor 0 drives the A label. If cursor 1 is also visible,
        ' the block further down runs later and overwrites lblCursorA, so cursor 1's values are
        ' the ones left showing when both are shown.
        If ScatterGraph.Cursors(0).Visible = True Then

            ' Maps the Y position onto bands spaced three units apart: band k covers k*3+1 through
            ' k*3+2 inclusive and reads CustomDivisions(k). For example, YPosition 10.5 matches
            ' Case 10 To 11 and uses division 3. Values in the gaps (such as 2.5, 3 or 9.1), and
            ' anything below 1 or above 59, match no case, so the label keeps whatever text and
            ' colour it had before.
            Select Case ScatterGraph.Cursors(0).YPosition
                ' Every branch builds the text as "Cursor A: ", then the formatted X time, then
                ' the division text in parentheses, and copies that division's LabelForeColor. The
                ' label thus shows the same wording and colour as the Y axis marking at that
                ' height.
                Case 1 To 2
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(0).XPosition) & " (" & CType(yAxis.CustomDivisions(0), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(0), ScaleCustomDivision).LabelForeColor
                Case 4 To 5
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(0).XPosition) & " (" & CType(yAxis.CustomDivisions(1), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(1), ScaleCustomDivision).LabelForeColor
                Case 7 To 8
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(0).XPosition) & " (" & CType(yAxis.CustomDivisions(2), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(2), ScaleCustomDivision).LabelForeColor
                Case 10 To 11
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(0).XPosition) & " (" & CType(yAxis.CustomDivisions(3), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(3), ScaleCustomDivision).LabelForeColor
                Case 13 To 14
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(0).XPosition) & " (" & CType(yAxis.CustomDivisions(4), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(4), ScaleCustomDivision).LabelForeColor
                Case 16 To 17
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(0).XPosition) & " (" & CType(yAxis.CustomDivisions(5), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(5), ScaleCustomDivision).LabelForeColor
                Case 19 To 20
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(0).XPosition) & " (" & CType(yAxis.CustomDivisions(6), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(6), ScaleCustomDivision).LabelForeColor
                Case 22 To 23
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(0).XPosition) & " (" & CType(yAxis.CustomDivisions(7), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(7), ScaleCustomDivision).LabelForeColor
                Case 25 To 26
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(0).XPosition) & " (" & CType(yAxis.CustomDivisions(8), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(8), ScaleCustomDivision).LabelForeColor
                Case 28 To 29
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(0).XPosition) & " (" & CType(yAxis.CustomDivisions(9), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(9), ScaleCustomDivision).LabelForeColor
                Case 31 To 32
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(0).XPosition) & " (" & CType(yAxis.CustomDivisions(10), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(10), ScaleCustomDivision).LabelForeColor
                Case 34 To 35
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(0).XPosition) & " (" & CType(yAxis.CustomDivisions(11), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(11), ScaleCustomDivision).LabelForeColor
                Case 37 To 38
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(0).XPosition) & " (" & CType(yAxis.CustomDivisions(12), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(12), ScaleCustomDivision).LabelForeColor
                Case 40 To 41
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(0).XPosition) & " (" & CType(yAxis.CustomDivisions(13), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(13), ScaleCustomDivision).LabelForeColor
                Case 43 To 44
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(0).XPosition) & " (" & CType(yAxis.CustomDivisions(14), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(14), ScaleCustomDivision).LabelForeColor
                Case 46 To 47
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(0).XPosition) & " (" & CType(yAxis.CustomDivisions(15), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(15), ScaleCustomDivision).LabelForeColor
                Case 49 To 50
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(0).XPosition) & " (" & CType(yAxis.CustomDivisions(16), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(16), ScaleCustomDivision).LabelForeColor
                Case 52 To 53
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(0).XPosition) & " (" & CType(yAxis.CustomDivisions(17), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(17), ScaleCustomDivision).LabelForeColor
                Case 55 To 56
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(0).XPosition) & " (" & CType(yAxis.CustomDivisions(18), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(18), ScaleCustomDivision).LabelForeColor
                Case 58 To 59
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(0).XPosition) & " (" & CType(yAxis.CustomDivisions(19), ScaleCustomDivision).Text & ")"
                    ' Last band: 58 to 59 maps to division 19. A further band would follow the
                    ' pattern with Case 61 To 62 and index 20, and it would have to be added to
                    ' all three Select blocks in this method to keep them consistent.
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(19), ScaleCustomDivision).LabelForeColor
            End Select

            ' Tooltip for the single-cursor case shows only the A time. Placement is recomputed on
            ' every call, so the label tracks the mouse as long as this method is called from
            ' mouse or cursor events.
            If ShowTooltipToolStripMenuItem.Checked Then
                ' Assigning the header first replaces any earlier text, including the four-line
                ' A/B/M version the pair case may have left, before the A line is appended.
                lblMouseStatus.Text = "HH:MM:SS.mS" & vbNewLine
                lblMouseStatus.Text = lblMouseStatus.Text & "A = " & mSecToHMS(ScatterGraph.Cursors(0).XPosition)
                ' MousePosition is in screen coordinates. The X offset of 10 is applied to it as
                ' is, while Y is shifted up by the form's Top and a further 115. For example,
                ' mouse Y 600 with Me.Top 100 places the label's Top at 385.
                lblMouseStatus.Left = MousePosition.X + 10
                lblMouseStatus.Top = MousePosition.Y - Me.Top - 115
            End If

        End If

        ' Pair case: cursor 1 feeds the A label and cursor 2 feeds the B label. Cursor 2 is read
        ' whenever cursor 1 is visible, regardless of cursor 2's own Visible flag.
        If ScatterGraph.Cursors(1).Visible = True Then

            ' Same band table as the cursor 0 block, applied to cursor 1 and written to
            ' lblCursorA. Because it runs after that block, it replaces what the cursor 0 block
            ' wrote whenever both cursors are visible.
            Select Case ScatterGraph.Cursors(1).YPosition
                ' The prefix stays "Cursor A: " even though the value comes from cursor 1. In this
                ' pair, cursor 1 plays the A role and cursor 2 the B role.
                Case 1 To 2
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(1).XPosition) & " (" & CType(yAxis.CustomDivisions(0), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(0), ScaleCustomDivision).LabelForeColor
                Case 4 To 5
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(1).XPosition) & " (" & CType(yAxis.CustomDivisions(1), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(1), ScaleCustomDivision).LabelForeColor
                Case 7 To 8
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(1).XPosition) & " (" & CType(yAxis.CustomDivisions(2), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(2), ScaleCustomDivision).LabelForeColor
                Case 10 To 11
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(1).XPosition) & " (" & CType(yAxis.CustomDivisions(3), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(3), ScaleCustomDivision).LabelForeColor
                Case 13 To 14
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(1).XPosition) & " (" & CType(yAxis.CustomDivisions(4), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(4), ScaleCustomDivision).LabelForeColor
                Case 16 To 17
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(1).XPosition) & " (" & CType(yAxis.CustomDivisions(5), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(5), ScaleCustomDivision).LabelForeColor
                Case 19 To 20
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(1).XPosition) & " (" & CType(yAxis.CustomDivisions(6), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(6), ScaleCustomDivision).LabelForeColor
                Case 22 To 23
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(1).XPosition) & " (" & CType(yAxis.CustomDivisions(7), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(7), ScaleCustomDivision).LabelForeColor
                Case 25 To 26
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(1).XPosition) & " (" & CType(yAxis.CustomDivisions(8), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(8), ScaleCustomDivision).LabelForeColor
                Case 28 To 29
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(1).XPosition) & " (" & CType(yAxis.CustomDivisions(9), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(9), ScaleCustomDivision).LabelForeColor
                Case 31 To 32
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(1).XPosition) & " (" & CType(yAxis.CustomDivisions(10), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(10), ScaleCustomDivision).LabelForeColor
                Case 34 To 35
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(1).XPosition) & " (" & CType(yAxis.CustomDivisions(11), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(11), ScaleCustomDivision).LabelForeColor
                Case 37 To 38
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(1).XPosition) & " (" & CType(yAxis.CustomDivisions(12), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(12), ScaleCustomDivision).LabelForeColor
                Case 40 To 41
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(1).XPosition) & " (" & CType(yAxis.CustomDivisions(13), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(13), ScaleCustomDivision).LabelForeColor
                Case 43 To 44
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(1).XPosition) & " (" & CType(yAxis.CustomDivisions(14), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(14), ScaleCustomDivision).LabelForeColor
                Case 46 To 47
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(1).XPosition) & " (" & CType(yAxis.CustomDivisions(15), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(15), ScaleCustomDivision).LabelForeColor
                Case 49 To 50
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(1).XPosition) & " (" & CType(yAxis.CustomDivisions(16), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(16), ScaleCustomDivision).LabelForeColor
                Case 52 To 53
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(1).XPosition) & " (" & CType(yAxis.CustomDivisions(17), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(17), ScaleCustomDivision).LabelForeColor
                Case 55 To 56
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(1).XPosition) & " (" & CType(yAxis.CustomDivisions(18), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(18), ScaleCustomDivision).LabelForeColor
                Case 58 To 59
                    frmMain.lblCursorA.Text = "Cursor A: " & mSecToHMS(ScatterGraph.Cursors(1).XPosition) & " (" & CType(yAxis.CustomDivisions(19), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(19), ScaleCustomDivision).LabelForeColor
            End Select

            ' Same band table for cursor 2, written to lblCursorB with the "Cursor B: " prefix. If
            ' cursor 2's Y falls outside every band, lblCursorB keeps its old text and colour
            ' while the A label may still change. The two labels can then describe different
            ' moments.
            Select Case ScatterGraph.Cursors(2).YPosition
                ' Band 1 to 2 again maps to CustomDivisions(0). So when cursors 1 and 2 sit on the
                ' same band, both labels show the same division text and colour and differ only in
                ' time.
                Case 1 To 2
                    frmMain.lblCursorB.Text = "Cursor B: " & mSecToHMS(ScatterGraph.Cursors(2).XPosition) & " (" & CType(yAxis.CustomDivisions(0), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(0), ScaleCustomDivision).LabelForeColor
                Case 4 To 5
                    frmMain.lblCursorB.Text = "Cursor B: " & mSecToHMS(ScatterGraph.Cursors(2).XPosition) & " (" & CType(yAxis.CustomDivisions(1), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(1), ScaleCustomDivision).LabelForeColor
                Case 7 To 8
                    frmMain.lblCursorB.Text = "Cursor B: " & mSecToHMS(ScatterGraph.Cursors(2).XPosition) & " (" & CType(yAxis.CustomDivisions(2), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(2), ScaleCustomDivision).LabelForeColor
                Case 10 To 11
                    frmMain.lblCursorB.Text = "Cursor B: " & mSecToHMS(ScatterGraph.Cursors(2).XPosition) & " (" & CType(yAxis.CustomDivisions(3), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(3), ScaleCustomDivision).LabelForeColor
                Case 13 To 14
                    frmMain.lblCursorB.Text = "Cursor B: " & mSecToHMS(ScatterGraph.Cursors(2).XPosition) & " (" & CType(yAxis.CustomDivisions(4), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(4), ScaleCustomDivision).LabelForeColor
                Case 16 To 17
                    frmMain.lblCursorB.Text = "Cursor B: " & mSecToHMS(ScatterGraph.Cursors(2).XPosition) & " (" & CType(yAxis.CustomDivisions(5), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(5), ScaleCustomDivision).LabelForeColor
                Case 19 To 20
                    frmMain.lblCursorB.Text = "Cursor B: " & mSecToHMS(ScatterGraph.Cursors(2).XPosition) & " (" & CType(yAxis.CustomDivisions(6), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(6), ScaleCustomDivision).LabelForeColor
                Case 22 To 23
                    frmMain.lblCursorB.Text = "Cursor B: " & mSecToHMS(ScatterGraph.Cursors(2).XPosition) & " (" & CType(yAxis.CustomDivisions(7), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(7), ScaleCustomDivision).LabelForeColor
                Case 25 To 26
                    frmMain.lblCursorB.Text = "Cursor B: " & mSecToHMS(ScatterGraph.Cursors(2).XPosition) & " (" & CType(yAxis.CustomDivisions(8), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(8), ScaleCustomDivision).LabelForeColor
                Case 28 To 29
                    frmMain.lblCursorB.Text = "Cursor B: " & mSecToHMS(ScatterGraph.Cursors(2).XPosition) & " (" & CType(yAxis.CustomDivisions(9), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(9), ScaleCustomDivision).LabelForeColor
                Case 31 To 32
                    frmMain.lblCursorB.Text = "Cursor B: " & mSecToHMS(ScatterGraph.Cursors(2).XPosition) & " (" & CType(yAxis.CustomDivisions(10), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(10), ScaleCustomDivision).LabelForeColor
                Case 34 To 35
                    frmMain.lblCursorB.Text = "Cursor B: " & mSecToHMS(ScatterGraph.Cursors(2).XPosition) & " (" & CType(yAxis.CustomDivisions(11), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(11), ScaleCustomDivision).LabelForeColor
                Case 37 To 38
                    frmMain.lblCursorB.Text = "Cursor B: " & mSecToHMS(ScatterGraph.Cursors(2).XPosition) & " (" & CType(yAxis.CustomDivisions(12), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(12), ScaleCustomDivision).LabelForeColor
                Case 40 To 41
                    frmMain.lblCursorB.Text = "Cursor B: " & mSecToHMS(ScatterGraph.Cursors(2).XPosition) & " (" & CType(yAxis.CustomDivisions(13), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(13), ScaleCustomDivision).LabelForeColor
                Case 43 To 44
                    frmMain.lblCursorB.Text = "Cursor B: " & mSecToHMS(ScatterGraph.Cursors(2).XPosition) & " (" & CType(yAxis.CustomDivisions(14), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(14), ScaleCustomDivision).LabelForeColor
                Case 46 To 47
                    frmMain.lblCursorB.Text = "Cursor B: " & mSecToHMS(ScatterGraph.Cursors(2).XPosition) & " (" & CType(yAxis.CustomDivisions(15), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(15), ScaleCustomDivision).LabelForeColor
                Case 49 To 50
                    frmMain.lblCursorB.Text = "Cursor B: " & mSecToHMS(ScatterGraph.Cursors(2).XPosition) & " (" & CType(yAxis.CustomDivisions(16), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(16), ScaleCustomDivision).LabelForeColor
                Case 52 To 53
                    frmMain.lblCursorB.Text = "Cursor B: " & mSecToHMS(ScatterGraph.Cursors(2).XPosition) & " (" & CType(yAxis.CustomDivisions(17), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(17), ScaleCustomDivision).LabelForeColor
                Case 55 To 56
                    frmMain.lblCursorB.Text = "Cursor B: " & mSecToHMS(ScatterGraph.Cursors(2).XPosition) & " (" & CType(yAxis.CustomDivisions(18), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(18), ScaleCustomDivision).LabelForeColor
                Case 58 To 59
                    frmMain.lblCursorB.Text = "Cursor B: " & mSecToHMS(ScatterGraph.Cursors(2).XPosition) & " (" & CType(yAxis.CustomDivisions(19), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(19), ScaleCustomDivision).LabelForeColor
            End Select

            ' Computes B minus A, so the result is negative when cursor 2 lies left of cursor 1.
            ' For example, A at 2000 and B at 5000 gives 3000, and the reverse gives -3000.
            ' intmSCursorDiff is not declared in this method, so it keeps the last measured
            ' distance between calls.
            intmSCursorDiff = ScatterGraph.Cursors(2).XPosition - ScatterGraph.Cursors(1).XPosition
            ' The measure label is updated on every pair-case call, whether or not the tooltip is
            ' enabled. Only its text changes, never its colour. When cursor 1 is hidden, it keeps
            ' its last value.
            frmMain.lblMeasure.Text = "Measure: " & mSecToHMS(intmSCursorDiff)

            ' The pair tooltip shows cursor 1 as A, cursor 2 as B and the difference as M, all
            ' formatted by mSecToHMS under the same header line. It is placed with the same
            ' offsets as the single-cursor version.
            If ShowTooltipToolStripMenuItem.Checked Then
                'Mouse tooltip - shows ms position and differences between cursors A and B
                intmSCursorDiff = ScatterGraph.Cursors(2).XPosition - ScatterGraph.Cursors(1).XPosition
                ' Resetting the text to the header first means that, when cursors 0 and 1 are both
                ' visible, the single-cursor tooltip built above is fully replaced rather than
                ' appended to.
                lblMouseStatus.Text = "HH:MM:SS.mS" & vbNewLine
                ' Produces four lines: the header, then A, B and M, separated by vbNewLine. M uses
                ' the value just stored in intmSCursorDiff, so it always matches the measure label
                ' set a few lines above.
                lblMouseStatus.Text = lblMouseStatus.Text & "A = " & mSecToHMS(ScatterGraph.Cursors(1).XPosition) & vbNewLine & "B = " & mSecToHMS(ScatterGraph.Cursors(2).XPosition) & vbNewLine & "M = " & mSecToHMS(intmSCursorDiff)
                ' Same offsets as the single-cursor tooltip, so both versions appear at the same
                ' spot relative to the mouse. The vertical placement again subtracts the form's
                ' Top and 115 from the screen Y.
                lblMouseStatus.Left = MousePosition.X + 10
                lblMouseStatus.Top = MousePosition.Y - Me.Top - 115
            End If

        End If

    End Sub

End Class
