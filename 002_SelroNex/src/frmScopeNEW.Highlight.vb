' Links the scope graph's first cursor to the line-by-line analysis spreadsheet on frmAnalysis: it
' finds and colours the cell that matches the clicked trace and time. HighlightData reads cursor
' 0's Y position to pick one of 20 horizontal trace bands. WhatDataToHighlight then turns that
' band's y-axis label into a spreadsheet column, and the cursor's X position becomes the time to
' look for down that column. The scan picks an exact match or the nearest row, and paints it in
' the trace's line colour. intHighlightedLastRow and intHighlightedLastCol carry the painted cell
' from one call to the next so it can be reset to white first. The mouse handlers show or hide a
' status label, and the menu handlers start highlighting or cursor setup.
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms
Imports System.Windows.Forms

Partial Public Class frmScopeNEW
    Inherits System.Windows.Forms.Form

#Region "Variables for Highlighting data"
#End Region

    ''' <summary>
    ''' Turns a y-axis custom division index (0 to 19) into a spreadsheet column by matching that
    ''' division's text against the configured scope line labels. The result is written to
    ''' intHighlightDataOnsetCol, which the row scan in HighlightData and HighlightData_ORIGINAL
    ''' reads next.
    ''' </summary>
    Private Sub WhatDataToHighlight(ByVal intLine As Integer)
        ' The index is the position in yAxis.CustomDivisions, so trace band 0 reads the first
        ' division's text.
        Dim intYAxisLabel As String = yAxis.CustomDivisions.Item(intLine).Text

        'Need to find the line name that has been clicked, which is the label shown on the yaxis...
        'then run through the scopelabel array to find this name, and pull out the spreadsheet column onset point

        Dim intScopeLabel As Integer
        ' Only slots 1 to 36 are searched, so slot 0 is never matched. There is no Exit For, so if
        ' two slots carry the same label the higher slot's column wins. If no slot matches,
        ' intHighlightDataOnsetCol keeps whatever column an earlier call left in it.
        For intScopeLabel = 1 To 36
            If intYAxisLabel = strScopeLineLabelConfig(intScopeLabel) Then
                intHighlightDataOnsetCol = intScopeLineSpreadsheetColOnset(intScopeLabel)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Highlights the spreadsheet cell for the trace and time under cursor 0. The work has two
    ''' stages: pick the trace from the cursor's Y band, then scan the trace's column for the row
    ''' whose value matches, or lies nearest to, the cursor's X value.
    ''' </summary>
    Public Sub HighlightData()
        ' The Y position decides which trace was clicked. Each trace owns a band one unit tall,
        ' with a two-unit gap to the next.
        Dim intLineClickedY As Double = Me.ScatterGraph.Cursors(0).YPosition

        ' Band k runs from 3k+1 to 3k+2 for k = 0 to 19. For example, Y = 4.5 falls in 4 to 5, so
        ' division 1 and ScatterPlot2 are used. Y = 3 or Y = 60 matches no branch, and the scan
        ' below then runs with the column, time and colour left by the previous call.
        If (intLineClickedY >= 1 AndAlso intLineClickedY <= 2) Then
            WhatDataToHighlight(0)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            ' The cell is painted in the plot's own line colour so the spreadsheet highlight
            ' matches the trace on the graph.
            colHighlightedLineColor = Me.ScatterPlot1.LineColor

        ElseIf (intLineClickedY >= 4 AndAlso intLineClickedY <= 5) Then
            WhatDataToHighlight(1)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot2.LineColor

        ElseIf (intLineClickedY >= 7 AndAlso intLineClickedY <= 8) Then
            WhatDataToHighlight(2)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot3.LineColor

        ElseIf (intLineClickedY >= 10 AndAlso intLineClickedY <= 11) Then
            WhatDataToHighlight(3)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot4.LineColor

        ElseIf (intLineClickedY >= 13 AndAlso intLineClickedY <= 14) Then
            WhatDataToHighlight(4)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot5.LineColor

        ElseIf (intLineClickedY >= 16 AndAlso intLineClickedY <= 17) Then
            WhatDataToHighlight(5)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot6.LineColor

        ElseIf (intLineClickedY >= 19 AndAlso intLineClickedY <= 20) Then
            WhatDataToHighlight(6)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot7.LineColor

        ElseIf (intLineClickedY >= 22 AndAlso intLineClickedY <= 23) Then
            WhatDataToHighlight(7)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot8.LineColor

        ElseIf (intLineClickedY >= 25 AndAlso intLineClickedY <= 26) Then
            WhatDataToHighlight(8)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot9.LineColor

        ElseIf (intLineClickedY >= 28 AndAlso intLineClickedY <= 29) Then
            WhatDataToHighlight(9)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot10.LineColor

        ElseIf (intLineClickedY >= 31 AndAlso intLineClickedY <= 32) Then
            WhatDataToHighlight(10)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot11.LineColor

        ElseIf (intLineClickedY >= 34 AndAlso intLineClickedY <= 35) Then
            WhatDataToHighlight(11)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot12.LineColor

        ElseIf (intLineClickedY >= 37 AndAlso intLineClickedY <= 38) Then
            WhatDataToHighlight(12)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot13.LineColor

        ElseIf (intLineClickedY >= 40 AndAlso intLineClickedY <= 41) Then
            WhatDataToHighlight(13)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot14.LineColor

        ElseIf (intLineClickedY >= 43 AndAlso intLineClickedY <= 44) Then
            WhatDataToHighlight(14)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot15.LineColor

        ElseIf (intLineClickedY >= 46 AndAlso intLineClickedY <= 47) Then
            WhatDataToHighlight(15)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot16.LineColor

        ElseIf (intLineClickedY >= 49 AndAlso intLineClickedY <= 50) Then
            WhatDataToHighlight(16)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot17.LineColor

        ElseIf (intLineClickedY >= 52 AndAlso intLineClickedY <= 53) Then
            WhatDataToHighlight(17)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot18.LineColor

        ElseIf (intLineClickedY >= 55 AndAlso intLineClickedY <= 56) Then
            WhatDataToHighlight(18)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot19.LineColor

        ElseIf (intLineClickedY >= 58 AndAlso intLineClickedY <= 59) Then
            WhatDataToHighlight(19)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot20.LineColor
        End If

        'Now we've found the X value of the Cursor1 and the line that has been clicked by the user
        'We can now cycle through the spreadsheet to find the cell to highlight
        booHighlightedDataFound = False
        ' The previous value starts at 0 but only feeds the midpoint. Row 0 is always settled by
        ' the exact-match test or the row-0 test, so the midpoint only ever pairs two real rows.
        intHighlightedDataLastValueInSpreadsheet = 0

        ' The cell painted by the previous call is reset to white before the new search, so at
        ' most one cell stays coloured. This spreadsheet's Cells takes the row first and the
        ' column second.
        frmAnalysis.fpLineByLine.Sheets(0).Cells(intHighlightedLastRow, intHighlightedLastCol).BackColor = Color.White

        Dim intRow As Integer
        ' The upper bound is inclusive, so rows 0 through intTotalNoOfAnalysisLines are read
        ' unless an empty cell ends the scan sooner.
        For intRow = 0 To intTotalNoOfAnalysisLines Step 1
            strHighlightDataFromSpreadsheet = frmAnalysis.fpLineByLine.Sheets(0).Cells(intRow, intHighlightDataOnsetCol).Value
            ' The first empty cell marks the end of the data in this column and stops the scan
            ' without a highlight.
            If strHighlightDataFromSpreadsheet = vbNullString Then Exit For
            ' CType throws if the cell text is not a whole number, so every non-empty cell above
            ' the first blank must hold numeric text.
            intHighlightDataFromSpreadsheet = CType(strHighlightDataFromSpreadsheet, Integer)

            ' An exact match on the cursor time wins immediately.
            If intHighlightDataElapsed = intHighlightDataFromSpreadsheet Then
                frmAnalysis.fpLineByLine.Sheets(0).Cells(intRow, intHighlightDataOnsetCol).BackColor = colHighlightedLineColor
                ' Making the cell active and then showing it scrolls the spreadsheet so the
                ' highlighted row is in view.
                frmAnalysis.fpLineByLine.Sheets(0).SetActiveCell(intRow, intHighlightDataOnsetCol)
                frmAnalysis.fpLineByLine.ShowActiveCell(intRow, intHighlightDataOnsetCol)
                booHighlightedDataFound = True
                ' These two fields let the next call find and whiten this cell.
                intHighlightedLastCol = intHighlightDataOnsetCol
                intHighlightedLastRow = intRow
                Exit For
            ElseIf intHighlightDataFromSpreadsheet > intHighlightDataElapsed Then
                ' On row 0 this test always holds, since the value is already above the cursor
                ' time. A cursor placed before the first value therefore still highlights row 0.
                If intHighlightDataElapsed <= intHighlightDataFromSpreadsheet And intRow = 0 Then '(this stops the highlight from disappearing when the mouse clicks in the area to the right of the yaxis labels at time=0)
                    frmAnalysis.fpLineByLine.Sheets(0).Cells(intRow, intHighlightDataOnsetCol).BackColor = colHighlightedLineColor
                    frmAnalysis.fpLineByLine.Sheets(0).SetActiveCell(intRow, intHighlightDataOnsetCol)
                    frmAnalysis.fpLineByLine.ShowActiveCell(intRow, intHighlightDataOnsetCol)
                    booHighlightedDataFound = True
                    intHighlightedLastCol = intHighlightDataOnsetCol
                    intHighlightedLastRow = intRow
                    Exit For
                Else
                    '--------find midpoint between two data points------------------------------------------------------------------------------------------------------------
                    intHighlightedMidpoint = (intHighlightDataFromSpreadsheet + intHighlightedDataLastValueInSpreadsheet) / 2

                    'if intHighlightDataElapsed is greater or equal to intHighlightedMidpoint, then highlight next Spreadsheet value...
                    If intHighlightDataElapsed >= intHighlightedMidpoint Then
                        frmAnalysis.fpLineByLine.Sheets(0).Cells(intRow, intHighlightDataOnsetCol).BackColor = colHighlightedLineColor
                        frmAnalysis.fpLineByLine.Sheets(0).SetActiveCell(intRow, intHighlightDataOnsetCol)
                        frmAnalysis.fpLineByLine.ShowActiveCell(intRow, intHighlightDataOnsetCol)
                        booHighlightedDataFound = True
                        intHighlightedLastCol = intHighlightDataOnsetCol
                        intHighlightedLastRow = intRow
                        Exit For
                        'if intHighlightDataElapsed is less than intHighlightedMidpoint, then highlight the Spreadsheet value BEFORE this One...
                    ElseIf (intHighlightDataElapsed < intHighlightedMidpoint) Then
                        If intRow = 0 Then Exit For
                        ' With the midpoint at 150, a cursor time of 120 picks the row before, the
                        ' one holding 100.
                        frmAnalysis.fpLineByLine.Sheets(0).Cells(intRow - 1, intHighlightDataOnsetCol).BackColor = colHighlightedLineColor
                        frmAnalysis.fpLineByLine.Sheets(0).SetActiveCell(intRow - 1, intHighlightDataOnsetCol)
                        frmAnalysis.fpLineByLine.ShowActiveCell(intRow - 1, intHighlightDataOnsetCol)
                        booHighlightedDataFound = True
                        intHighlightedLastCol = intHighlightDataOnsetCol
                        intHighlightedLastRow = intRow - 1
                        Exit For
                    End If
                    '----------------------------------------------------------------------------------------------------------------------------------------------------
                End If
            End If
            ' The value is kept as the lower end of the next row's midpoint. If the loop runs out
            ' without a hit (every value is below the cursor time), nothing is painted,
            ' booHighlightedDataFound stays False, and the last-row and last-column fields still
            ' point at the cell that was just whitened.
            intHighlightedDataLastValueInSpreadsheet = intHighlightDataFromSpreadsheet
        Next
    End Sub

    ''' <summary>
    ''' Uses the same band selection and nearest-row search as HighlightData, but works on
    ''' sprLineByLine. That grid is indexed by column first and then row, and uses Style.BackColor
    ''' instead of active-cell calls. It also adds a fallback for a cursor time past the last value,
    ''' and it scrolls by setting FirstDisplayedCell.
    ''' </summary>
    Public Sub HighlightData_ORIGINAL()
        Dim intLineClickedY As Double = Me.ScatterGraph.Cursors(0).YPosition

        ' The bands are the same as in HighlightData: 3k+1 to 3k+2 select division k and
        ' ScatterPlot k+1. A Y outside every band leaves the previous column, time and colour in
        ' place.
        If (intLineClickedY >= 1 AndAlso intLineClickedY <= 2) Then
            WhatDataToHighlight(0)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot1.LineColor

        ElseIf (intLineClickedY >= 4 AndAlso intLineClickedY <= 5) Then
            WhatDataToHighlight(1)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot2.LineColor

        ElseIf (intLineClickedY >= 7 AndAlso intLineClickedY <= 8) Then
            WhatDataToHighlight(2)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot3.LineColor

        ElseIf (intLineClickedY >= 10 AndAlso intLineClickedY <= 11) Then
            WhatDataToHighlight(3)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot4.LineColor

        ElseIf (intLineClickedY >= 13 AndAlso intLineClickedY <= 14) Then
            WhatDataToHighlight(4)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot5.LineColor

        ElseIf (intLineClickedY >= 16 AndAlso intLineClickedY <= 17) Then
            WhatDataToHighlight(5)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot6.LineColor

        ElseIf (intLineClickedY >= 19 AndAlso intLineClickedY <= 20) Then
            WhatDataToHighlight(6)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot7.LineColor

        ElseIf (intLineClickedY >= 22 AndAlso intLineClickedY <= 23) Then
            WhatDataToHighlight(7)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot8.LineColor

        ElseIf (intLineClickedY >= 25 AndAlso intLineClickedY <= 26) Then
            WhatDataToHighlight(8)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot9.LineColor

        ElseIf (intLineClickedY >= 28 AndAlso intLineClickedY <= 29) Then
            WhatDataToHighlight(9)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot10.LineColor

        ElseIf (intLineClickedY >= 31 AndAlso intLineClickedY <= 32) Then
            WhatDataToHighlight(10)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot11.LineColor

        ElseIf (intLineClickedY >= 34 AndAlso intLineClickedY <= 35) Then
            WhatDataToHighlight(11)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot12.LineColor

        ElseIf (intLineClickedY >= 37 AndAlso intLineClickedY <= 38) Then
            WhatDataToHighlight(12)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot13.LineColor

        ElseIf (intLineClickedY >= 40 AndAlso intLineClickedY <= 41) Then
            WhatDataToHighlight(13)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot14.LineColor

        ElseIf (intLineClickedY >= 43 AndAlso intLineClickedY <= 44) Then
            WhatDataToHighlight(14)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot15.LineColor

        ElseIf (intLineClickedY >= 46 AndAlso intLineClickedY <= 47) Then
            WhatDataToHighlight(15)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot16.LineColor

        ElseIf (intLineClickedY >= 49 AndAlso intLineClickedY <= 50) Then
            WhatDataToHighlight(16)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot17.LineColor

        ElseIf (intLineClickedY >= 52 AndAlso intLineClickedY <= 53) Then
            WhatDataToHighlight(17)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot18.LineColor

        ElseIf (intLineClickedY >= 55 AndAlso intLineClickedY <= 56) Then
            WhatDataToHighlight(18)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot19.LineColor

        ElseIf (intLineClickedY >= 58 AndAlso intLineClickedY <= 59) Then
            WhatDataToHighlight(19)
            intHighlightDataElapsed = Me.ScatterGraph.Cursors(0).XPosition
            colHighlightedLineColor = Me.ScatterPlot20.LineColor
        End If

        'Now we've found the X value of the Cursor1 and the line that has been clicked by the user
        'We can now cycle through the spreadsheet to find the cell to highlight
        booHighlightedDataFound = False
        intHighlightedDataLastValueInSpreadsheet = 0

        ' Item takes the column first and then the row here, the reverse of the Cells calls in
        ' HighlightData.
        frmAnalysis.sprLineByLine.Item(intHighlightedLastCol, intHighlightedLastRow).Style.BackColor = Color.White

        Dim intRow As Integer
        ' The upper bound here stops one row short of intTotalNoOfAnalysisLines, so rows 0 to
        ' intTotalNoOfAnalysisLines - 1 are read.
        For intRow = 0 To intTotalNoOfAnalysisLines - 1 Step 1
            strHighlightDataFromSpreadsheet = frmAnalysis.sprLineByLine.Item(intHighlightDataOnsetCol, intRow).Value
            If strHighlightDataFromSpreadsheet = vbNullString Then Exit For
            ' A cell with non-numeric text makes CType throw and aborts the whole routine.
            intHighlightDataFromSpreadsheet = CType(strHighlightDataFromSpreadsheet, Integer)

            If intHighlightDataElapsed = intHighlightDataFromSpreadsheet Then
                frmAnalysis.sprLineByLine.Item(intHighlightDataOnsetCol, intRow).Style.BackColor = colHighlightedLineColor
                booHighlightedDataFound = True
                intHighlightedLastCol = intHighlightDataOnsetCol
                intHighlightedLastRow = intRow
                Exit For
            ElseIf intHighlightDataFromSpreadsheet > intHighlightDataElapsed Then
                ' As in HighlightData, this always holds on row 0, so a cursor before the first
                ' value lands on row 0.
                If intHighlightDataElapsed <= intHighlightDataFromSpreadsheet And intRow = 0 Then '(this stops the highlight from disappearing when the mouse clicks in the area to the right of the yaxis labels at time=0)
                    frmAnalysis.sprLineByLine.Item(intHighlightDataOnsetCol, intRow).Style.BackColor = colHighlightedLineColor
                    booHighlightedDataFound = True
                    intHighlightedLastCol = intHighlightDataOnsetCol
                    intHighlightedLastRow = intRow
                    Exit For
                Else
                    '--------find midpoint between two data points------------------------------------------------------------------------------------------------------------
                    intHighlightedMidpoint = (intHighlightDataFromSpreadsheet + intHighlightedDataLastValueInSpreadsheet) / 2

                    'if intHighlightDataElapsed is greater or equal to intHighlightedMidpoint, then highlight next Spreadsheet value...
                    If intHighlightDataElapsed >= intHighlightedMidpoint Then
                        frmAnalysis.sprLineByLine.Item(intHighlightDataOnsetCol, intRow).Style.BackColor = colHighlightedLineColor
                        booHighlightedDataFound = True
                        intHighlightedLastCol = intHighlightDataOnsetCol
                        intHighlightedLastRow = intRow
                        Exit For
                        'if intHighlightDataElapsed is less than intHighlightedMidpoint, then highlight the Spreadsheet value BEFORE this One...
                    ElseIf (intHighlightDataElapsed < intHighlightedMidpoint) Then
                        If intRow = 0 Then Exit For
                        frmAnalysis.sprLineByLine.Item(intHighlightDataOnsetCol, intRow - 1).Style.BackColor = colHighlightedLineColor
                        booHighlightedDataFound = True
                        intHighlightedLastCol = intHighlightDataOnsetCol
                        intHighlightedLastRow = intRow - 1
                        Exit For
                    End If
                    '----------------------------------------------------------------------------------------------------------------------------------------------------
                End If
            End If
            ' The value is kept for the next midpoint and for the fallback test after the loop.
            intHighlightedDataLastValueInSpreadsheet = intHighlightDataFromSpreadsheet
        Next

        'If the we are at the last line of the anaylsi data but haven't found the "intHighlightDataElapsed" yet..
        'This happens when the last line of data played isn't on the last line of analsyis
        '...therefore never highlights
        If intRow > 0 AndAlso intHighlightDataElapsed >= intHighlightDataFromSpreadsheet And booHighlightedDataFound = False Then
            frmAnalysis.sprLineByLine.Item(intHighlightDataOnsetCol, intRow - 1).Style.BackColor = colHighlightedLineColor
            intHighlightedLastCol = intHighlightDataOnsetCol
            intHighlightedLastRow = intRow - 1
        End If

        ' This scrolls the grid so the painted cell is the first one shown. If nothing was found,
        ' the cell named by the last-row and last-column fields is used instead.
        frmAnalysis.sprLineByLine.FirstDisplayedCell = frmAnalysis.sprLineByLine.Item(intHighlightedLastCol, intHighlightedLastRow)

    End Sub

    ''' <summary>
    ''' The status label appears only when at least one of cursors 0 to 2 is visible and the tooltip
    ''' menu item is checked.
    ''' </summary>
    Private Sub ScatterGraph_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles ScatterGraph.MouseEnter
        If Me.ScatterGraph.Cursors(0).Visible = True Or Me.ScatterGraph.Cursors(1).Visible = True Or Me.ScatterGraph.Cursors(2).Visible = True Then
            If Me.ShowTooltipToolStripMenuItem.Checked Then
                Me.lblMouseStatus.Visible = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The label is hidden on leave whenever any of cursors 0 to 2 is visible, whether or not the
    ''' tooltip item is checked.
    ''' </summary>
    Private Sub ScatterGraph_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ScatterGraph.MouseLeave
        If Me.ScatterGraph.Cursors(0).Visible = True Or Me.ScatterGraph.Cursors(1).Visible = True Or Me.ScatterGraph.Cursors(2).Visible = True Then
            Me.lblMouseStatus.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Every mouse movement over the graph calls CheckCursorPosition, so its cost is paid on each
    ''' move event.
    ''' </summary>
    Private Sub ScatterGraph_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ScatterGraph.MouseMove
        CheckCursorPosition()
    End Sub

    Private Sub ScatterGraph_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ScatterGraph.MouseUp
        ' After every mouse release the graph's default interaction mode is set back to None,
        ' whatever it was set to before the press.
        Me.ScatterGraph.InteractionModeDefault = NationalInstruments.UI.GraphDefaultInteractionMode.None
    End Sub

    ''' <summary>
    ''' Cursor 0 and cursor 1 are tested separately, so when both are visible both kinds of
    ''' highlighting run, cursor 0 first.
    ''' </summary>
    Private Sub HighlightInDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HighlightInDataToolStripMenuItem.Click
        If Me.ScatterGraph.Cursors(0).Visible Then
            HighlightData()
        End If

        If Me.ScatterGraph.Cursors(1).Visible Then
            ' The single-cursor highlight is whitened and the selection cleared before
            ' HighlightDataCursorA and HighlightDataCursorB run, so the cursor 0 cell does not
            ' stay coloured beside their results.
            frmAnalysis.fpLineByLine.Sheets(0).Cells(intHighlightedLastRow, intHighlightedLastCol).BackColor = Color.White
            frmAnalysis.fpLineByLine.Sheets(0).ClearSelection()

            HighlightDataCursorA()
            HighlightDataCursorB()
        End If
    End Sub

    Private Sub CursorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CursorToolStripMenuItem.Click
        ' The menu item delegates all of its work to Graph_Cursor.
        Graph_Cursor()
    End Sub


End Class
