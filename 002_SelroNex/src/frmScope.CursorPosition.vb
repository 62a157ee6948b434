' Keeps the status labels on frmMain in step with the cursors on sampleWaveformGraph. For each
' visible cursor it shows the cursor's X position, and the text and colour of the yAxis custom
' division the cursor sits on; for the cursor pair it also shows the distance between them. A
' cursor's YPosition picks the division by index = (YPosition - 1) / 3, so only the twenty rows 1,
' 4, ..., 58 are recognised. When the tooltip menu item is checked, the same numbers also go into
' lblMouseStatus, which is moved next to the mouse pointer. The single-cursor block runs first and
' the pair block second, so when both are visible the pair's values stay in lblCursorA and
' lblMouseStatus.
Imports NationalInstruments.UI

Partial Public Class frmScope
    Inherits System.Windows.Forms.Form

#Region "Cursor Crazyness"


    ''' <summary>
    ''' Reads cursors 0, 1 and 2 of sampleWaveformGraph and writes only to labels; it changes no
    ''' cursor and returns nothing. Cursor 0 is handled on its own, and cursors 1 and 2 are handled
    ''' as a pair gated by cursor 1. The two checks are independent, so either, both or neither may
    ''' run. A cursor at row 58 reads division index 19, so every recognised row needs yAxis to hold
    ''' twenty custom divisions, each castable to ScaleCustomDivision.
    ''' </summary>
    Private Sub CheckCursorPosition()
        'show cursor labels in right Colour and with custom divisions values.
        If sampleWaveformGraph.Cursors(0).Visible Then

            ' YPosition is compared for exact equality with whole numbers. A cursor between rows,
            ' such as 5.5, or outside 1 to 58 matches no Case, and lblCursorA then keeps whatever
            ' it showed before rather than being cleared.
            Select Case sampleWaveformGraph.Cursors(0).YPosition
                ' Row 1 is the first division, index 0; every following Case adds 3 to the row and
                ' 1 to the index.
                Case 1
                    ' Worked example: a cursor at X = 12345.4 on row 1, where division 0's Text is
                    ' "D0", gives "Cursor A: 12,345 (D0)" under a culture that groups digits with
                    ' commas. The "#,0" format drops the decimals by rounding and adds group
                    ' separators.
                    frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(0).XPosition, "#,0") _
                                & " (" & CType(yAxis.CustomDivisions(0), ScaleCustomDivision).Text & ")"
                    ' The label takes the division's LabelForeColor, so the readout matches the
                    ' colour of that row's label on the y axis.
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(0), ScaleCustomDivision).LabelForeColor
                ' (4 - 1) / 3 = 1, so row 4 reads index 1.
                Case 4
                    frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(0).XPosition, "#,0") _
                               & " (" & CType(yAxis.CustomDivisions(1), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(1), ScaleCustomDivision).LabelForeColor
                Case 7
                    frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(0).XPosition, "#,0") _
                                & " (" & CType(yAxis.CustomDivisions(2), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(2), ScaleCustomDivision).LabelForeColor
                Case 10
                    frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(0).XPosition, "#,0") _
                                & " (" & CType(yAxis.CustomDivisions(3), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(3), ScaleCustomDivision).LabelForeColor
                Case 13
                    frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(0).XPosition, "#,0") _
                                & " (" & CType(yAxis.CustomDivisions(4), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(4), ScaleCustomDivision).LabelForeColor
                Case 16
                    frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(0).XPosition, "#,0") _
                                & " (" & CType(yAxis.CustomDivisions(5), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(5), ScaleCustomDivision).LabelForeColor
                Case 19
                    frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(0).XPosition, "#,0") _
                                & " (" & CType(yAxis.CustomDivisions(6), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(6), ScaleCustomDivision).LabelForeColor
                Case 22
                    frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(0).XPosition, "#,0") _
                                & " (" & CType(yAxis.CustomDivisions(7), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(7), ScaleCustomDivision).LabelForeColor
                Case 25
                    frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(0).XPosition, "#,0") _
                                & " (" & CType(yAxis.CustomDivisions(8), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(8), ScaleCustomDivision).LabelForeColor
                Case 28
                    frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(0).XPosition, "#,0") _
                                & " (" & CType(yAxis.CustomDivisions(9), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(9), ScaleCustomDivision).LabelForeColor
                ' Rows keep a fixed spacing of three, so 31 is the eleventh row and reads index
                ' 10. Inserting a division into yAxis.CustomDivisions without renumbering these
                ' Cases shifts the label text and colour of every later row by one.
                Case 31
                    frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(0).XPosition, "#,0") _
                                & " (" & CType(yAxis.CustomDivisions(10), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(10), ScaleCustomDivision).LabelForeColor
                Case 34
                    frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(0).XPosition, "#,0") _
                                & " (" & CType(yAxis.CustomDivisions(11), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(11), ScaleCustomDivision).LabelForeColor
                Case 37
                    frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(0).XPosition, "#,0") _
                                & " (" & CType(yAxis.CustomDivisions(12), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(12), ScaleCustomDivision).LabelForeColor
                ' (40 - 1) / 3 = 13, so row 40 reads index 13.
                Case 40
                    frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(0).XPosition, "#,0") _
                                & " (" & CType(yAxis.CustomDivisions(13), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(13), ScaleCustomDivision).LabelForeColor
                Case 43
                    frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(0).XPosition, "#,0") _
                                & " (" & CType(yAxis.CustomDivisions(14), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(14), ScaleCustomDivision).LabelForeColor
                Case 46
                    frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(0).XPosition, "#,0") _
                                & " (" & CType(yAxis.CustomDivisions(15), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(15), ScaleCustomDivision).LabelForeColor
                Case 49
                    frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(0).XPosition, "#,0") _
                                & " (" & CType(yAxis.CustomDivisions(16), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(16), ScaleCustomDivision).LabelForeColor
                Case 52
                    frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(0).XPosition, "#,0") _
                                & " (" & CType(yAxis.CustomDivisions(17), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(17), ScaleCustomDivision).LabelForeColor
                Case 55
                    frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(0).XPosition, "#,0") _
                                & " (" & CType(yAxis.CustomDivisions(18), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(18), ScaleCustomDivision).LabelForeColor
                ' 58 is the last recognised row and reads index 19. Adding rows means adding Cases
                ' with the same 3-step spacing here and in both tables below.
                Case 58
                    frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(0).XPosition, "#,0") _
                                & " (" & CType(yAxis.CustomDivisions(19), ScaleCustomDivision).Text & ")"
                    frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(19), ScaleCustomDivision).LabelForeColor
            End Select

            ' The floating readout is refreshed only while the Show Tooltip menu item is ticked.
            ' When it is unticked, lblMouseStatus is left as it was, neither cleared nor hidden
            ' here.
            If ShowTooltipToolStripMenuItem.Checked = True Then
                ' Single-cursor form of the readout: one line with cursor 0's X in the same "#,0"
                ' format as lblCursorA.
                lblMouseStatus.Text = "A = " & Format(sampleWaveformGraph.Cursors(0).XPosition, "#,0")
                ' Cursor.Position is in screen coordinates, and the label's Left is set 10 pixels
                ' to the right of the pointer's screen X.
                lblMouseStatus.Left = System.Windows.Forms.Cursor.Position.X + 10
                ' The form's Top and a further 115 pixels are taken off the pointer's screen Y.
                ' For example, pointer Y 600 on a form whose Top is 100 gives Top = 600 - 100 -
                ' 115 = 385.
                lblMouseStatus.Top = System.Windows.Forms.Cursor.Position.Y - Me.Top - 115
            End If

        End If

            ' This is a separate check rather than an Else. When cursors 0 and 1 are both visible,
            ' this block runs second and overwrites lblCursorA and lblMouseStatus with the pair's
            ' values. Only cursor 1's Visible flag is tested, and cursor 2 is read whenever cursor
            ' 1 is shown.
            If sampleWaveformGraph.Cursors(1).Visible = True Then

                ' Cursor 1 fills lblCursorA, the same label cursor 0 uses, with the same
                ' row-to-division table. "A" in the pair readout therefore always means cursor 1.
                Select Case sampleWaveformGraph.Cursors(1).YPosition
                    Case 1
                        frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(1).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(0), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(0), ScaleCustomDivision).LabelForeColor
                    Case 4
                        frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(1).XPosition, "#,0") _
                                   & " (" & CType(yAxis.CustomDivisions(1), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(1), ScaleCustomDivision).LabelForeColor
                    Case 7
                        frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(1).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(2), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(2), ScaleCustomDivision).LabelForeColor
                    Case 10
                        frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(1).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(3), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(3), ScaleCustomDivision).LabelForeColor
                    ' (13 - 1) / 3 = 4, so row 13 reads index 4.
                    Case 13
                        frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(1).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(4), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(4), ScaleCustomDivision).LabelForeColor
                    Case 16
                        frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(1).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(5), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(5), ScaleCustomDivision).LabelForeColor
                    Case 19
                        frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(1).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(6), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(6), ScaleCustomDivision).LabelForeColor
                    Case 22
                        frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(1).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(7), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(7), ScaleCustomDivision).LabelForeColor
                    Case 25
                        frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(1).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(8), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(8), ScaleCustomDivision).LabelForeColor
                    Case 28
                        frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(1).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(9), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(9), ScaleCustomDivision).LabelForeColor
                    Case 31
                        frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(1).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(10), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(10), ScaleCustomDivision).LabelForeColor
                    Case 34
                        frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(1).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(11), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(11), ScaleCustomDivision).LabelForeColor
                    Case 37
                        frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(1).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(12), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(12), ScaleCustomDivision).LabelForeColor
                    Case 40
                        frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(1).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(13), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(13), ScaleCustomDivision).LabelForeColor
                    Case 43
                        frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(1).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(14), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(14), ScaleCustomDivision).LabelForeColor
                    Case 46
                        frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(1).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(15), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(15), ScaleCustomDivision).LabelForeColor
                    Case 49
                        frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(1).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(16), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(16), ScaleCustomDivision).LabelForeColor
                    Case 52
                        frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(1).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(17), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(17), ScaleCustomDivision).LabelForeColor
                    Case 55
                        frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(1).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(18), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(18), ScaleCustomDivision).LabelForeColor
                    ' This table ends at the same row 58 as cursor 0's. If cursor 1 is off every
                    ' row, lblCursorA still shows cursor 0's values, or older ones, even though
                    ' this block ran.
                    Case 58
                        frmMain.lblCursorA.Text = "Cursor A: " & Format(sampleWaveformGraph.Cursors(1).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(19), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorA.ForeColor = CType(yAxis.CustomDivisions(19), ScaleCustomDivision).LabelForeColor
                End Select

                ' Cursor 2 fills lblCursorB with the identical row-to-division mapping. As above,
                ' a YPosition off the rows 1, 4, ..., 58 leaves the label's previous text and
                ' colour in place.
                Select Case sampleWaveformGraph.Cursors(2).YPosition
                    ' Worked example: cursor 2 on row 1 at X 2000 shows "Cursor B: 2,000" followed
                    ' by division 0's Text in brackets, coloured with that division's
                    ' LabelForeColor.
                    Case 1
                        frmMain.lblCursorB.Text = "Cursor B: " & Format(sampleWaveformGraph.Cursors(2).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(0), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(0), ScaleCustomDivision).LabelForeColor
                    Case 4
                        frmMain.lblCursorB.Text = "Cursor B: " & Format(sampleWaveformGraph.Cursors(2).XPosition, "#,0") _
                                   & " (" & CType(yAxis.CustomDivisions(1), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(1), ScaleCustomDivision).LabelForeColor
                    Case 7
                        frmMain.lblCursorB.Text = "Cursor B: " & Format(sampleWaveformGraph.Cursors(2).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(2), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(2), ScaleCustomDivision).LabelForeColor
                    Case 10
                        frmMain.lblCursorB.Text = "Cursor B: " & Format(sampleWaveformGraph.Cursors(2).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(3), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(3), ScaleCustomDivision).LabelForeColor
                    Case 13
                        frmMain.lblCursorB.Text = "Cursor B: " & Format(sampleWaveformGraph.Cursors(2).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(4), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(4), ScaleCustomDivision).LabelForeColor
                    Case 16
                        frmMain.lblCursorB.Text = "Cursor B: " & Format(sampleWaveformGraph.Cursors(2).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(5), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(5), ScaleCustomDivision).LabelForeColor
                    Case 19
                        frmMain.lblCursorB.Text = "Cursor B: " & Format(sampleWaveformGraph.Cursors(2).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(6), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(6), ScaleCustomDivision).LabelForeColor
                    Case 22
                        frmMain.lblCursorB.Text = "Cursor B: " & Format(sampleWaveformGraph.Cursors(2).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(7), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(7), ScaleCustomDivision).LabelForeColor
                    Case 25
                        frmMain.lblCursorB.Text = "Cursor B: " & Format(sampleWaveformGraph.Cursors(2).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(8), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(8), ScaleCustomDivision).LabelForeColor
                    Case 28
                        frmMain.lblCursorB.Text = "Cursor B: " & Format(sampleWaveformGraph.Cursors(2).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(9), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(9), ScaleCustomDivision).LabelForeColor
                    Case 31
                        frmMain.lblCursorB.Text = "Cursor B: " & Format(sampleWaveformGraph.Cursors(2).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(10), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(10), ScaleCustomDivision).LabelForeColor
                    Case 34
                        frmMain.lblCursorB.Text = "Cursor B: " & Format(sampleWaveformGraph.Cursors(2).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(11), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(11), ScaleCustomDivision).LabelForeColor
                    Case 37
                        frmMain.lblCursorB.Text = "Cursor B: " & Format(sampleWaveformGraph.Cursors(2).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(12), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(12), ScaleCustomDivision).LabelForeColor
                    ' (40 - 1) / 3 = 13, the same index row 40 gives in the A tables.
                    Case 40
                        frmMain.lblCursorB.Text = "Cursor B: " & Format(sampleWaveformGraph.Cursors(2).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(13), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(13), ScaleCustomDivision).LabelForeColor
                    Case 43
                        frmMain.lblCursorB.Text = "Cursor B: " & Format(sampleWaveformGraph.Cursors(2).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(14), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(14), ScaleCustomDivision).LabelForeColor
                    Case 46
                        frmMain.lblCursorB.Text = "Cursor B: " & Format(sampleWaveformGraph.Cursors(2).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(15), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(15), ScaleCustomDivision).LabelForeColor
                    Case 49
                        frmMain.lblCursorB.Text = "Cursor B: " & Format(sampleWaveformGraph.Cursors(2).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(16), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(16), ScaleCustomDivision).LabelForeColor
                    Case 52
                        frmMain.lblCursorB.Text = "Cursor B: " & Format(sampleWaveformGraph.Cursors(2).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(17), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(17), ScaleCustomDivision).LabelForeColor
                    Case 55
                        frmMain.lblCursorB.Text = "Cursor B: " & Format(sampleWaveformGraph.Cursors(2).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(18), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(18), ScaleCustomDivision).LabelForeColor
                    ' Last row of the B table, matching the last Case of both A tables. All three
                    ' tables must change together when rows are added or removed.
                    Case 58
                        frmMain.lblCursorB.Text = "Cursor B: " & Format(sampleWaveformGraph.Cursors(2).XPosition, "#,0") _
                                    & " (" & CType(yAxis.CustomDivisions(19), ScaleCustomDivision).Text & ")"
                        frmMain.lblCursorB.ForeColor = CType(yAxis.CustomDivisions(19), ScaleCustomDivision).LabelForeColor
                End Select

                ' Measure is B minus A, so it is signed: with A at 1,200 and B at 1,500 it reads
                ' "Measure: 300", and with the cursors swapped it reads "Measure: -300". It is
                ' written whenever cursor 1 is visible, even if neither cursor's YPosition matched
                ' a row.
                frmMain.lblMeasure.Text = "Measure: " & Format(sampleWaveformGraph.Cursors(2).XPosition - sampleWaveformGraph.Cursors(1).XPosition, "#,0")

                ' Same tooltip gate as the single-cursor readout, but here the label carries three
                ' lines instead of one.
                If ShowTooltipToolStripMenuItem.Checked = True Then
                    ' vbCrLf puts A, B and M on separate lines, and M repeats the Measure
                    ' difference. With the example above, the label reads A = 1,200, B = 1,500 and
                    ' M = 300.
                    lblMouseStatus.Text = "A = " & Format(sampleWaveformGraph.Cursors(1).XPosition, "#,0") & vbCrLf _
                    & "B = " & Format(sampleWaveformGraph.Cursors(2).XPosition, "#,0") & vbCrLf _
                    & "M = " & Format(sampleWaveformGraph.Cursors(2).XPosition - sampleWaveformGraph.Cursors(1).XPosition, "#,0")
                    ' Uses the same 10-pixel horizontal offset as the single-cursor readout, so
                    ' whichever block runs last decides both the label's text and its placement.
                    lblMouseStatus.Left = System.Windows.Forms.Cursor.Position.X + 10
                    ' Same vertical offset as the single-cursor readout: the pointer's screen Y
                    ' minus the form's Top minus 115 pixels.
                    lblMouseStatus.Top = System.Windows.Forms.Cursor.Position.Y - Me.Top - 115

                End If

            End If

    End Sub
#End Region

End Class
