Imports NationalInstruments.UI.WindowsForms

Partial Public Class frmScope
    Inherits System.Windows.Forms.Form

    Private Sub ShowTooltipToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowTooltipToolStripMenuItem.Click
        ' The readout label's visibility follows the menu item's check state after each click.
        If ShowTooltipToolStripMenuItem.Checked = True Then
            lblMouseStatus.Visible = True
        Else
            lblMouseStatus.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Cursor 0 is served by HighlightData. Cursor 1 is served by HighlightDataCursorA and
    ''' HighlightDataCursorB. Each routine whitens its own last cell before marking a new one, so
    ''' only one cell per cursor stays coloured.
    ''' </summary>
    Private Sub HighlightInDataToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HighlightInDataToolStripMenuItem.Click

        'First check which two cursors are visible...they could be any two of three, as the visual cursor is always on but sometimes not visible 
        ' ...and cursor A is always present.  
        '
        'Cursor A is always index 0, so if cursor A is visible, then check its location
        If sampleWaveformGraph.Cursors(0).Visible = True Then
            'If a highlight from a previous occasion, reset that cell before finding this one
            frmAnalysis.sprLineByLine(intHighlightedLastColCursorA, intHighlightedLastRowCursorA).Style.BackColor = Color.White
            ' When cursor 0 is visible, the cells remembered for the CursorA and CursorB pairs are
            ' also returned to white before the search.
            frmAnalysis.sprLineByLine(intHighlightedLastColCursorB, intHighlightedLastRowCursorB).Style.BackColor = Color.White
            frmAnalysis.sprLineByLine.ClearSelection()
            HighlightData()
        End If
        'Cursor B is always index 1, the visible cursor (if present) is always 2
        If sampleWaveformGraph.Cursors(1).Visible = True Then
            'Cursor B
            'If a highlight from a previous occasion, reset that cell before finding this one
            frmAnalysis.sprLineByLine(intHighlightedLastCol, intHighlightedLastRow).Style.BackColor = Color.White
            ' Any selection is cleared before recolouring, so the highlighted colour shows rather
            ' than the selection colour.
            frmAnalysis.sprLineByLine.ClearSelection()
            HighlightDataCursorA()
            HighlightDataCursorB()
        End If

    End Sub


    ''' <summary>
    ''' Maps a Y-axis label index to the table column holding that trace's onset times. The
    ''' reference list is 1-based with 36 entries. If labels repeat, the last match wins. If nothing
    ''' matches, intHighlightDataOnsetCol keeps its previous value.
    ''' </summary>
    Private Sub WhatDataToHighlight(intLine As Integer)
        'Find which dataset the line refers to, so then know which data to search through to find the data to highlight

        Dim intHDLoop As Integer
        Dim strLabel As String
        ' intLine must be a valid CustomDivisions index, and the callers pass 0 to 19.
        strLabel = yAxis.CustomDivisions(intLine).Text

        'Check for match against reference list of labels for the lines, then get the onset col for that data
        For intHDLoop = 1 To 36
            If strLabel = strScopeLineLabelConfig(intHDLoop) Then
                intHighlightDataOnsetCol = intScopeLineSpreadsheetColOnset(intHDLoop)
            End If
        Next

    End Sub


    ''' <summary>
    ''' Marks the table row whose time is nearest cursor 0's X position, in the colour of the trace
    ''' under the cursor. It records that cell so the next call can reset it.
    ''' </summary>
    Public Sub HighlightData()
        'Based only on cursor A
        Dim intHDLoop As Integer
        Dim dblCursorYValue As Double

        dblCursorYValue = sampleWaveformGraph.Cursors(0).YPosition

        ' Each trace owns a one-unit Y band, starting at 1 and repeating every 3 units. Trace n
        ' covers 3n-2 to 3n-1, so trace 7 covers 19 to 20, and trace n passes n-1 as its label
        ' index. A cursor between bands, such as Y = 2.5, matches no branch. The onset column,
        ' cursor time and colour then stay as the previous call left them.
        If dblCursorYValue >= 1 And dblCursorYValue <= 2 Then
            'Room temp, line 1
            WhatDataToHighlight(0)
            ' XPosition is a Double stored into an Integer, so the cursor time is rounded before
            ' comparison. Halves go to the even number, so 12.5 becomes 12 and 13.5 becomes 14. An
            ' exact match is therefore against whole seconds only.
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(0).XPosition
            colHighlightedLineColor = waveformPlot1.LineColor
        ElseIf dblCursorYValue >= 4 And dblCursorYValue <= 5 Then
            'Mixture temp, line 2
            WhatDataToHighlight(1)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(0).XPosition
            colHighlightedLineColor = waveformPlot2.LineColor
        ElseIf dblCursorYValue >= 7 And dblCursorYValue <= 8 Then
            'Qty lab 1, line 3
            WhatDataToHighlight(2)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(0).XPosition
            colHighlightedLineColor = waveformPlot3.LineColor
        ElseIf dblCursorYValue >= 10 And dblCursorYValue <= 11 Then
            'Qty lab 2, line 4
            WhatDataToHighlight(3)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(0).XPosition
            colHighlightedLineColor = waveformPlot4.LineColor
        ElseIf dblCursorYValue >= 13 And dblCursorYValue <= 14 Then
            'QtyFRD1, line 5
            WhatDataToHighlight(4)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(0).XPosition
            colHighlightedLineColor = waveformPlot5.LineColor
        ElseIf dblCursorYValue >= 16 And dblCursorYValue <= 17 Then
            'QtyFRD2, line 6
            WhatDataToHighlight(5)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(0).XPosition
            colHighlightedLineColor = waveformPlot6.LineColor
        ElseIf dblCursorYValue >= 19 And dblCursorYValue <= 20 Then
            'PSGT1, line 7
            WhatDataToHighlight(6)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(0).XPosition
            colHighlightedLineColor = waveformPlot7.LineColor
        ElseIf dblCursorYValue >= 22 And dblCursorYValue <= 23 Then
            'PSGT11, line 8
            WhatDataToHighlight(7)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(0).XPosition
            colHighlightedLineColor = waveformPlot8.LineColor
        ElseIf dblCursorYValue >= 25 And dblCursorYValue <= 26 Then
            'PSGT2, line 9
            WhatDataToHighlight(8)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(0).XPosition
            colHighlightedLineColor = waveformPlot9.LineColor
        ElseIf dblCursorYValue >= 28 And dblCursorYValue <= 29 Then
            'PSGT22, line 10
            WhatDataToHighlight(9)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(0).XPosition
            colHighlightedLineColor = waveformPlot10.LineColor
        ElseIf dblCursorYValue >= 31 And dblCursorYValue <= 32 Then
            'PSGT3, line 11
            WhatDataToHighlight(10)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(0).XPosition
            colHighlightedLineColor = waveformPlot11.LineColor
        ElseIf dblCursorYValue >= 34 And dblCursorYValue <= 35 Then
            'PSGT33, line 12
            WhatDataToHighlight(11)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(0).XPosition
            colHighlightedLineColor = waveformPlot12.LineColor
        ElseIf dblCursorYValue >= 37 And dblCursorYValue <= 38 Then
            'PSGT4, line 13
            WhatDataToHighlight(12)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(0).XPosition
            colHighlightedLineColor = waveformPlot13.LineColor
        ElseIf dblCursorYValue >= 40 And dblCursorYValue <= 41 Then
            'PSGT44, line 14
            WhatDataToHighlight(13)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(0).XPosition
            colHighlightedLineColor = waveformPlot14.LineColor
        ElseIf dblCursorYValue >= 43 And dblCursorYValue <= 44 Then
            'Distance, line 15
            WhatDataToHighlight(14)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(0).XPosition
            colHighlightedLineColor = waveformPlot15.LineColor
        ElseIf dblCursorYValue >= 46 And dblCursorYValue <= 47 Then
            'Mass1; Mass2, line 16
            WhatDataToHighlight(15)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(0).XPosition
            colHighlightedLineColor = waveformPlot16.LineColor
        ElseIf dblCursorYValue >= 49 And dblCursorYValue <= 50 Then
            'Mass3; Mass4, line 17
            WhatDataToHighlight(16)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(0).XPosition
            colHighlightedLineColor = waveformPlot17.LineColor
        ElseIf dblCursorYValue >= 52 And dblCursorYValue <= 53 Then
            'Mass5; Mass9, line 18
            WhatDataToHighlight(17)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(0).XPosition
            colHighlightedLineColor = waveformPlot18.LineColor
        ElseIf dblCursorYValue >= 55 And dblCursorYValue <= 56 Then
            'CorrSF6, line 19
            WhatDataToHighlight(18)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(0).XPosition
            colHighlightedLineColor = waveformPlot19.LineColor
        ElseIf dblCursorYValue >= 58 And dblCursorYValue <= 59 Then
            'Ignition signal, line 20
            WhatDataToHighlight(19)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(0).XPosition
            colHighlightedLineColor = waveformPlot20.LineColor
        End If

        ' Reset for this search. The found flag decides whether the end-of-data case applies after
        ' the loop.
        booHighlightedDataFound = False
        intHighlightedDataLastValueInSpreadsheet = 0

        'If a highlight from a previous occasion, reset that cell before finding this one
        frmAnalysis.sprLineByLine(intHighlightedLastCol, intHighlightedLastRow).Style.BackColor = Color.White

        'Search for data value to highlight
        For intHDLoop = 0 To intTotalNoOfAnalysisLines - 1
            'Entries in the spreadsheet don't start at a particular value for elapsed time, though they  
            'increase for subsequent lines.  The entries are spaced such that the interval between
            'them shortens proportionally to when they occurred, i.e. entries are more tightly packed
            'at the start of the event than the end.

            'Method for picking up when end of data is reached modified
            strHighlightDataFromSpreadsheet = frmAnalysis.sprLineByLine(intHighlightDataOnsetCol, intHDLoop).Value
            ' A blank cell ends the scan, so the onset column must be filled without gaps from row
            ' 0. The scan also relies on the values rising row by row, because it stops at the
            ' first value above the cursor time. The CInt below throws on text that is not numeric
            ' and rounds fractions, so "12.5" becomes 12.
            If strHighlightDataFromSpreadsheet = Nothing Then
                Exit For
            End If
            'Otherwise continue with getting data and test it
            intHighlightDataFromSpreadsheet = CInt(strHighlightDataFromSpreadsheet)

            'Check if match
            If intHighlightDataElapsed = intHighlightDataFromSpreadsheet Then
                'Exact match, mark that cell as a match and exit For loop
                frmAnalysis.sprLineByLine(intHighlightDataOnsetCol, intHDLoop).Style.BackColor = colHighlightedLineColor
                ' Record the cell so the next search can return it to white.
                booHighlightedDataFound = True
                'Indicate last location of highlight
                intHighlightedLastCol = intHighlightDataOnsetCol
                intHighlightedLastRow = intHDLoop
                Exit For
                'Else, ie not an exact match, check if it's below or above.
                'Invisible border on the far left corresponds to time of 1 at about the 1 in scale
            ElseIf intHighlightDataFromSpreadsheet > intHighlightDataElapsed Then
                'Deal with start of range first, else looking for -1 row in spreadsheet will cause an error
                'Special case for start of dataset, in case cursor has been set before the very start of the data
                If intHighlightDataElapsed <= intHighlightDataFromSpreadsheet And intHDLoop = 0 Then
                    ' The cursor is at or before the first record's time, so row 0 is the nearest
                    ' record. Stopping here also keeps row -1 from being used below.
                    frmAnalysis.sprLineByLine(intHighlightDataOnsetCol, intHDLoop).Style.BackColor = colHighlightedLineColor
                    booHighlightedDataFound = True
                    intHighlightedLastCol = intHighlightDataOnsetCol
                    intHighlightedLastRow = intHDLoop
                    Exit For
                Else
                    ' Dividing with / gives a Double, and assigning it to an Integer uses banker's
                    ' rounding. For rows holding 10 and 15, 12.5 becomes 12, so a cursor at 12
                    ' picks the 15 row and a cursor at 11 picks the 10 row. For 10 and 17, 13.5
                    ' becomes 14.
                    intHighlightedMidpoint = (intHighlightDataFromSpreadsheet + intHighlightedDataLastValueInSpreadsheet) / 2
                    'Now check if the cursor is closer to the current record or the last, and if so then mark it 
                    ' ...could round off and get the same record location, check for this to avoid marking blank cell of row abVe
                    If intHighlightDataElapsed >= intHighlightedMidpoint Then
                        ' A cursor exactly on the rounded midpoint goes to the later row.
                        frmAnalysis.sprLineByLine(intHighlightDataOnsetCol, intHDLoop).Style.BackColor = colHighlightedLineColor
                        booHighlightedDataFound = True
                        intHighlightedLastCol = intHighlightDataOnsetCol
                        intHighlightedLastRow = intHDLoop
                        Exit For
                    ElseIf intHighlightDataElapsed < intHighlightedMidpoint Then
                        'intHighlightedLastRow is the record row below the cursor, so change marking to the previous record or midpoint
                        If intHDLoop = 0 Then
                            'Mid point will always be greater than, and in any case greater than or equal to, zero due to rounding
                            Exit For
                        Else
                            ' The cursor is nearer the earlier record, so the row above is marked
                            ' and remembered instead of the current one.
                            frmAnalysis.sprLineByLine(intHighlightDataOnsetCol, intHDLoop - 1).Style.BackColor = colHighlightedLineColor
                            booHighlightedDataFound = True
                            intHighlightedLastCol = intHighlightDataOnsetCol
                            intHighlightedLastRow = intHDLoop - 1
                            Exit For
                        End If
                    End If
                End If
            End If
            ' This line is reached only when the row's time is below the cursor time, so the
            ' stored value is always the row just before the one tested next. The midpoint needs
            ' that value.
            intHighlightedDataLastValueInSpreadsheet = intHighlightDataFromSpreadsheet
        Next intHDLoop

        'Special case for end of dataset
        'Check that one prior has been found
        If intHDLoop > 0 Then
            'Check if time is offscale (bigger) and if match found
            ' - Don't search for next record if end of dataset has been reached
            If intHighlightDataElapsed >= intHighlightDataFromSpreadsheet And Not booHighlightedDataFound Then
                'If cursor beyond end of recording, then last row is last record
                frmAnalysis.sprLineByLine(intHighlightDataOnsetCol, intHDLoop - 1).Style.BackColor = colHighlightedLineColor
                ' setting intHDLoop -? was causing error at some times.  Found the data came from the preceding line like this.
                ' Different values for different lines, e.g. qty lab 1, 48.  same file with cursor 60.

                intHighlightedLastCol = intHighlightDataOnsetCol
                ' After the loop, intHDLoop is one past the last row read. If every row was read,
                ' VB leaves it at intTotalNoOfAnalysisLines. If a blank cell ended the scan, Exit
                ' For leaves it on the blank row. So intHDLoop - 1 is the last filled row. For
                ' example, with rows 0 to 29 filled and row 30 blank, it stops at 30 and row 29 is
                ' taken when the cursor is at or past that row's time. If row 0 itself is blank,
                ' nothing is marked.
                intHighlightedLastRow = intHDLoop - 1
            End If
        End If

        ' This scrolls the table so the marked cell is the first one displayed. If nothing was
        ' marked on this call, it scrolls to the cell marked last time.
        frmAnalysis.sprLineByLine.FirstDisplayedCell = frmAnalysis.sprLineByLine(intHighlightedLastCol, intHighlightedLastRow)

    End Sub

    ''' <summary>
    ''' This is the same search as HighlightData, but it is driven by cursor index 1 and remembers
    ''' its cell in the CursorA pair. The band, rounding, midpoint and end-of-data rules above apply
    ''' unchanged.
    ''' </summary>
    Public Sub HighlightDataCursorA()
        'For cursor A
        Dim intHDLoop As Integer
        Dim dblCursorYValue As Double

        ' Index 1 is read here, not index 0.
        dblCursorYValue = sampleWaveformGraph.Cursors(1).YPosition

        If dblCursorYValue >= 1 And dblCursorYValue <= 2 Then
            'Room temp, line 1
            WhatDataToHighlight(0)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(1).XPosition
            colHighlightedLineColor = waveformPlot1.LineColor
        ElseIf dblCursorYValue >= 4 And dblCursorYValue <= 5 Then
            'Mixture temp, line 2
            WhatDataToHighlight(1)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(1).XPosition
            colHighlightedLineColor = waveformPlot2.LineColor
        ElseIf dblCursorYValue >= 7 And dblCursorYValue <= 8 Then
            'Qty lab 1, line 3
            WhatDataToHighlight(2)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(1).XPosition
            colHighlightedLineColor = waveformPlot3.LineColor
        ElseIf dblCursorYValue >= 10 And dblCursorYValue <= 11 Then
            'Qty lab 2, line 4
            WhatDataToHighlight(3)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(1).XPosition
            colHighlightedLineColor = waveformPlot4.LineColor
        ElseIf dblCursorYValue >= 13 And dblCursorYValue <= 14 Then
            'QtyFRD1, line 5
            WhatDataToHighlight(4)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(1).XPosition
            colHighlightedLineColor = waveformPlot5.LineColor
        ElseIf dblCursorYValue >= 16 And dblCursorYValue <= 17 Then
            'QtyFRD2, line 6
            WhatDataToHighlight(5)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(1).XPosition
            colHighlightedLineColor = waveformPlot6.LineColor
        ElseIf dblCursorYValue >= 19 And dblCursorYValue <= 20 Then
            'PSGT1, line 7
            WhatDataToHighlight(6)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(1).XPosition
            colHighlightedLineColor = waveformPlot7.LineColor
        ElseIf dblCursorYValue >= 22 And dblCursorYValue <= 23 Then
            'PSGT11, line 8
            WhatDataToHighlight(7)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(1).XPosition
            colHighlightedLineColor = waveformPlot8.LineColor
        ElseIf dblCursorYValue >= 25 And dblCursorYValue <= 26 Then
            'PSGT2, line 9
            WhatDataToHighlight(8)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(1).XPosition
            colHighlightedLineColor = waveformPlot9.LineColor
        ElseIf dblCursorYValue >= 28 And dblCursorYValue <= 29 Then
            'PSGT22, line 10
            WhatDataToHighlight(9)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(1).XPosition
            colHighlightedLineColor = waveformPlot10.LineColor
        ElseIf dblCursorYValue >= 31 And dblCursorYValue <= 32 Then
            'PSGT3, line 11
            WhatDataToHighlight(10)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(1).XPosition
            colHighlightedLineColor = waveformPlot11.LineColor
        ElseIf dblCursorYValue >= 34 And dblCursorYValue <= 35 Then
            'PSGT33, line 12
            WhatDataToHighlight(11)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(1).XPosition
            colHighlightedLineColor = waveformPlot12.LineColor
        ElseIf dblCursorYValue >= 37 And dblCursorYValue <= 38 Then
            'PSGT4, line 13
            WhatDataToHighlight(12)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(1).XPosition
            colHighlightedLineColor = waveformPlot13.LineColor
        ElseIf dblCursorYValue >= 40 And dblCursorYValue <= 41 Then
            'PSGT44, line 14
            WhatDataToHighlight(13)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(1).XPosition
            colHighlightedLineColor = waveformPlot14.LineColor
        ElseIf dblCursorYValue >= 43 And dblCursorYValue <= 44 Then
            'Distance, line 15
            WhatDataToHighlight(14)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(1).XPosition
            colHighlightedLineColor = waveformPlot15.LineColor
        ElseIf dblCursorYValue >= 46 And dblCursorYValue <= 47 Then
            'Mass1; Mass2, line 16
            WhatDataToHighlight(15)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(1).XPosition
            colHighlightedLineColor = waveformPlot16.LineColor
        ElseIf dblCursorYValue >= 49 And dblCursorYValue <= 50 Then
            'Mass3; Mass4, line 17
            WhatDataToHighlight(16)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(1).XPosition
            colHighlightedLineColor = waveformPlot17.LineColor
        ElseIf dblCursorYValue >= 52 And dblCursorYValue <= 53 Then
            'Mass5; Mass9, line 18
            WhatDataToHighlight(17)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(1).XPosition
            colHighlightedLineColor = waveformPlot18.LineColor
        ElseIf dblCursorYValue >= 55 And dblCursorYValue <= 56 Then
            'CorrSF6, line 19
            WhatDataToHighlight(18)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(1).XPosition
            colHighlightedLineColor = waveformPlot19.LineColor
        ElseIf dblCursorYValue >= 58 And dblCursorYValue <= 59 Then
            'Ignition signal, line 20
            WhatDataToHighlight(19)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(1).XPosition
            colHighlightedLineColor = waveformPlot20.LineColor
        End If

        booHighlightedDataFound = False
        intHighlightedDataLastValueInSpreadsheet = 0

        'If a highlight from a previous occasion, reset that cell before finding this one
        frmAnalysis.sprLineByLine(intHighlightedLastColCursorA, intHighlightedLastRowCursorA).Style.BackColor = Color.White

        'Search for data value to highlight
        For intHDLoop = 0 To intTotalNoOfAnalysisLines - 1
            'Entries in the spreadsheet don't start at a particular value for elapsed time, though they  
            'increase for subsequent lines.  The entries are spaced such that the interval between
            'them shortens proportionally to when they occurred, i.e. entries are more tightly packed
            'at the start of the event than the end.

            'Method for picking up when end of data is reached modified
            strHighlightDataFromSpreadsheet = frmAnalysis.sprLineByLine(intHighlightDataOnsetCol, intHDLoop).Value
            If strHighlightDataFromSpreadsheet = Nothing Then
                Exit For
            End If
            'Otherwise continue with getting data and test it
            intHighlightDataFromSpreadsheet = CInt(strHighlightDataFromSpreadsheet)

            'Check if match
            If intHighlightDataElapsed = intHighlightDataFromSpreadsheet Then
                'Exact match, mark that cell as a match and exit For loop
                frmAnalysis.sprLineByLine(intHighlightDataOnsetCol, intHDLoop).Style.BackColor = colHighlightedLineColor
                booHighlightedDataFound = True
                'Indicate last location of highlight
                intHighlightedLastColCursorA = intHighlightDataOnsetCol
                intHighlightedLastRowCursorA = intHDLoop
                Exit For
                'Else, ie not an exact match, check if it's below or above.
                'Invisible border on the far left corresponds to time of 1 at about the 1 in scale
            ElseIf intHighlightDataFromSpreadsheet > intHighlightDataElapsed Then
                'Deal with start of range first, else looking for -1 row in spreadsheet will cause an error
                'Special case for start of dataset, in case cursor has been set before the very start of the data
                If intHighlightDataElapsed <= intHighlightDataFromSpreadsheet And intHDLoop = 0 Then
                    frmAnalysis.sprLineByLine(intHighlightDataOnsetCol, intHDLoop).Style.BackColor = colHighlightedLineColor
                    booHighlightedDataFound = True
                    intHighlightedLastColCursorA = intHighlightDataOnsetCol
                    intHighlightedLastRowCursorA = intHDLoop
                    Exit For
                Else
                    ' The rounding is the same as in HighlightData. For rows of 10 and 15, 12.5
                    ' becomes 12.
                    intHighlightedMidpoint = (intHighlightDataFromSpreadsheet + intHighlightedDataLastValueInSpreadsheet) / 2
                    'Now check if the cursor is closer to the current record or the last, and if so then mark it 
                    ' ...could round off and get the same record location, check for this to avoid marking blank cell of row abVe
                    If intHighlightDataElapsed >= intHighlightedMidpoint Then
                        frmAnalysis.sprLineByLine(intHighlightDataOnsetCol, intHDLoop).Style.BackColor = colHighlightedLineColor
                        booHighlightedDataFound = True
                        intHighlightedLastColCursorA = intHighlightDataOnsetCol
                        intHighlightedLastRowCursorA = intHDLoop
                        Exit For
                    ElseIf intHighlightDataElapsed < intHighlightedMidpoint Then
                        'intHighlightedLastRow is the record row below the cursor, so change marking to the previous record or midpoint
                        If intHDLoop = 0 Then
                            'Mid point will always be greater than, and in any case greater than or equal to, zero due to rounding
                            Exit For
                        Else
                            frmAnalysis.sprLineByLine(intHighlightDataOnsetCol, intHDLoop - 1).Style.BackColor = colHighlightedLineColor
                            booHighlightedDataFound = True
                            intHighlightedLastColCursorA = intHighlightDataOnsetCol
                            intHighlightedLastRowCursorA = intHDLoop - 1
                            Exit For
                        End If
                    End If
                End If
            End If
            intHighlightedDataLastValueInSpreadsheet = intHighlightDataFromSpreadsheet
        Next intHDLoop

        'Special case for end of dataset
        'Check that one prior has been found
        If intHDLoop > 0 Then
            'Check if time is offscale (bigger) and if match found
            ' - Don't search for next record if end of dataset has been reached
            If intHighlightDataElapsed >= intHighlightDataFromSpreadsheet And Not booHighlightedDataFound Then
                'If cursor beyond end of recording, then last row is last record
                frmAnalysis.sprLineByLine(intHighlightDataOnsetCol, intHDLoop - 1).Style.BackColor = colHighlightedLineColor
                intHighlightedLastColCursorA = intHighlightDataOnsetCol
                ' intHDLoop is one past the last filled row here, as in HighlightData.
                intHighlightedLastRowCursorA = intHDLoop - 1
            End If
        End If

        ' This scrolls to this cursor's cell. It is the cell marked last time if no row was marked
        ' on this call.
        frmAnalysis.sprLineByLine.FirstDisplayedCell = frmAnalysis.sprLineByLine(intHighlightedLastColCursorA, intHighlightedLastRowCursorA)

    End Sub

End Class
