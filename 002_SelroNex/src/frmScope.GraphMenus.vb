' Draws analysis lines as bars on the scope graph and maps keys, mouse events and menu items to
' zoom, pan and cursor actions on sampleWaveformGraph. GenerateData reads onset/offset pairs from
' the rows of frmAnalysis.sprLineByLine and writes bar levels into the form-level data array.
' WhatToPlot turns a channel label and a line position into column and line bounds kept in
' form-level fields. Cursor state is shared between booCursorMeasure, booGraphCursor and the
' visibility of cursors 0, 1 and 2, which the key handler, the mouse handlers and the tooltip
' label all read and change. Main starts the program by running this form.
Option Explicit On

Imports NationalInstruments.UI

Partial Public Class frmScope
    Inherits System.Windows.Forms.Form

    '*****************************************************************************
    '* MAIN PROGRAM ROUTINE CONTROLLING THE FLOW OF DATA DIGITISATION & ANALYSIS *
    '*****************************************************************************
    Public Shared Sub Main()
        ' Visual styles are enabled before the form is constructed, because they affect only
        ' controls created afterwards; Application.Run then keeps the message loop going until the
        ' new frmScope closes.
        Application.EnableVisualStyles()
        Application.Run(New frmScope()) '<-This statement opens wanted form at runtime
    End Sub

    '****************************************************************************************************************
    '* GENERATE RASTER PLOT DATA ROUTINE IS USED TO GENERATE VALUES FOR SAMPLING EVENTS                             *
    '* ON RECEIPT OF A NEW ANALYSIS LINE TO BE PLOTTED AS A RASTER LINE ON THE SCOPE/DISPLAY/SAMPLE DATA GRAPH      *
    '****************************************************************************************************************
    Private Function GenerateData(ByVal sprOnset As Integer, ByVal sprOffset As Integer, ByVal minValue As Integer, ByVal maxValue As Integer, _
                                  ByVal intBlockSize As Integer, ByVal intStartTime As Integer, ByVal intStopTime As Integer) As Double()

        ' Slots are filled from index 1 up, because the counter is raised before each store.
        ' Unfilled slots stay 0. Events in range beyond intMaxChangesPerScopeLine are not stored,
        ' and the extra last slot always stays 0.
        Dim OnsetTime(intMaxChangesPerScopeLine + 1) As Long
        Dim OffsetTime(intMaxChangesPerScopeLine + 1) As Long

        Dim I As Integer, A As Integer

        ' The form-level search state is zeroed on every call so values from the previous scope
        ' line cannot carry into this one; the two divider positions are set again to 1 before the
        ' drawing loop.
        lngOnDivPosition = 0
        lngOffDivPosition = 0

        lngOnsetCheck = 0
        lngOffsetCheck = 0

        dblOnsetCheckA = 0
        dblOffsetCheckA = 0

        ' intNotJitteringSample both counts accepted events and serves as their slot index, so it
        ' must start at 0 for the first store to land in slot 1.
        intNotJitteringSample = 0

        'set no data to 'present on line' as a default
        booDataPresentOnLine = False

        'count through all analysis lines looking for onsets and offsets within the analysed display range
        For A = 0 To intTotalNoOfAnalysisLines - 1

            ' The row loop stops at the first row whose value in column sprOnset reads as 0, so
            ' rows after it are never examined; the times themselves are read from the columns
            ' just left of sprOnset and sprOffset.
            If Val(frmAnalysis.sprLineByLine.Item(sprOnset, A).Value) = 0 Then
                Exit For
            End If

            'assign onset value
            dblOnsetCheckA = frmAnalysis.sprLineByLine.Item(sprOnset - 1, A).Value

            'assign offset value
            dblOffsetCheckA = frmAnalysis.sprLineByLine.Item(sprOffset - 1, A).Value

            'check for any presence of onsets within the extents of the current scope line
            If dblOnsetCheckA >= intStartTime And dblOffsetCheckA <= intStopTime Then

                'on onset found, check for jittering condition ie onset & offset too close to each other - less than 1 data point
                If (dblOffsetCheckA - dblOnsetCheckA) > 1 And intNotJitteringSample < intMaxChangesPerScopeLine Then

                    'havent found a jittering sample poorly timed or an offset wrongly exceeding current time range
                    intNotJitteringSample = intNotJitteringSample + 1

                    ' An onset below 1 can only pass the range test when intStartTime is 0 or
                    ' less; raising it to 1 lets the drawing loop match it at I = 1, since index 0
                    ' always takes the I = 0 branch and never advances the onset counter.
                    If dblOnsetCheckA < 1 Then dblOnsetCheckA = 1

                    OnsetTime(intNotJitteringSample) = dblOnsetCheckA
                    OffsetTime(intNotJitteringSample) = dblOffsetCheckA - 1

                End If
            End If

            'if line is already beyond scope plot range lose interest in any oncomming values as time only progresses forwards
            If dblOffsetCheckA > intStopTime Then Exit For

        Next A

        ' count onset dividers iterator
        lngOnDivPosition = 1
        ' count offset dividers iterator
        lngOffDivPosition = 1

        'count from start of data that requires analysis to end of range of data required to be analysed
        For I = intStartTime To intStopTime - 1

            lngOnsetCheck = OnsetTime(lngOnDivPosition)
            lngOffsetCheck = OffsetTime(lngOffDivPosition)

            data(I) = minValue

            ' Set point as edge of a bar
            If I = 0 Then
                'give 1st point a minimum value
                'however if a number of timesteps have passed and time period being analysed starts mid bar first value set to minimum value
                data(I) = minValue

            ElseIf lngOnsetCheck = I Then
                data(I) = maxValue

                ' increase onset divider iterator
                lngOnDivPosition = lngOnDivPosition + 1
            End If

            ' An offset match also raises its point, so both ends of a bar are drawn high.
            ' booDataPresentOnLine becomes True only when a bar closes inside the range, not when
            ' an onset alone is seen. If the stored onset and offset are equal, both branches run
            ' and the bar is a single high point.
            If lngOffsetCheck = I And lngOffsetCheck <> 0 Then
                data(I) = maxValue

                ' increase offset divider iterator
                lngOffDivPosition = lngOffDivPosition + 1

                'set data present on line to true
                booDataPresentOnLine = True
            End If

            ' Between an onset and its offset the onset counter is one ahead of the offset
            ' counter, and that fills the points in between. Trace for stored onset 3 and offset
            ' 6: I = 3 sets the onset counter to 2, I = 3 to 5 are high through this test, I = 6
            ' is high through the offset match and sets the offset counter to 2, and from I = 7
            ' the points stay at minValue.
            If lngOffDivPosition < lngOnDivPosition Then

                data(I) = maxValue

            End If

        Next I


        ' The returned array is the form-level data, written only between intStartTime and
        ' intStopTime - 1.
        Return data

    End Function

    Private Sub sampleWaveformGraph_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles sampleWaveformGraph.KeyPress

        Dim KeyPress As Char
        KeyPress = e.KeyChar

        ' Keys are compared as exact characters, so upper-case letters do not trigger any of the
        ' lower-case actions.
        Select Case KeyPress

            Case "="c
                ' '=' sets the same interaction mode as the ZoomIn button and 'p' the same mode as
                ' the Pan menu item; sampleWaveformGraph_MouseUp sets mode 0 again at the next
                ' mouse release on the graph.
                sampleWaveformGraph.InteractionModeDefault = CType(1, GraphDefaultInteractionMode)

            Case "-"c
                ' '-' makes the same call as the ZoomOut and UnPan menu items, and '0' the same
                ' call as ZoomAll.
                sampleWaveformGraph.UndoZoomPan()

            Case "p"c
                sampleWaveformGraph.InteractionModeDefault = CType(6, GraphDefaultInteractionMode)

            Case "0"c
                sampleWaveformGraph.ResetZoomPan()

            Case "m"c

                ' The three cursors turn white when the PlotBlackDefault item on frmMain is
                ' checked and black when PlotWhite is checked; if neither item is checked their
                ' colours stay as they were.
                If frmMain.PlotBlackDefaultToolStripMenuItem.Checked = True Then
                    XYCursor.Color = Color.White
                    StartCursor.Color = Color.White
                    StopCursor.Color = Color.White
                End If

                If frmMain.PlotWhiteToolStripMenuItem.Checked = True Then
                    XYCursor.Color = Color.Black
                    StartCursor.Color = Color.Black
                    StopCursor.Color = Color.Black
                End If

                ' 'm' toggles measuring cursors 1 and 2 through booCursorMeasure. Switching them
                ' on hides cursor 0 but leaves booGraphCursor set, which is why the 'c' case also
                ' tests whether cursor 0 is visible.
                If booCursorMeasure = False Then

                    MeasureToolStripMenuItem.Checked = True
                    CursorToolStripMenuItem.Checked = False

                    sampleWaveformGraph.Cursors(0).Visible = False

                    ' Cursor 1 is placed at the middle of the run and cursor 2 1000 units to its
                    ' right; e.g. a lngTotalRunTime of 20000 puts A at 10000 and B at 11000.
                    sampleWaveformGraph.Cursors(1).XPosition = lngTotalRunTime / 2
                    sampleWaveformGraph.Cursors(2).XPosition = lngTotalRunTime / 2 + 1000

                    sampleWaveformGraph.Cursors(1).Visible = True
                    sampleWaveformGraph.Cursors(2).Visible = True

                    frmMain.lblCursorA.Visible = True
                    frmMain.lblCursorB.Visible = True
                    frmMain.lblMeasure.Visible = True

                    booCursorMeasure = True

                    If ShowTooltipToolStripMenuItem.Checked Then

                        ' The tooltip shows A, B and their difference M with thousands separators,
                        ' e.g. "M = 1,000" for the starting positions above. The label is placed
                        ' from the screen mouse position minus the form's left and top, shifted 10
                        ' to the right and 115 up.
                        lblMouseStatus.Text = "A = " & Format(sampleWaveformGraph.Cursors(1).XPosition, "#,0") & vbNewLine & _
                                              "B = " & Format(sampleWaveformGraph.Cursors(2).XPosition, "#,0") & vbNewLine & _
                                              "M = " & Format(sampleWaveformGraph.Cursors(2).XPosition - sampleWaveformGraph.Cursors(1).XPosition, "#,0")

                        lblMouseStatus.Left = MousePosition.X - Me.Left + 10
                        lblMouseStatus.Top = (MousePosition.Y - Me.Top - 115)
                        lblMouseStatus.Visible = True

                    End If

                    ' This runs the same step that sampleWaveformGraph_MouseMove runs, straight
                    ' after the cursors are placed.
                    CheckCursorPosition()

                Else

                    ' Switching off hides both measuring cursors, their labels on frmMain and the
                    ' tooltip; sampleWaveformGraph_MouseEnter shows the tooltip again only while
                    ' some cursor is visible.
                    sampleWaveformGraph.Cursors(1).Visible = False
                    sampleWaveformGraph.Cursors(2).Visible = False

                    frmMain.lblCursorA.Visible = False
                    frmMain.lblCursorB.Visible = False
                    frmMain.lblMeasure.Visible = False

                    booCursorMeasure = False

                    lblMouseStatus.Visible = False

                End If

            Case "c"c
                If frmMain.PlotBlackDefaultToolStripMenuItem.Checked = True Then
                    XYCursor.Color = Color.White
                    StartCursor.Color = Color.White
                    StopCursor.Color = Color.White
                End If

                If frmMain.PlotWhiteToolStripMenuItem.Checked = True Then
                    XYCursor.Color = Color.Black
                    StartCursor.Color = Color.Black
                    StopCursor.Color = Color.Black
                End If

                ' Cursor 0 is shown when booGraphCursor is off or when 'm' has hidden it. Showing
                ' it hides cursors 1 and 2 but does not clear booCursorMeasure, so an 'm' pressed
                ' next runs the switch-off branch first.
                If booGraphCursor = False Or sampleWaveformGraph.Cursors(0).Visible = False Then
                    MeasureToolStripMenuItem.Checked = False
                    CursorToolStripMenuItem.Checked = True

                    sampleWaveformGraph.Cursors(1).Visible = False
                    sampleWaveformGraph.Cursors(2).Visible = False

                    frmMain.lblCursorA.Visible = True
                    frmMain.lblCursorB.Visible = False
                    frmMain.lblMeasure.Visible = False

                    ' Cursor 0 starts at half of lngTotalRunTime, e.g. 10000 for a run of 20000.
                    sampleWaveformGraph.Cursors(0).XPosition = lngTotalRunTime / 2
                    sampleWaveformGraph.Cursors(0).Visible = True

                    booGraphCursor = True

                    If ShowTooltipToolStripMenuItem.Checked Then

                        lblMouseStatus.Text = "A = " & Format(sampleWaveformGraph.Cursors(0).XPosition, "#,0")

                        lblMouseStatus.Left = MousePosition.X - Me.Left + 10
                        lblMouseStatus.Top = (MousePosition.Y - Me.Top - 115)
                        lblMouseStatus.Visible = True

                    End If

                    CheckCursorPosition()

                Else

                    sampleWaveformGraph.Cursors(0).Visible = False
                    frmMain.lblCursorA.Visible = False
                    booGraphCursor = False

                    lblMouseStatus.Visible = False
                End If

            Case "h"c

                ' 'h' redraws the table highlighting for whichever cursors are visible. The cells
                ' recorded from the last highlight are set back to white and the selection is
                ' cleared first, so the old highlight does not remain beside the new one.
                If sampleWaveformGraph.Cursors(0).Visible = True Then

                    'revert last cell highlighted to white
                    frmAnalysis.sprLineByLine.Item(intHighlightedLastColCursorA, intHighlightedLastRowCursorA).Style.BackColor = Color.White 'We need to undo changes to style first.
                    frmAnalysis.sprLineByLine.Item(intHighlightedLastColCursorB, intHighlightedLastRowCursorB).Style.BackColor = Color.White 'We need to undo changes to style first.
                    frmAnalysis.sprLineByLine.ClearSelection()

                    HighlightData()

                End If

                ' With the measuring pair visible, the cell in intHighlightedLastCol and
                ' intHighlightedLastRow is cleared, then both HighlightDataCursorA and
                ' HighlightDataCursorB run.
                If sampleWaveformGraph.Cursors(1).Visible = True Then
                    'revert last cell highlighted to white
                    frmAnalysis.sprLineByLine.Item(intHighlightedLastCol, intHighlightedLastRow).Style.BackColor = Color.White
                    frmAnalysis.sprLineByLine.ClearSelection()

                    HighlightDataCursorA()
                    HighlightDataCursorB()

                End If

            Case "a"c

                ' ShowDialog is modal, so the key handler returns only after frmLineArranger
                ' closes.
                frmLineArranger.ShowDialog()

        End Select

    End Sub

    ''' <summary>
    ''' Entering the graph brings the tooltip back only while cursor 0, 1 or 2 is visible and the
    ''' ShowTooltip item is checked.
    ''' </summary>
    Private Sub sampleWaveformGraph_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles sampleWaveformGraph.MouseEnter

        If sampleWaveformGraph.Cursors(0).Visible = True Or sampleWaveformGraph.Cursors(1).Visible = True Or sampleWaveformGraph.Cursors(2).Visible = True Then
            If ShowTooltipToolStripMenuItem.Checked = True Then
                lblMouseStatus.Visible = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Leaving the graph hides the tooltip only when some cursor is visible; with no cursor visible
    ''' the label is left as it is.
    ''' </summary>
    Private Sub sampleWaveformGraph_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles sampleWaveformGraph.MouseLeave

        If sampleWaveformGraph.Cursors(0).Visible = True Or sampleWaveformGraph.Cursors(1).Visible = True Or sampleWaveformGraph.Cursors(2).Visible = True Then
            lblMouseStatus.Visible = False
        End If

    End Sub

    Private Sub sampleWaveformGraph_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles sampleWaveformGraph.MouseMove
        ' CheckCursorPosition runs on every mouse move over the graph, whichever cursors are
        ' shown.
        CheckCursorPosition()
    End Sub

    Private Sub sampleWaveformGraph_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles sampleWaveformGraph.MouseUp
        ' Any mouse release on the graph puts the interaction mode back to 0, so a mode set by
        ' '=', 'p', ZoomIn or the Pan item does not last past the next release.
        sampleWaveformGraph.InteractionModeDefault = CType(0, GraphDefaultInteractionMode)
    End Sub

    Private Sub ZoomIn_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomIn.Click
        sampleWaveformGraph.InteractionModeDefault = CType(1, GraphDefaultInteractionMode)
    End Sub

    Private Sub CursorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CursorToolStripMenuItem.Click
        ' The menu items call Graph_Cursor and Measure_Cursors instead of the 'c' and 'm' key
        ' branches above.
        Graph_Cursor()
    End Sub

    Private Sub MeasureToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MeasureToolStripMenuItem.Click
        Measure_Cursors()
    End Sub

    Private Sub ZoomOutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomOutToolStripMenuItem.Click
        ' Zoom-out and un-pan both step back through the graph's zoom and pan history with the
        ' same UndoZoomPan call.
        Me.sampleWaveformGraph.UndoZoomPan()
    End Sub

    Private Sub UnPanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnPanToolStripMenuItem.Click
        Me.sampleWaveformGraph.UndoZoomPan()
    End Sub

    Private Sub PanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PanToolStripMenuItem.Click
        Me.sampleWaveformGraph.InteractionModeDefault = CType(6, GraphDefaultInteractionMode)
    End Sub

    Private Sub ZoomAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZoomAllToolStripMenuItem.Click
        Me.sampleWaveformGraph.ResetZoomPan()
    End Sub

    ''' <summary>
    ''' Results go only into form-level fields: intPlotDataOnset and intPlotDataOffset come from the
    ''' label under the current strJALROTECMode, and intPlotLineMin and intPlotLineMax come from the
    ''' line position. A label or mode that matches no case leaves the onset and offset fields as
    ''' the previous call set them.
    ''' </summary>
    Private Sub WhatToPlot(ByVal strPlotLabel As String, ByVal intPlotLinePosition As Integer)

        ' The three BBTKv2 mode strings share one table, in which labels take columns in groups of
        ' three: onset at 3k + 1 and offset at 3k + 2, from "Keypad 4" at 1 and 2 up to "TTLe out
        ' 1" at 106 and 107.
        If strJALROTECMode = "BBTKv2ELITE" Or strJALROTECMode = "BBTKv2PRO" Or strJALROTECMode = "BBTKv2ENTRY" Then
            Select Case strPlotLabel
                Case "Keypad 4"
                    'row is cell coordinates on grid of 1st point of set
                    intPlotDataOnset = 1
                    intPlotDataOffset = 2

                Case "Keypad 3"
                    intPlotDataOnset = 4
                    intPlotDataOffset = 5

                Case "Keypad 2"
                    intPlotDataOnset = 7
                    intPlotDataOffset = 8

                Case "Keypad 1"
                    intPlotDataOnset = 10
                    intPlotDataOffset = 11

                Case "Opto 4"
                    intPlotDataOnset = 13
                    intPlotDataOffset = 14

                Case "Opto 3"
                    intPlotDataOnset = 16
                    intPlotDataOffset = 17

                Case "Opto 2"
                    intPlotDataOnset = 19
                    intPlotDataOffset = 20

                Case "Opto 1"
                    intPlotDataOnset = 22
                    intPlotDataOffset = 23

                Case "TTL in 2"
                    intPlotDataOnset = 25
                    intPlotDataOffset = 26

                Case "TTL in 1"
                    intPlotDataOnset = 28
                    intPlotDataOffset = 29

                Case "Mic 2"
                    intPlotDataOnset = 31
                    intPlotDataOffset = 32

                Case "Mic 1"
                    intPlotDataOnset = 34
                    intPlotDataOffset = 35

                Case "Act close 4"
                    intPlotDataOnset = 37
                    intPlotDataOffset = 38

                Case "Act close 3"
                    intPlotDataOnset = 40
                    intPlotDataOffset = 41

                Case "Act close 2"
                    intPlotDataOnset = 43
                    intPlotDataOffset = 44

                Case "Act close 1"
                    intPlotDataOnset = 46
                    intPlotDataOffset = 47

                Case "TTL out 2"
                    intPlotDataOnset = 49
                    intPlotDataOffset = 50

                Case "TTL out 1"
                    intPlotDataOnset = 52
                    intPlotDataOffset = 53

                Case "Sounder 2"
                    intPlotDataOnset = 55
                    intPlotDataOffset = 56

                Case "Sounder 1"
                    intPlotDataOnset = 58
                    intPlotDataOffset = 59

                Case "TTLe in 8"
                    intPlotDataOnset = 61
                    intPlotDataOffset = 62

                Case "TTLe in 7"
                    intPlotDataOnset = 64
                    intPlotDataOffset = 65

                Case "TTLe in 6"
                    intPlotDataOnset = 67
                    intPlotDataOffset = 68

                Case "TTLe in 5"
                    intPlotDataOnset = 70
                    intPlotDataOffset = 71

                Case "TTLe in 4"
                    intPlotDataOnset = 73
                    intPlotDataOffset = 74

                Case "TTLe in 3"
                    intPlotDataOnset = 76
                    intPlotDataOffset = 77

                Case "TTLe in 2"
                    intPlotDataOnset = 79
                    intPlotDataOffset = 80

                Case "TTLe in 1"
                    intPlotDataOnset = 82
                    intPlotDataOffset = 83

                Case "TTLe out 8"
                    intPlotDataOnset = 85
                    intPlotDataOffset = 86

                Case "TTLe out 7"
                    intPlotDataOnset = 88
                    intPlotDataOffset = 89

                Case "TTLe out 6"
                    intPlotDataOnset = 91
                    intPlotDataOffset = 92

                Case "TTLe out 5"
                    intPlotDataOnset = 94
                    intPlotDataOffset = 95

                Case "TTLe out 4"
                    intPlotDataOnset = 97
                    intPlotDataOffset = 98

                Case "TTLe out 3"
                    intPlotDataOnset = 100
                    intPlotDataOffset = 101

                Case "TTLe out 2"
                    intPlotDataOnset = 103
                    intPlotDataOffset = 104

                Case "TTLe out 1"
                    intPlotDataOnset = 106
                    intPlotDataOffset = 107
            End Select
        End If

        ' mBBTKv2 keeps the same column spacing with its own labels, so one column pair belongs to
        ' different channels in different modes; e.g. columns 1 and 2 are "Keypad 4" above and
        ' "Button 8" here.
        If strJALROTECMode = "mBBTKv2" Then
            Select Case strPlotLabel
                Case "Button 8"
                    'row is cell coordinates on grid of 1st point of set
                    intPlotDataOnset = 1
                    intPlotDataOffset = 2

                Case "Button 7"
                    intPlotDataOnset = 4
                    intPlotDataOffset = 5

                Case "Button 6"
                    intPlotDataOnset = 7
                    intPlotDataOffset = 8

                Case "Button 5"
                    intPlotDataOnset = 10
                    intPlotDataOffset = 11

                Case "Button 4"
                    intPlotDataOnset = 13
                    intPlotDataOffset = 14

                Case "Button 3"
                    intPlotDataOnset = 16
                    intPlotDataOffset = 17

                Case "Button 2"
                    intPlotDataOnset = 19
                    intPlotDataOffset = 20

                Case "Button 1"
                    intPlotDataOnset = 22
                    intPlotDataOffset = 23

                Case "Opto 2"
                    intPlotDataOnset = 25
                    intPlotDataOffset = 26

                Case "Opto 1"
                    intPlotDataOnset = 28
                    intPlotDataOffset = 29

                Case "Mic 2"
                    intPlotDataOnset = 31
                    intPlotDataOffset = 32

                Case "Mic 1"
                    intPlotDataOnset = 34
                    intPlotDataOffset = 35

                Case "TTL in 4"
                    intPlotDataOnset = 37
                    intPlotDataOffset = 38

                Case "TTL in 3"
                    intPlotDataOnset = 40
                    intPlotDataOffset = 41

                Case "TTL in 2"
                    intPlotDataOnset = 43
                    intPlotDataOffset = 44

                Case "TTL in 1"
                    intPlotDataOnset = 46
                    intPlotDataOffset = 47

                Case "N/A"
                    intPlotDataOnset = 49
                    intPlotDataOffset = 50

                Case "N/A"
                    intPlotDataOnset = 52
                    intPlotDataOffset = 53

                Case "N/A"
                    intPlotDataOnset = 55
                    intPlotDataOffset = 56

                Case "N/A"
                    intPlotDataOnset = 58
                    intPlotDataOffset = 59
            End Select
        End If

        ' Positions 0 to 19 give the pair 3p + 1 and 3p + 2, the same spacing as the onset and
        ' offset columns; e.g. position 5 gives 16 and 17. Any other position leaves
        ' intPlotLineMin and intPlotLineMax unchanged.
        Select Case intPlotLinePosition

            Case 0
                intPlotLineMin = 1
                intPlotLineMax = 1 + 1
            Case 1
                intPlotLineMin = 3 + 1
                intPlotLineMax = 3 + 2
            Case 2
                intPlotLineMin = (3 * 2) + 1
                intPlotLineMax = (3 * 2) + 2
            Case 3
                intPlotLineMin = (3 * 3) + 1
                intPlotLineMax = (3 * 3) + 2
            Case 4
                intPlotLineMin = (3 * 4) + 1
                intPlotLineMax = (3 * 4) + 2
            Case 5
                intPlotLineMin = (3 * 5) + 1
                intPlotLineMax = (3 * 5) + 2
            Case 6
                intPlotLineMin = (3 * 6) + 1
                intPlotLineMax = (3 * 6) + 2
            Case 7
                intPlotLineMin = (3 * 7) + 1
                intPlotLineMax = (3 * 7) + 2
            Case 8
                intPlotLineMin = (3 * 8) + 1
                intPlotLineMax = (3 * 8) + 2
            Case 9
                intPlotLineMin = (3 * 9) + 1
                intPlotLineMax = (3 * 9) + 2
            Case 10
                intPlotLineMin = (3 * 10) + 1
                intPlotLineMax = (3 * 10) + 2
            Case 11
                intPlotLineMin = (3 * 11) + 1
                intPlotLineMax = (3 * 11) + 2
            Case 12
                intPlotLineMin = (3 * 12) + 1
                intPlotLineMax = (3 * 12) + 2
            Case 13
                intPlotLineMin = (3 * 13) + 1
                intPlotLineMax = (3 * 13) + 2
            Case 14
                intPlotLineMin = (3 * 14) + 1
                intPlotLineMax = (3 * 14) + 2
            Case 15
                intPlotLineMin = (3 * 15) + 1
                intPlotLineMax = (3 * 15) + 2
            Case 16
                intPlotLineMin = (3 * 16) + 1
                intPlotLineMax = (3 * 16) + 2
            Case 17
                intPlotLineMin = (3 * 17) + 1
                intPlotLineMax = (3 * 17) + 2
            Case 18
                intPlotLineMin = (3 * 18) + 1
                intPlotLineMax = (3 * 18) + 2
            Case 19
                intPlotLineMin = (3 * 19) + 1
                intPlotLineMax = (3 * 19) + 2
        End Select
    End Sub

End Class
