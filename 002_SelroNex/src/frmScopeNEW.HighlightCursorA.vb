' Links a graph cursor to a grid of analysis lines. The cursor's vertical position picks one of
' twenty scatter plots, its horizontal position gives an elapsed value, and the onset cell in the
' analysis form's grid that is nearest that value is painted in the plot's line color. Both
' methods share form-level state: the elapsed value, the color, the onset column, and the row and
' column of the last painted cell. Each call whitens that last cell before painting a new one, so
' the remembered row and column must point at a real cell before the first call. The search walks
' the onset column from the top, stops at the first empty cell, and picks between two neighbouring
' rows by comparing the cursor with their midpoint.
Partial Public Class frmScopeNEW
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads cursor 1 for both the band and the elapsed value. It then repaints the onset cell in
    ''' fpLineByLine, which is addressed as Sheets(0).Cells(row, column), and selects and scrolls to
    ''' each cell it paints.
    ''' </summary>
    Public Sub HighlightDataCursorA()

        ' Bands are one unit tall and three units apart: 1–2, 4–5, up to 58–59, giving plot
        ' indexes 0–19. A Y value in a gap, such as 3 or 2.5, matches no branch. The elapsed value
        ' and color then keep whatever the previous call left, and the search below runs again
        ' with them.
        Dim YValCursor As Double = ScatterGraph.Cursors(1).YPosition

        '========================================================================================
        'Determine Which Data We Should Be Highlighting (Using Cursor YPos)
        '========================================================================================

        If YValCursor >= 1 AndAlso YValCursor <= 2 Then

            ' The index passed is (lower edge − 1) / 3. For example, Y = 7.4 falls in the 7–8
            ' band, which gives index 2 and ScatterPlot3's color. The search below reads
            ' intHighlightDataOnsetCol, which this method never sets itself.
            WhatDataToHighlight(0)

            'Assign the Elapsed Data From Cursor A
            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition

            'Also Find Out the Color From The Same ScatterPlot
            colHighlightedLineColor = ScatterPlot1.LineColor

        ElseIf YValCursor >= 4 AndAlso YValCursor <= 5 Then

            ' Each later branch repeats the same three steps with the next index and the next
            ' plot, so a new band needs all three changed together.
            WhatDataToHighlight(1)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot2.LineColor

        ElseIf YValCursor >= 7 AndAlso YValCursor <= 8 Then

            WhatDataToHighlight(2)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot3.LineColor


        ElseIf YValCursor >= 10 AndAlso YValCursor <= 11 Then

            WhatDataToHighlight(3)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot4.LineColor

        ElseIf YValCursor >= 13 AndAlso YValCursor <= 14 Then

            WhatDataToHighlight(4)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot5.LineColor

        ElseIf YValCursor >= 16 AndAlso YValCursor <= 17 Then

            WhatDataToHighlight(5)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot6.LineColor

        ElseIf YValCursor >= 19 AndAlso YValCursor <= 20 Then

            WhatDataToHighlight(6)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot7.LineColor

        ElseIf YValCursor >= 22 AndAlso YValCursor <= 23 Then

            WhatDataToHighlight(7)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot8.LineColor

        ElseIf YValCursor >= 25 AndAlso YValCursor <= 26 Then

            WhatDataToHighlight(8)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot9.LineColor

        ElseIf YValCursor >= 28 AndAlso YValCursor <= 29 Then

            WhatDataToHighlight(9)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot10.LineColor

        ElseIf YValCursor >= 31 AndAlso YValCursor <= 32 Then

            WhatDataToHighlight(10)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot11.LineColor

        ElseIf YValCursor >= 34 AndAlso YValCursor <= 35 Then

            WhatDataToHighlight(11)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot12.LineColor

        ElseIf YValCursor >= 37 AndAlso YValCursor <= 38 Then

            WhatDataToHighlight(12)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot13.LineColor

        ElseIf YValCursor >= 40 AndAlso YValCursor <= 41 Then

            WhatDataToHighlight(13)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot14.LineColor

        ElseIf YValCursor >= 43 AndAlso YValCursor <= 44 Then

            WhatDataToHighlight(14)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot15.LineColor

        ElseIf YValCursor >= 46 AndAlso YValCursor <= 47 Then

            WhatDataToHighlight(15)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot16.LineColor

        ElseIf YValCursor >= 49 AndAlso YValCursor <= 50 Then

            WhatDataToHighlight(16)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot17.LineColor

        ElseIf YValCursor >= 52 AndAlso YValCursor <= 53 Then

            WhatDataToHighlight(17)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot18.LineColor

        ElseIf YValCursor >= 55 AndAlso YValCursor <= 56 Then

            WhatDataToHighlight(18)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot19.LineColor

        ElseIf YValCursor >= 58 AndAlso YValCursor <= 59 Then

            WhatDataToHighlight(19)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot20.LineColor

        End If

        '========================================================================================

        booHighlightedDataFound = False
        ' The previous highlight is whitened before searching. When the cursor is later than every
        ' row, the last filled row is painted after the search.
        intHighlightedDataLastValueInSpreadsheet = 0

        '========================================================================================

        'ReColour Cell Background To White For Previously Highlighted Cell

        frmAnalysis.fpLineByLine.Sheets(0).Cells(intHighlightedLastRowCursorA, intHighlightedLastColCursorA).BackColor = Color.White

        '========================================================================================
        'Now Paint The Correct Highlighted Cell Using The Elapsed Data Found From Cursor '1'
        'The Color Also Comes From The Cursor '1' Selected Data Color. This Is More Complicated.
        '========================================================================================

        Dim intRowCount As Integer

        ' The upper bound caps the scan, but the loop normally ends earlier at the first empty
        ' onset cell or at the first row that decides the highlight.
        For intRowCount = 0 To intTotalNoOfAnalysisLines - 1

            ' Reads the onset of this row from the onset column. The search relies on onsets
            ' rising down the column.
            strHighlightDataFromSpreadsheet = frmAnalysis.fpLineByLine.Sheets(0).Cells(intRowCount, intHighlightDataOnsetCol).Value

            'Then It Will Break, Otherwise It Would Keep Searching Through All The 
            'Remaining Empty Cells & That Just Takes Valuable Time
            If strHighlightDataFromSpreadsheet = Nothing Then

                ' Leaving with intRowCount on the empty row is what lets the code after the loop
                ' treat intRowCount − 1 as the last filled row.
                Exit For

            Else

                ' CInt rounds fractional text to a whole number and throws for non-numeric text. A
                ' throw leaves the Sub after the old highlight has already been whitened.
                intHighlightDataFromSpreadsheet = CInt(strHighlightDataFromSpreadsheet)

                '========================================================================================

                'Paint The Cell Accordingly

                If intHighlightDataElapsed = intHighlightDataFromSpreadsheet Then

                    ' An exact match paints this row, makes it the active cell and scrolls the
                    ' grid so it is visible.
                    frmAnalysis.fpLineByLine.Sheets(0).Cells(intRowCount, intHighlightDataOnsetCol).BackColor = colHighlightedLineColor
                    frmAnalysis.fpLineByLine.Sheets(0).SetActiveCell(intRowCount, intHighlightDataOnsetCol)
                    frmAnalysis.fpLineByLine.ShowActiveCell(intRowCount, intHighlightDataOnsetCol)

                    ' Records the cell so that the next call whitens it before painting elsewhere.
                    booHighlightedDataFound = True
                    intHighlightedLastColCursorA = intHighlightDataOnsetCol
                    intHighlightedLastRowCursorA = intRowCount

                    Exit For

                End If

                '========================================================================================

                'Paint The Cell By Approximation

                If intHighlightDataFromSpreadsheet > intHighlightDataElapsed Then

                    ' Only rows whose onset lies after the cursor reach this point. Row 0 has no
                    ' earlier onset to take a midpoint with, so it is chosen outright. For
                    ' example, with onsets 50 and 90 and the cursor at 20, row 0 is painted.
                    If intHighlightDataElapsed <= intHighlightDataFromSpreadsheet And intRowCount = 0 Then

                        frmAnalysis.fpLineByLine.Sheets(0).Cells(intRowCount, intHighlightDataOnsetCol).BackColor = colHighlightedLineColor
                        frmAnalysis.fpLineByLine.Sheets(0).SetActiveCell(intRowCount, intHighlightDataOnsetCol)
                        frmAnalysis.fpLineByLine.ShowActiveCell(intRowCount, intHighlightDataOnsetCol)

                        booHighlightedDataFound = True
                        intHighlightedLastColCursorA = intHighlightDataOnsetCol
                        intHighlightedLastRowCursorA = intRowCount

                        Exit For

                    End If

                    ' From row 1 on, the cursor lies between the previous onset and this one, and
                    ' the nearer row wins. For example, with a previous onset of 100 and a current
                    ' one of 140, the midpoint is 120. A cursor at 125 paints this row, while a
                    ' cursor at 110 paints the row above. A cursor exactly on the midpoint goes to
                    ' the later row.
                    intHighlightedMidpoint = (intHighlightDataFromSpreadsheet + intHighlightedDataLastValueInSpreadsheet) / 2

                    If intHighlightDataElapsed >= intHighlightedMidpoint Then


                        frmAnalysis.fpLineByLine.Sheets(0).Cells(intRowCount, intHighlightDataOnsetCol).BackColor = colHighlightedLineColor
                        frmAnalysis.fpLineByLine.Sheets(0).SetActiveCell(intRowCount, intHighlightDataOnsetCol)
                        frmAnalysis.fpLineByLine.ShowActiveCell(intRowCount, intHighlightDataOnsetCol)

                        booHighlightedDataFound = True
                        intHighlightedLastColCursorA = intHighlightDataOnsetCol
                        intHighlightedLastRowCursorA = intRowCount

                        Exit For

                    End If

                    ' Below the midpoint the previous row is nearer, so the row above is the one
                    ' painted.
                    If intHighlightDataElapsed < intHighlightedMidpoint Then

                        If intRowCount = 0 Then

                            Exit For

                        Else

                            ' Paints, selects and scrolls to intRowCount − 1, and records that row
                            ' rather than the current one.
                            frmAnalysis.fpLineByLine.Sheets(0).Cells(intRowCount - 1, intHighlightDataOnsetCol).BackColor = colHighlightedLineColor
                            frmAnalysis.fpLineByLine.Sheets(0).SetActiveCell(intRowCount - 1, intHighlightDataOnsetCol)
                            frmAnalysis.fpLineByLine.ShowActiveCell(intRowCount - 1, intHighlightDataOnsetCol)

                            booHighlightedDataFound = True
                            intHighlightedLastColCursorA = intHighlightDataOnsetCol
                            intHighlightedLastRowCursorA = intRowCount - 1

                            Exit For

                        End If

                    End If

                End If

                ' Only onsets at or before the cursor reach this point, so this holds the latest
                ' onset the cursor has passed. It becomes the lower end of the next row's
                ' midpoint.
                intHighlightedDataLastValueInSpreadsheet = intHighlightDataFromSpreadsheet

            End If

        Next

        ' When the cursor is at or past the last onset read, the last filled row is painted.
        If intRowCount > 0 Then

            ' intRowCount here is the first empty row, or intTotalNoOfAnalysisLines when every row
            ' was filled, because a Visual Basic For counter ends one past its upper bound. Either
            ' way intRowCount − 1 is the last row read, and intHighlightDataFromSpreadsheet still
            ' holds that row's onset. For example, with onsets 10, 20 and 30 followed by an empty
            ' cell and the cursor at 45, no branch fires, intRowCount is 3, and row 2 is painted.
            ' When the first cell is empty, nothing is painted.
            If intHighlightDataElapsed >= intHighlightDataFromSpreadsheet And booHighlightedDataFound = False Then

                frmAnalysis.fpLineByLine.Sheets(0).Cells(intRowCount - 1, intHighlightDataOnsetCol).BackColor = colHighlightedLineColor
                frmAnalysis.fpLineByLine.Sheets(0).SetActiveCell(intRowCount - 1, intHighlightDataOnsetCol)
                frmAnalysis.fpLineByLine.ShowActiveCell(intRowCount - 1, intHighlightDataOnsetCol)

                ' This branch records the cell for the next whitening but leaves
                ' booHighlightedDataFound False.
                intHighlightedLastColCursorA = intHighlightDataOnsetCol
                intHighlightedLastRowCursorA = intRowCount - 1

            End If

        End If

    End Sub

    ''' <summary>
    ''' Uses the same band mapping and nearest-onset search as HighlightDataCursorA, but against
    ''' sprLineByLine. Its indexer takes the column first and then the row, and cells are colored
    ''' through Style.BackColor. Instead of selecting each painted cell, it sets FirstDisplayedCell
    ''' once at the end.
    ''' </summary>
    Public Sub HighlightDataCursorA_ORIGINAL()

        Dim YValCursor As Double = ScatterGraph.Cursors(1).YPosition

        '========================================================================================
        'Determine Which Data We Should Be Highlighting (Using Cursor YPos)
        '========================================================================================

        If YValCursor >= 1 AndAlso YValCursor <= 2 Then

            ' Index 0 goes with ScatterPlot1. The later branches step the index by one and the
            ' band by three, exactly as in HighlightDataCursorA.
            WhatDataToHighlight(0)

            'Assign the Elapsed Data From Cursor A
            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition

            'Also Find Out the Color From The Same ScatterPlot
            colHighlightedLineColor = ScatterPlot1.LineColor

        ElseIf YValCursor >= 4 AndAlso YValCursor <= 5 Then

            WhatDataToHighlight(1)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot2.LineColor

        ElseIf YValCursor >= 7 AndAlso YValCursor <= 8 Then

            WhatDataToHighlight(2)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot3.LineColor


        ElseIf YValCursor >= 10 AndAlso YValCursor <= 11 Then

            WhatDataToHighlight(3)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot4.LineColor

        ElseIf YValCursor >= 13 AndAlso YValCursor <= 14 Then

            WhatDataToHighlight(4)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot5.LineColor

        ElseIf YValCursor >= 16 AndAlso YValCursor <= 17 Then

            WhatDataToHighlight(5)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot6.LineColor

        ElseIf YValCursor >= 19 AndAlso YValCursor <= 20 Then

            WhatDataToHighlight(6)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot7.LineColor

        ElseIf YValCursor >= 22 AndAlso YValCursor <= 23 Then

            WhatDataToHighlight(7)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot8.LineColor

        ElseIf YValCursor >= 25 AndAlso YValCursor <= 26 Then

            WhatDataToHighlight(8)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot9.LineColor

        ElseIf YValCursor >= 28 AndAlso YValCursor <= 29 Then

            WhatDataToHighlight(9)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot10.LineColor

        ElseIf YValCursor >= 31 AndAlso YValCursor <= 32 Then

            WhatDataToHighlight(10)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot11.LineColor

        ElseIf YValCursor >= 34 AndAlso YValCursor <= 35 Then

            WhatDataToHighlight(11)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot12.LineColor

        ElseIf YValCursor >= 37 AndAlso YValCursor <= 38 Then

            WhatDataToHighlight(12)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot13.LineColor

        ElseIf YValCursor >= 40 AndAlso YValCursor <= 41 Then

            WhatDataToHighlight(13)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot14.LineColor

        ElseIf YValCursor >= 43 AndAlso YValCursor <= 44 Then

            WhatDataToHighlight(14)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot15.LineColor

        ElseIf YValCursor >= 46 AndAlso YValCursor <= 47 Then

            WhatDataToHighlight(15)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot16.LineColor

        ElseIf YValCursor >= 49 AndAlso YValCursor <= 50 Then

            WhatDataToHighlight(16)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot17.LineColor

        ElseIf YValCursor >= 52 AndAlso YValCursor <= 53 Then

            WhatDataToHighlight(17)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot18.LineColor

        ElseIf YValCursor >= 55 AndAlso YValCursor <= 56 Then

            WhatDataToHighlight(18)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot19.LineColor

        ElseIf YValCursor >= 58 AndAlso YValCursor <= 59 Then

            WhatDataToHighlight(19)

            intHighlightDataElapsed = ScatterGraph.Cursors(1).XPosition
            colHighlightedLineColor = ScatterPlot20.LineColor

        End If

        '========================================================================================

        booHighlightedDataFound = False
        ' Starting at 0 means that a value left by an earlier call never becomes the lower end of
        ' a midpoint.
        intHighlightedDataLastValueInSpreadsheet = 0

        '========================================================================================

        'ReColour Cell Background To White For Previously Highlighted Cell

        frmAnalysis.sprLineByLine(intHighlightedLastColCursorA, intHighlightedLastRowCursorA).Style.BackColor = Color.White

        '========================================================================================
        'Now Paint The Correct Highlighted Cell Using The Elapsed Data Found From Cursor '1'
        'The Color Also Comes From The Cursor '1' Selected Data Color. This Is More Complicated.
        '========================================================================================

        Dim intRowCount As Integer

        For intRowCount = 0 To intTotalNoOfAnalysisLines - 1

            ' The column comes first in this indexer. Swapping the arguments would read a
            ' different cell.
            strHighlightDataFromSpreadsheet = frmAnalysis.sprLineByLine(intHighlightDataOnsetCol, intRowCount).Value

            'Then It Will Break, Otherwise It Would Keep Searching Through All The 
            'Remaining Empty Cells & That Just Takes Valuable Time
            If strHighlightDataFromSpreadsheet = Nothing Then

                ' The first empty onset stops the scan, and intRowCount keeps that row for the
                ' fallback after the loop.
                Exit For

            Else

                ' A non-numeric onset throws here, after the previous highlight has already turned
                ' white.
                intHighlightDataFromSpreadsheet = CInt(strHighlightDataFromSpreadsheet)

                '========================================================================================

                'Paint The Cell Accordingly

                If intHighlightDataElapsed = intHighlightDataFromSpreadsheet Then

                    ' An exact match colors only the cell style. The scroll happens once, at the
                    ' end of the Sub.
                    frmAnalysis.sprLineByLine(intHighlightDataOnsetCol, intRowCount).Style.BackColor = colHighlightedLineColor

                    booHighlightedDataFound = True
                    intHighlightedLastColCursorA = intHighlightDataOnsetCol
                    intHighlightedLastRowCursorA = intRowCount

                    Exit For

                End If

                '========================================================================================

                'Paint The Cell By Approximation

                If intHighlightDataFromSpreadsheet > intHighlightDataElapsed Then

                    ' Row 0 is taken whenever its onset lies after the cursor, because no earlier
                    ' onset exists to form a midpoint.
                    If intHighlightDataElapsed <= intHighlightDataFromSpreadsheet And intRowCount = 0 Then

                        frmAnalysis.sprLineByLine(intHighlightDataOnsetCol, intRowCount).Style.BackColor = colHighlightedLineColor

                        booHighlightedDataFound = True
                        intHighlightedLastColCursorA = intHighlightDataOnsetCol
                        intHighlightedLastRowCursorA = intRowCount

                        Exit For

                    End If

                    ' Midpoint of this onset and the last one passed. For example, onsets 60 and
                    ' 80 give 70: a cursor at 70 or later picks this row, and one below 70 picks
                    ' the row above.
                    intHighlightedMidpoint = (intHighlightDataFromSpreadsheet + intHighlightedDataLastValueInSpreadsheet) / 2

                    If intHighlightDataElapsed >= intHighlightedMidpoint Then


                        frmAnalysis.sprLineByLine(intHighlightDataOnsetCol, intRowCount).Style.BackColor = colHighlightedLineColor

                        booHighlightedDataFound = True
                        intHighlightedLastColCursorA = intHighlightDataOnsetCol
                        intHighlightedLastRowCursorA = intRowCount

                        Exit For

                    End If

                    If intHighlightDataElapsed < intHighlightedMidpoint Then

                        If intRowCount = 0 Then

                            Exit For

                        Else

                            ' The earlier row is nearer, so it is painted and remembered in place
                            ' of the current one.
                            frmAnalysis.sprLineByLine(intHighlightDataOnsetCol, intRowCount - 1).Style.BackColor = colHighlightedLineColor

                            booHighlightedDataFound = True
                            intHighlightedLastColCursorA = intHighlightDataOnsetCol
                            intHighlightedLastRowCursorA = intRowCount - 1

                            Exit For

                        End If

                    End If

                End If

                ' Carries this onset forward as the lower bound for the next row's midpoint.
                intHighlightedDataLastValueInSpreadsheet = intHighlightDataFromSpreadsheet

            End If

        Next

        'Sometimes the loop never find a match, therefore nothing is highlighted
        'Therefore i try to fix it here...
        If intRowCount > 0 Then

            ' Paints the last filled row when the cursor is at or past its onset and no row was
            ' chosen in the loop. intRowCount − 1 is valid because intRowCount is either the empty
            ' row or one past the last row scanned.
            If intHighlightDataElapsed >= intHighlightDataFromSpreadsheet And booHighlightedDataFound = False Then

                '=======================================================================================

                frmAnalysis.sprLineByLine(intHighlightDataOnsetCol, intRowCount - 1).Style.BackColor = colHighlightedLineColor

                intHighlightedLastColCursorA = intHighlightDataOnsetCol
                ' The FirstDisplayedCell assignment below uses these remembered values. When no
                ' cell was painted in this call, they still point at the previous call's cell,
                ' which has just been whitened.
                intHighlightedLastRowCursorA = intRowCount - 1

            End If

        End If

        'Set Visible Cell To A 'sKnOwN' Location & Leave You With A Highlighted Cell
        'Must Reference Current The frmAnalysis
        frmAnalysis.sprLineByLine.FirstDisplayedCell = frmAnalysis.sprLineByLine(intHighlightedLastColCursorA, intHighlightedLastRowCursorA)

    End Sub

End Class
