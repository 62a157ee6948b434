' Finds the row in the analysis line-by-line grid whose onset is nearest to the time under graph
' cursor 2, and colours that cell with the trace colour of the channel the cursor sits on. The
' cursor's Y position picks one of 20 channels, WhatDataToHighlight receives the zero-based
' channel index, and the cursor's X position becomes an integer time. Each routine clears the cell
' stored by the previous call, scans the onset column from the top, and stores the newly marked
' cell in intHighlightedLastRowCursorB and intHighlightedLastColCursorB for the next call to
' clear. HighlightDataCursorB addresses fpLineByLine as Cells(row, column) and makes the marked
' cell active and visible, while the second routine addresses sprLineByLine as Item(column, row)
' and scrolls once at the end.
Imports NationalInstruments.UI

Partial Public Class frmScopeNEW
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments: it reads cursor 2, the plots and form fields, and leaves its result as a
    ''' coloured cell plus the stored row and column for cursor B.
    ''' </summary>
    Sub HighlightDataCursorB()
        Dim intRow As Integer, sngYPosition As Double = ScatterGraph.Cursors(2).YPosition

        ' Channel n (1 to 20) owns the Y band from 3n-2 to 3n-1 inclusive, so Y = 10.4 gives
        ' channel 4 and index 3. A Y in a gap, such as 2.5 or 3, or above 59 matches no branch:
        ' WhatDataToHighlight is not called, intHighlightDataElapsed and colHighlightedLineColor
        ' keep the previous call's values, and the rest of the method still runs with them.
        If sngYPosition >= 1 And sngYPosition <= 2 Then 'CHANNEL 1
            WhatDataToHighlight(0)
            ' CInt rounds to the nearest integer with ties going to the even number, so 12.5
            ' becomes 12 and 13.5 becomes 14; the exact-match test below compares against this
            ' rounded time.
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            ' ScatterPlotN pairs with index N-1 passed to WhatDataToHighlight, so the marked cell
            ' takes the colour of the chosen trace.
            colHighlightedLineColor = CType(ScatterPlot1.LineColor, Color)

        ElseIf sngYPosition >= 4 And sngYPosition <= 5 Then 'CHANNEL 2
            WhatDataToHighlight(1)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot2.LineColor, Color)

        ElseIf sngYPosition >= 7 And sngYPosition <= 8 Then 'CHANNEL 3
            WhatDataToHighlight(2)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot3.LineColor, Color)

        ElseIf sngYPosition >= 10 And sngYPosition <= 11 Then 'CHANNEL 4
            WhatDataToHighlight(3)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot4.LineColor, Color)

        ElseIf sngYPosition >= 13 And sngYPosition <= 14 Then 'CHANNEL 5
            WhatDataToHighlight(4)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot5.LineColor, Color)

        ElseIf sngYPosition >= 16 And sngYPosition <= 17 Then 'CHANNEL 6
            WhatDataToHighlight(5)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot6.LineColor, Color)

        ElseIf sngYPosition >= 19 And sngYPosition <= 20 Then 'CHANNEL 7
            WhatDataToHighlight(6)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot7.LineColor, Color)

        ElseIf sngYPosition >= 22 And sngYPosition <= 23 Then 'CHANNEL 8
            WhatDataToHighlight(7)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot8.LineColor, Color)

        ElseIf sngYPosition >= 25 And sngYPosition <= 26 Then 'CHANNEL 9
            WhatDataToHighlight(8)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot9.LineColor, Color)

        ElseIf sngYPosition >= 28 And sngYPosition <= 29 Then 'CHANNEL 10
            WhatDataToHighlight(9)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot10.LineColor, Color)

        ElseIf sngYPosition >= 31 And sngYPosition <= 32 Then 'CHANNEL 11
            WhatDataToHighlight(10)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot11.LineColor, Color)

        ElseIf sngYPosition >= 34 And sngYPosition <= 35 Then 'CHANNEL 12
            WhatDataToHighlight(11)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot12.LineColor, Color)

        ElseIf sngYPosition >= 37 And sngYPosition <= 38 Then 'CHANNEL 13
            WhatDataToHighlight(12)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot13.LineColor, Color)

        ElseIf sngYPosition >= 40 And sngYPosition <= 41 Then 'CHANNEL 14
            WhatDataToHighlight(13)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot14.LineColor, Color)

        ElseIf sngYPosition >= 43 And sngYPosition <= 44 Then 'CHANNEL 15
            WhatDataToHighlight(14)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot15.LineColor, Color)

        ElseIf sngYPosition >= 46 And sngYPosition <= 47 Then 'CHANNEL 16
            WhatDataToHighlight(15)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot16.LineColor, Color)

        ElseIf sngYPosition >= 49 And sngYPosition <= 50 Then 'CHANNEL 17
            WhatDataToHighlight(16)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot17.LineColor, Color)

        ElseIf sngYPosition >= 52 And sngYPosition <= 53 Then 'CHANNEL 18
            WhatDataToHighlight(17)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot18.LineColor, Color)

        ElseIf sngYPosition >= 55 And sngYPosition <= 56 Then 'CHANNEL 19
            WhatDataToHighlight(18)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot19.LineColor, Color)

        ElseIf sngYPosition >= 58 And sngYPosition <= 59 Then 'CHANNEL 20
            WhatDataToHighlight(19)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot20.LineColor, Color)
        End If

        ' Must be cleared before each scan, since a previous call may have left it True, and it
        ' decides whether the fallback after the loop runs.
        booHighlightedDataFound = False
        ' Serves as the previous onset for row 0, though a first-row onset above the cursor is
        ' taken directly without a midpoint. The old mark is then turned white before the new
        ' search, so the previous colour does not remain.
        intHighlightedDataLastValueInSpreadsheet = 0

        'REMOVE HIGHLIGHTING FROM PREVIOUS CELL
        frmAnalysis.fpLineByLine.Sheets(0).Cells(intHighlightedLastRowCursorB, intHighlightedLastColCursorB).BackColor = Color.White


        ' Each row's onset is read from the channel's column until the first row that is not
        ' before the cursor. If every filled onset is below the cursor, the last onset read is
        ' marked after the loop.
        For intRow = 0 To intTotalNoOfAnalysisLines - 1
            ' The column read is intHighlightDataOnsetCol, which this method never sets itself; it
            ' depends on WhatDataToHighlight or earlier state to point at the chosen channel's
            ' column.
            strHighlightDataFromSpreadsheet = frmAnalysis.fpLineByLine.Sheets(0).Cells(intRow, intHighlightDataOnsetCol).Value
            ' An empty cell ends the scan with intRow left on that empty row, which lets the code
            ' after the loop treat intRow - 1 as the last filled row.
            If strHighlightDataFromSpreadsheet = Nothing Then Exit For
            ' CInt throws an InvalidCastException for text that is not a number, and rounds
            ' fractional onsets the same way as the cursor time.
            intHighlightDataFromSpreadsheet = CInt(strHighlightDataFromSpreadsheet)

            ' Every marking branch does the same four steps: colour the cell, make it active,
            ' scroll it into view, and store its row and column for the next call to clear.
            If intHighlightDataElapsed = intHighlightDataFromSpreadsheet Then
                frmAnalysis.fpLineByLine.Sheets(0).Cells(intRow, intHighlightDataOnsetCol).BackColor = colHighlightedLineColor
                frmAnalysis.fpLineByLine.Sheets(0).SetActiveCell(intRow, intHighlightDataOnsetCol)
                frmAnalysis.fpLineByLine.ShowActiveCell(intRow, intHighlightDataOnsetCol)
                booHighlightedDataFound = True
                intHighlightedLastColCursorB = intHighlightDataOnsetCol
                intHighlightedLastRowCursorB = intRow
                Exit For
            ElseIf intHighlightDataFromSpreadsheet > intHighlightDataElapsed Then
                ' Reached only when this onset is past the cursor; on row 0 there is no earlier
                ' onset, so a cursor before every onset marks row 0. With onsets 100 and 200, a
                ' cursor at 40 marks row 0.
                If intHighlightDataElapsed <= intHighlightDataFromSpreadsheet And intRow = 0 Then
                    frmAnalysis.fpLineByLine.Sheets(0).Cells(intRow, intHighlightDataOnsetCol).BackColor = colHighlightedLineColor
                    frmAnalysis.fpLineByLine.Sheets(0).SetActiveCell(intRow, intHighlightDataOnsetCol)
                    frmAnalysis.fpLineByLine.ShowActiveCell(intRow, intHighlightDataOnsetCol)
                    booHighlightedDataFound = True
                    intHighlightedLastColCursorB = intHighlightDataOnsetCol
                    intHighlightedLastRowCursorB = intRow
                    Exit For
                End If
                ' The midpoint splits the gap between this onset and the previous one: previous
                ' 100 and current 200 give 150, so a cursor at 160 marks this row and 140 marks
                ' the row above, and 150 itself goes to this later row. This picks the nearer
                ' onset only when onsets ascend down the column, since the scan stops at the first
                ' onset above the cursor.
                intHighlightedMidpoint = (intHighlightDataFromSpreadsheet + intHighlightedDataLastValueInSpreadsheet) / 2
                If intHighlightDataElapsed >= intHighlightedMidpoint Then
                    frmAnalysis.fpLineByLine.Sheets(0).Cells(intRow, intHighlightDataOnsetCol).BackColor = colHighlightedLineColor
                    frmAnalysis.fpLineByLine.Sheets(0).SetActiveCell(intRow, intHighlightDataOnsetCol)
                    frmAnalysis.fpLineByLine.ShowActiveCell(intRow, intHighlightDataOnsetCol)
                    booHighlightedDataFound = True
                    intHighlightedLastColCursorB = intHighlightDataOnsetCol
                    intHighlightedLastRowCursorB = intRow
                    Exit For
                ElseIf intHighlightDataElapsed < intHighlightedMidpoint Then
                    If intRow = 0 Then Exit For
                    frmAnalysis.fpLineByLine.Sheets(0).Cells(intRow - 1, intHighlightDataOnsetCol).BackColor = colHighlightedLineColor
                    frmAnalysis.fpLineByLine.Sheets(0).SetActiveCell(intRow - 1, intHighlightDataOnsetCol)
                    frmAnalysis.fpLineByLine.ShowActiveCell(intRow - 1, intHighlightDataOnsetCol)
                    booHighlightedDataFound = True
                    intHighlightedLastColCursorB = intHighlightDataOnsetCol
                    intHighlightedLastRowCursorB = intRow - 1
                    Exit For
                End If
            End If

            ' Only onsets below the cursor reach here, so this keeps the last one passed for the
            ' next midpoint.
            intHighlightedDataLastValueInSpreadsheet = intHighlightDataFromSpreadsheet

        Next intRow
        ' When the loop runs through every row, intRow ends at intTotalNoOfAnalysisLines, so
        ' intRow - 1 is the last row; after an exit on an empty cell it is the last filled row. An
        ' intRow of 0 means the first cell was empty or there were no lines, and nothing is
        ' marked.
        If intRow > 0 Then
            ' intHighlightDataFromSpreadsheet still holds the last onset read: onsets 100, 200,
            ' 300, then an empty cell, with a cursor at 350 leave intRow at 3 and mark row 2. This
            ' path stores the cell but leaves booHighlightedDataFound False.
            If intHighlightDataElapsed >= intHighlightDataFromSpreadsheet And booHighlightedDataFound = False Then
                frmAnalysis.fpLineByLine.Sheets(0).Cells(intRow - 1, intHighlightDataOnsetCol).BackColor = colHighlightedLineColor
                frmAnalysis.fpLineByLine.Sheets(0).SetActiveCell(intRow - 1, intHighlightDataOnsetCol)
                frmAnalysis.fpLineByLine.ShowActiveCell(intRow - 1, intHighlightDataOnsetCol)
                intHighlightedLastColCursorB = intHighlightDataOnsetCol
                intHighlightedLastRowCursorB = intRow - 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same channel choice, clearing and nearest-onset scan as HighlightDataCursorB, but on
    ''' sprLineByLine, whose Item takes the column first and the row second. A mark only sets the
    ''' cell's Style.BackColor; no cell is made active.
    ''' </summary>
    Sub HighlightDataCursorB_ORIGINAL()
        ' Channel bands, rounding and colours match the method above, so a change to the band
        ' layout or plot count has to be made in both routines.
        Dim intRow As Integer, sngYPosition As Double = ScatterGraph.Cursors(2).YPosition

        If sngYPosition >= 1 And sngYPosition <= 2 Then 'CHANNEL 1
            WhatDataToHighlight(0)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot1.LineColor, Color)

        ElseIf sngYPosition >= 4 And sngYPosition <= 5 Then 'CHANNEL 2
            WhatDataToHighlight(1)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot2.LineColor, Color)

        ElseIf sngYPosition >= 7 And sngYPosition <= 8 Then 'CHANNEL 3
            WhatDataToHighlight(2)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot3.LineColor, Color)

        ElseIf sngYPosition >= 10 And sngYPosition <= 11 Then 'CHANNEL 4
            WhatDataToHighlight(3)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot4.LineColor, Color)

        ElseIf sngYPosition >= 13 And sngYPosition <= 14 Then 'CHANNEL 5
            WhatDataToHighlight(4)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot5.LineColor, Color)

        ElseIf sngYPosition >= 16 And sngYPosition <= 17 Then 'CHANNEL 6
            WhatDataToHighlight(5)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot6.LineColor, Color)

        ElseIf sngYPosition >= 19 And sngYPosition <= 20 Then 'CHANNEL 7
            WhatDataToHighlight(6)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot7.LineColor, Color)

        ElseIf sngYPosition >= 22 And sngYPosition <= 23 Then 'CHANNEL 8
            WhatDataToHighlight(7)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot8.LineColor, Color)

        ElseIf sngYPosition >= 25 And sngYPosition <= 26 Then 'CHANNEL 9
            WhatDataToHighlight(8)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot9.LineColor, Color)

        ElseIf sngYPosition >= 28 And sngYPosition <= 29 Then 'CHANNEL 10
            WhatDataToHighlight(9)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot10.LineColor, Color)

        ElseIf sngYPosition >= 31 And sngYPosition <= 32 Then 'CHANNEL 11
            WhatDataToHighlight(10)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot11.LineColor, Color)

        ElseIf sngYPosition >= 34 And sngYPosition <= 35 Then 'CHANNEL 12
            WhatDataToHighlight(11)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot12.LineColor, Color)

        ElseIf sngYPosition >= 37 And sngYPosition <= 38 Then 'CHANNEL 13
            WhatDataToHighlight(12)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot13.LineColor, Color)

        ElseIf sngYPosition >= 40 And sngYPosition <= 41 Then 'CHANNEL 14
            WhatDataToHighlight(13)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot14.LineColor, Color)

        ElseIf sngYPosition >= 43 And sngYPosition <= 44 Then 'CHANNEL 15
            WhatDataToHighlight(14)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot15.LineColor, Color)

        ElseIf sngYPosition >= 46 And sngYPosition <= 47 Then 'CHANNEL 16
            WhatDataToHighlight(15)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot16.LineColor, Color)

        ElseIf sngYPosition >= 49 And sngYPosition <= 50 Then 'CHANNEL 17
            WhatDataToHighlight(16)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot17.LineColor, Color)

        ElseIf sngYPosition >= 52 And sngYPosition <= 53 Then 'CHANNEL 18
            WhatDataToHighlight(17)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot18.LineColor, Color)

        ElseIf sngYPosition >= 55 And sngYPosition <= 56 Then 'CHANNEL 19
            WhatDataToHighlight(18)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot19.LineColor, Color)

        ElseIf sngYPosition >= 58 And sngYPosition <= 59 Then 'CHANNEL 20
            WhatDataToHighlight(19)
            intHighlightDataElapsed = CInt(ScatterGraph.Cursors(2).XPosition)
            colHighlightedLineColor = CType(ScatterPlot20.LineColor, Color)
        End If

        booHighlightedDataFound = False
        intHighlightedDataLastValueInSpreadsheet = 0

        'REMOVE HIGHLIGHTING FROM PREVIOUS CELL
        frmAnalysis.sprLineByLine.Item(intHighlightedLastColCursorB, intHighlightedLastRowCursorB).Style.BackColor = Color.White


        ' Same scan, midpoint rule and after-loop use of intRow as in HighlightDataCursorB.
        For intRow = 0 To intTotalNoOfAnalysisLines - 1
            strHighlightDataFromSpreadsheet = frmAnalysis.sprLineByLine.Item(intHighlightDataOnsetCol, intRow).Value
            If strHighlightDataFromSpreadsheet = Nothing Then Exit For
            intHighlightDataFromSpreadsheet = CInt(strHighlightDataFromSpreadsheet)

            If intHighlightDataElapsed = intHighlightDataFromSpreadsheet Then
                frmAnalysis.sprLineByLine.Item(intHighlightDataOnsetCol, intRow).Style.BackColor = colHighlightedLineColor
                booHighlightedDataFound = True
                intHighlightedLastColCursorB = intHighlightDataOnsetCol
                intHighlightedLastRowCursorB = intRow
                Exit For
            ElseIf intHighlightDataFromSpreadsheet > intHighlightDataElapsed Then
                If intHighlightDataElapsed <= intHighlightDataFromSpreadsheet And intRow = 0 Then
                    frmAnalysis.sprLineByLine.Item(intHighlightDataOnsetCol, intRow).Style.BackColor = colHighlightedLineColor
                    booHighlightedDataFound = True
                    intHighlightedLastColCursorB = intHighlightDataOnsetCol
                    intHighlightedLastRowCursorB = intRow
                    Exit For
                End If
                ' Previous 100 and current 200 give a midpoint of 150; a cursor at 150 or above
                ' marks this row, below it the row above.
                intHighlightedMidpoint = (intHighlightDataFromSpreadsheet + intHighlightedDataLastValueInSpreadsheet) / 2
                If intHighlightDataElapsed >= intHighlightedMidpoint Then
                    frmAnalysis.sprLineByLine.Item(intHighlightDataOnsetCol, intRow).Style.BackColor = colHighlightedLineColor
                    booHighlightedDataFound = True
                    intHighlightedLastColCursorB = intHighlightDataOnsetCol
                    intHighlightedLastRowCursorB = intRow
                    Exit For
                ElseIf intHighlightDataElapsed < intHighlightedMidpoint Then
                    If intRow = 0 Then Exit For
                    frmAnalysis.sprLineByLine.Item(intHighlightDataOnsetCol, intRow - 1).Style.BackColor = colHighlightedLineColor
                    booHighlightedDataFound = True
                    intHighlightedLastColCursorB = intHighlightDataOnsetCol
                    intHighlightedLastRowCursorB = intRow - 1
                    Exit For
                End If
            End If

            intHighlightedDataLastValueInSpreadsheet = intHighlightDataFromSpreadsheet

        Next intRow
        ' As above, intRow - 1 is the last filled row when the scan marked nothing.
        If intRow > 0 Then
            If intHighlightDataElapsed >= intHighlightDataFromSpreadsheet And booHighlightedDataFound = False Then
                frmAnalysis.sprLineByLine.Item(intHighlightDataOnsetCol, intRow - 1).Style.BackColor = colHighlightedLineColor
                intHighlightedLastColCursorB = intHighlightDataOnsetCol
                intHighlightedLastRowCursorB = intRow - 1
            End If
        End If
        ' Scrolls so the stored cell is the first one displayed. When this call marked nothing,
        ' the stored row and column still name the previous call's cell, so the grid scrolls
        ' there.
        frmAnalysis.sprLineByLine.FirstDisplayedCell = frmAnalysis.sprLineByLine.Item(intHighlightedLastColCursorB, intHighlightedLastRowCursorB)

    End Sub


End Class
