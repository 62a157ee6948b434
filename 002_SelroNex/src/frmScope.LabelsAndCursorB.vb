' Links the scope raster's second data cursor to the analysis form's line-by-line grid, and
' manages the raster's line labels. HighlightDataCursorB maps the cursor's vertical position to
' one of 20 raster lines and reads its horizontal position as an elapsed time. It then colours the
' grid cell in the onset column whose time is nearest, and scrolls the grid to that cell. The last
' highlighted column and row persist between calls, so each call first turns the old cell white.
' CheckLineLabelColour colours axis labels green or red by whether their text names an input line
' for the current interface type, and the remaining handlers open the line arranger and line label
' dialogs modally.
Imports NationalInstruments.UI.WindowsForms
Imports NationalInstruments.UI
Imports System.Math
Imports System.IO
Partial Public Class frmScope
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Cursors(2) is the cursor read here, and the column and row it highlighted are kept in the
    ''' CursorB fields, so each call undoes only its own previous highlight.
    ''' </summary>
    Sub HighlightDataCursorB()

        'This subroutine checks which on/off element matches the same time as the cursor. If there is a match, the time
        'of that event is compared to the time listed in the log file to identify which event is highlighted. The line in
        'the log file that defines this event is then highlighted the same colour as the on/off element in the raster.

        'Which on/off element are we looking at?

        Dim yPos As Double = sampleWaveformGraph.Cursors(2).YPosition 'Establish the yposition of the cursor

        ' Each raster line fills a band of height 1 starting at 3k+1 for line index k, so 1 to 2
        ' is index 0 and 58 to 59 is index 19. A position in a gap between bands (such as 2.5) or
        ' outside 1 to 59 matches no branch, and the elapsed time and colour from the previous
        ' call stay in place.
        If yPos >= 1 And yPos <= 2 Then 'i.e. line 1

            ' The zero-based line index is passed on first. The scan below reads its cells from
            ' intHighlightDataOnsetCol.
            WhatDataToHighlight(0)

            ' The cursor's X position is the time compared with the grid values. The colour is
            ' taken from the plot drawn for this line, so the grid cell matches its trace.
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(2).XPosition
            colHighlightedLineColor = waveformPlot1.LineColor

        ElseIf yPos >= 4 And yPos <= 5 Then

            WhatDataToHighlight(1)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(2).XPosition
            colHighlightedLineColor = waveformPlot2.LineColor

        ElseIf yPos >= 7 And yPos <= 8 Then

            WhatDataToHighlight(2)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(2).XPosition
            colHighlightedLineColor = waveformPlot3.LineColor

        ElseIf yPos >= 10 And yPos <= 11 Then

            WhatDataToHighlight(3)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(2).XPosition
            colHighlightedLineColor = waveformPlot4.LineColor

        ElseIf yPos >= 13 And yPos <= 14 Then

            WhatDataToHighlight(4)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(2).XPosition
            colHighlightedLineColor = waveformPlot5.LineColor

        ElseIf yPos >= 16 And yPos <= 17 Then

            WhatDataToHighlight(5)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(2).XPosition
            colHighlightedLineColor = waveformPlot6.LineColor

        ElseIf yPos >= 19 And yPos <= 20 Then

            WhatDataToHighlight(6)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(2).XPosition
            colHighlightedLineColor = waveformPlot7.LineColor

        ElseIf yPos >= 22 And yPos <= 23 Then

            WhatDataToHighlight(7)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(2).XPosition
            colHighlightedLineColor = waveformPlot8.LineColor

        ElseIf yPos >= 25 And yPos <= 26 Then

            WhatDataToHighlight(8)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(2).XPosition
            colHighlightedLineColor = waveformPlot9.LineColor

        ElseIf yPos >= 28 And yPos <= 29 Then

            WhatDataToHighlight(9)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(2).XPosition
            colHighlightedLineColor = waveformPlot10.LineColor

        ElseIf yPos >= 31 And yPos <= 32 Then

            WhatDataToHighlight(10)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(2).XPosition
            colHighlightedLineColor = waveformPlot11.LineColor

        ElseIf yPos >= 34 And yPos <= 35 Then

            WhatDataToHighlight(11)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(2).XPosition
            colHighlightedLineColor = waveformPlot12.LineColor

        ElseIf yPos >= 37 And yPos <= 38 Then

            WhatDataToHighlight(12)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(2).XPosition
            colHighlightedLineColor = waveformPlot13.LineColor

        ElseIf yPos >= 40 And yPos <= 41 Then

            WhatDataToHighlight(13)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(2).XPosition
            colHighlightedLineColor = waveformPlot14.LineColor

        ElseIf yPos >= 43 And yPos <= 44 Then

            WhatDataToHighlight(14)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(2).XPosition
            colHighlightedLineColor = waveformPlot15.LineColor

        ElseIf yPos >= 46 And yPos <= 47 Then

            WhatDataToHighlight(15)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(2).XPosition
            colHighlightedLineColor = waveformPlot16.LineColor

        ElseIf yPos >= 49 And yPos <= 50 Then

            WhatDataToHighlight(16)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(2).XPosition
            colHighlightedLineColor = waveformPlot17.LineColor

        ElseIf yPos >= 52 And yPos <= 53 Then

            WhatDataToHighlight(17)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(2).XPosition
            colHighlightedLineColor = waveformPlot18.LineColor

        ElseIf yPos >= 55 And yPos <= 56 Then

            WhatDataToHighlight(18)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(2).XPosition
            colHighlightedLineColor = waveformPlot19.LineColor

        ElseIf yPos >= 58 And yPos <= 59 Then

            WhatDataToHighlight(19)
            intHighlightDataElapsed = sampleWaveformGraph.Cursors(2).XPosition
            colHighlightedLineColor = waveformPlot20.LineColor

        End If


        'Now see if that data matches anything in the spreadsheet data:

        booHighlightedDataFound = False 'i.e. the highlighted data has not yet been found
        ' Holds the previous row's time for the midpoint test; it is cleared so that no value from
        ' an earlier call is carried into this scan.
        intHighlightedDataLastValueInSpreadsheet = 0

        'First change the last highlighted cell back to white, so it's out of the way of any new data highlighting:
        frmAnalysis.sprLineByLine(intHighlightedLastColCursorB, intHighlightedLastRowCursorB).Style.BackColor = Color.White

        ' The loop variable is declared outside the For, so its final value is still available
        ' after the loop, where the fallback below uses it.
        Dim intHighlightedMatchedLine As Integer

        ' Rows are scanned from the top, and the nearest-row logic relies on the onset column
        ' holding times in ascending order.
        For intHighlightedMatchedLine = 0 To intTotalNoOfAnalysisLines - 1

            strHighlightDataFromSpreadsheet = frmAnalysis.sprLineByLine(intHighlightDataOnsetCol, intHighlightedMatchedLine).Value

            ' In VB, comparing a string with = Nothing is also true for an empty string, so a
            ' blank cell ends the scan and leaves the loop variable on that blank row.
            If strHighlightDataFromSpreadsheet = Nothing Then 'i.e. nothing else down this column

                Exit For

            Else

                intHighlightDataFromSpreadsheet = strHighlightDataFromSpreadsheet

                ' An exact match colours this row and stops the scan.
                If intHighlightDataElapsed = intHighlightDataFromSpreadsheet Then 'i.e. the highlighted data is exactly the same as the line in the spreadsheet. Highlight the same row & col of the spreadsheet the same colour as data in raster

                    frmAnalysis.sprLineByLine(intHighlightDataOnsetCol, intHighlightedMatchedLine).Style.BackColor = colHighlightedLineColor
                    booHighlightedDataFound = True
                    intHighlightedLastColCursorB = intHighlightDataOnsetCol
                    intHighlightedLastRowCursorB = intHighlightedMatchedLine
                    Exit For

                ElseIf intHighlightDataFromSpreadsheet > intHighlightDataElapsed Then 'i.e. the data from the spreadsheet is later than the highlighted data

                    ' Inside this branch the time comparison is always true, so only the row test
                    ' decides. When even the first row is later than the cursor, there is no
                    ' earlier row to compare with, so row 0 takes the highlight.
                    If intHighlightDataElapsed <= intHighlightDataFromSpreadsheet And intHighlightedMatchedLine = 0 Then

                        frmAnalysis.sprLineByLine(intHighlightDataOnsetCol, intHighlightedMatchedLine).Style.BackColor = colHighlightedLineColor
                        booHighlightedDataFound = True
                        intHighlightedLastColCursorB = intHighlightDataOnsetCol
                        intHighlightedLastRowCursorB = intHighlightedMatchedLine

                        Exit For

                    Else

                        ' The cursor goes to whichever of the two neighbouring rows is closer in
                        ' time. For example, with a previous row of 100 and this row at 200, the
                        ' midpoint is 150: a cursor at 160 colours this row, and a cursor at 140
                        ' colours the previous row.
                        intHighlightedMidpoint = (intHighlightDataFromSpreadsheet + intHighlightedDataLastValueInSpreadsheet) / 2

                        If intHighlightDataElapsed >= intHighlightedMidpoint Then 'i.e. highlighted on/off item is closer in time to the subsequent event 

                            frmAnalysis.sprLineByLine(intHighlightDataOnsetCol, intHighlightedMatchedLine).Style.BackColor = colHighlightedLineColor
                            booHighlightedDataFound = True
                            intHighlightedLastColCursorB = intHighlightDataOnsetCol
                            intHighlightedLastRowCursorB = intHighlightedMatchedLine
                            Exit For

                        ElseIf intHighlightDataElapsed < intHighlightedMidpoint Then 'i.e. highlighted on/off item is closer in time to the previous event

                            If intHighlightedMatchedLine = 0 Then

                                Exit For

                            Else

                                ' The previous row is the closer one, and the fields record it as
                                ' the cell to reset next time.
                                frmAnalysis.sprLineByLine(intHighlightDataOnsetCol, intHighlightedMatchedLine - 1).Style.BackColor = colHighlightedLineColor
                                booHighlightedDataFound = True
                                intHighlightedLastColCursorB = intHighlightDataOnsetCol
                                intHighlightedLastRowCursorB = intHighlightedMatchedLine - 1
                                Exit For

                            End If

                        End If

                    End If

                End If

            End If

            ' Remembered so the next row's midpoint can use it; rows earlier than the cursor
            ' simply advance this value.
            intHighlightedDataLastValueInSpreadsheet = intHighlightDataFromSpreadsheet

        Next


        ' This is reached without a match when no row was later than the cursor. The loop either
        ' ran past its last index or stopped at a blank row, so the loop variable minus one is the
        ' last row read, and intHighlightDataFromSpreadsheet still holds that row's time. For
        ' example, with rows 100 and 200, a blank row 2 and a cursor at 250, row 1 is coloured. If
        ' the first row is blank, the variable is 0 and nothing is coloured.
        If intHighlightedMatchedLine > 0 Then

            ' The found test keeps this fallback from overriding a match made inside the loop,
            ' where Exit For can also leave the variable above 0.
            If intHighlightDataElapsed >= intHighlightDataFromSpreadsheet And booHighlightedDataFound = False Then

                'assume the line you are looking for is the last line in the list
                frmAnalysis.sprLineByLine(intHighlightDataOnsetCol, intHighlightedMatchedLine - 1).Style.BackColor = colHighlightedLineColor
                intHighlightedLastColCursorB = intHighlightDataOnsetCol
                intHighlightedLastRowCursorB = intHighlightedMatchedLine - 1

            End If

        End If

        ' Scrolls the grid so the highlighted cell is the first one shown. If nothing matched, the
        ' stored position is still the previous cell, which was just turned white.
        frmAnalysis.sprLineByLine.FirstDisplayedCell = frmAnalysis.sprLineByLine(intHighlightedLastColCursorB, intHighlightedLastRowCursorB)

    End Sub

    ''' <summary>
    ''' Opens the line arranger modally, so the form waits until the dialog is closed.
    ''' </summary>
    Private Sub sampleWaveformGraph_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles sampleWaveformGraph.DoubleClick

        'Double click on the raster traces, to arrange any of the lines as you want (within reason), or don't show the ones that aren't 'on'

        frmLineArranger.ShowDialog()

    End Sub

    ''' <summary>
    ''' Colours label text and tick marks together. Interface type strings other than the four
    ''' tested here leave every label unchanged.
    ''' </summary>
    Sub CheckLineLabelColour()

        'This subroutine colours the line labels: the input lines green, all other lines red.

        'Lets re-set all the label colours first:
        If strInterfaceType = "BBTKv2ELITE" Or strInterfaceType = "BBTKv2PRO" Or strInterfaceType = "BBTKv2ENTRY" Then

            ' Indices 0 to 19 mean the axis must have at least 20 custom divisions. A label turns
            ' green only when its text exactly equals one of the listed input names; any other
            ' text, including a renamed label, turns red.
            For i As Integer = 0 To 19 Step 1

                If yAxis.CustomDivisions(i).Text = "Keypad 4" Or yAxis.CustomDivisions(i).Text = "Keypad 3" Or yAxis.CustomDivisions(i).Text = "Keypad 2" Or yAxis.CustomDivisions(i).Text = "Keypad 1" Or yAxis.CustomDivisions(i).Text = "Opto 4" Or yAxis.CustomDivisions(i).Text = "Opto 3" Or yAxis.CustomDivisions(i).Text = "Opto 2" Or yAxis.CustomDivisions(i).Text = "Opto 1" Or yAxis.CustomDivisions(i).Text = "TTL in 2" Or yAxis.CustomDivisions(i).Text = "TTL in 1" Or yAxis.CustomDivisions(i).Text = "Mic 2" Or yAxis.CustomDivisions(i).Text = "Mic 1" Or yAxis.CustomDivisions(i).Text = "TTLe in 1" Or yAxis.CustomDivisions(i).Text = "TTLe in 2" Or yAxis.CustomDivisions(i).Text = "TTLe in 3" Or yAxis.CustomDivisions(i).Text = "TTLe in 4" Or yAxis.CustomDivisions(i).Text = "TTLe in 5" Or yAxis.CustomDivisions(i).Text = "TTLe in 6" Or yAxis.CustomDivisions(i).Text = "TTLe in 7" Or yAxis.CustomDivisions(i).Text = "TTLe in 8" Then

                    yAxis.CustomDivisions(i).LabelForeColor = Color.Green
                    yAxis.CustomDivisions(i).TickColor = Color.Green

                Else

                    yAxis.CustomDivisions(i).LabelForeColor = Color.Red
                    yAxis.CustomDivisions(i).TickColor = Color.Red

                End If

            Next

        End If


        'yAxis2 labels:
        If strInterfaceType = "BBTKv2ELITE" Or strInterfaceType = "BBTKv2PRO" Or strInterfaceType = "BBTKv2ENTRY" Then

            ' The same three interface types get the same input list applied to the second axis,
            ' so both axes agree.
            For i As Integer = 0 To 19 Step 1

                If YAxis2.CustomDivisions(i).Text = "Keypad 4" Or YAxis2.CustomDivisions(i).Text = "Keypad 3" Or YAxis2.CustomDivisions(i).Text = "Keypad 2" Or YAxis2.CustomDivisions(i).Text = "Keypad 1" Or YAxis2.CustomDivisions(i).Text = "Opto 4" Or YAxis2.CustomDivisions(i).Text = "Opto 3" Or YAxis2.CustomDivisions(i).Text = "Opto 2" Or YAxis2.CustomDivisions(i).Text = "Opto 1" Or YAxis2.CustomDivisions(i).Text = "TTL in 2" Or YAxis2.CustomDivisions(i).Text = "TTL in 1" Or YAxis2.CustomDivisions(i).Text = "Mic 2" Or YAxis2.CustomDivisions(i).Text = "Mic 1" Or YAxis2.CustomDivisions(i).Text = "TTLe in 1" Or YAxis2.CustomDivisions(i).Text = "TTLe in 2" Or YAxis2.CustomDivisions(i).Text = "TTLe in 3" Or YAxis2.CustomDivisions(i).Text = "TTLe in 4" Or YAxis2.CustomDivisions(i).Text = "TTLe in 5" Or YAxis2.CustomDivisions(i).Text = "TTLe in 6" Or YAxis2.CustomDivisions(i).Text = "TTLe in 7" Or YAxis2.CustomDivisions(i).Text = "TTLe in 8" Then

                    YAxis2.CustomDivisions(i).LabelForeColor = Color.Green
                    YAxis2.CustomDivisions(i).TickColor = Color.Green
                Else

                    YAxis2.CustomDivisions(i).LabelForeColor = Color.Red
                    YAxis2.CustomDivisions(i).TickColor = Color.Red

                End If

            Next
        End If

        ' This type uses a different input list and recolours only yAxis; YAxis2 keeps whatever
        ' colours it had before.
        If strInterfaceType = "mBBTKv2" Then

            For i As Integer = 0 To 19 Step 1

                If yAxis.CustomDivisions(i).Text = "Button 8" Or yAxis.CustomDivisions(i).Text = "Button 7" Or yAxis.CustomDivisions(i).Text = "Button 6" Or yAxis.CustomDivisions(i).Text = "Button 5" Or yAxis.CustomDivisions(i).Text = "Button 4" Or yAxis.CustomDivisions(i).Text = "Button 3" Or yAxis.CustomDivisions(i).Text = "Button 2" Or yAxis.CustomDivisions(i).Text = "Button 1" Or yAxis.CustomDivisions(i).Text = "Opto 2" Or yAxis.CustomDivisions(i).Text = "Opto 1" Or yAxis.CustomDivisions(i).Text = "Mic 2" Or yAxis.CustomDivisions(i).Text = "Mic 1" Or yAxis.CustomDivisions(i).Text = "TTL in 1" Or yAxis.CustomDivisions(i).Text = "TTL in 2" Or yAxis.CustomDivisions(i).Text = "TTL in 3" Or yAxis.CustomDivisions(i).Text = "TTL in 4" Then

                    yAxis.CustomDivisions(i).LabelForeColor = Color.Green
                    yAxis.CustomDivisions(i).TickColor = Color.Green
                Else

                    yAxis.CustomDivisions(i).LabelForeColor = Color.Red
                    yAxis.CustomDivisions(i).TickColor = Color.Red

                End If

            Next
        End If


    End Sub


    ''' <summary>
    ''' Shows the line labels dialog modally.
    ''' </summary>
    Private Sub LabelJALROTECInputOutputLinesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelJALROTECInputOutputLinesToolStripMenuItem.Click

        'This allows the user to name the input and output lines so the labels for the lines in the scope raster are more meaningful

        frmLineLabels.ShowDialog()

    End Sub

    ''' <summary>
    ''' Opens the same line arranger dialog as double-clicking the raster.
    ''' </summary>
    Private Sub LineArrangerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineArrangerToolStripMenuItem.Click

        frmLineArranger.ShowDialog()

    End Sub

End Class
