' Draws a preview of recorded event timing as up to twenty stacked traces, one per label on the Y
' axis, by reading onset and offset times from the line-by-line spreadsheet on frmAnalysis.
' WhatToPlot turns a label and its stack position into form fields: a 1-based onset column and
' offset column, an index into intDataPointCounter, and a low and a high Y value for the band.
' Each plotting routine walks the twenty Y axis custom divisions in order and calls WhatToPlot
' first. It then reads those fields to fill the shared dblXData and dblYData arrays and passes
' them to the matching ScatterPlot control. The preview timer is one-shot and runs one ScopePlot
' pass each time it is enabled, while two further routines build the same traces and also count
' the leading rows whose onset lies below 30001.
Imports System.Data.OleDb
Imports NationalInstruments.UI.WindowsForms
Imports NationalInstruments.UI
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Partial Public Class frmLineArranger
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Results come back only through form fields, so callers read intPlotDataOnset,
    ''' intPlotDataOffset, intDataPointCount, intPlotLineMin and intPlotLineMax straight after each
    ''' call. A label not listed for the current mode, or a mode value matching neither block,
    ''' leaves the three data fields as the previous call set them. A position outside 0 to 19
    ''' likewise keeps the previous band.
    ''' </summary>
    Private Sub WhatToPlot(ByVal strPlotLabel As String, ByVal intPlotLinePosition As Integer)

        'Purpose: This subroutine decides which data columns to plot for a line label and assigns the y axis region to be plotted.

        If strJALROTECMode = "BBTKv2ELITE" Or _
            strJALROTECMode = "BBTKv2PRO" Or _
            strJALROTECMode = "BBTKv2ENTRY" Then

            Select Case strPlotLabel
                ' Worked example: "Opto 4" is at k = 4, giving columns 13 and 14, which the
                ' plotters read as 0-based columns 12 and 13, and intDataPointCounter(4) as its
                ' row count.
                Case "Keypad 4"
                    intPlotDataOnset = 1
                    intPlotDataOffset = 2
                    intDataPointCount = 0
                Case "Keypad 3"
                    intPlotDataOnset = 4
                    intPlotDataOffset = 5
                    intDataPointCount = 1
                Case "Keypad 2"
                    intPlotDataOnset = 7
                    intPlotDataOffset = 8
                    intDataPointCount = 2
                Case "Keypad 1"
                    intPlotDataOnset = 10
                    intPlotDataOffset = 11
                    intDataPointCount = 3
                Case "Opto 4"
                    intPlotDataOnset = 13
                    intPlotDataOffset = 14
                    intDataPointCount = 4
                Case "Opto 3"
                    intPlotDataOnset = 16
                    intPlotDataOffset = 17
                    intDataPointCount = 5
                Case "Opto 2"
                    intPlotDataOnset = 19
                    intPlotDataOffset = 20
                    intDataPointCount = 6
                Case "Opto 1"
                    intPlotDataOnset = 22
                    intPlotDataOffset = 23
                    intDataPointCount = 7
                Case "TTL in 2"
                    intPlotDataOnset = 25
                    intPlotDataOffset = 26
                    intDataPointCount = 8
                Case "TTL in 1"
                    intPlotDataOnset = 28
                    intPlotDataOffset = 29
                    intDataPointCount = 9
                Case "Mic 2"
                    intPlotDataOnset = 31
                    intPlotDataOffset = 32
                    intDataPointCount = 10
                Case "Mic 1"
                    intPlotDataOnset = 34
                    intPlotDataOffset = 35
                    intDataPointCount = 11
                Case "Act close 4"
                    intPlotDataOnset = 37
                    intPlotDataOffset = 38
                    intDataPointCount = 12
                Case "Act close 3"
                    intPlotDataOnset = 40
                    intPlotDataOffset = 41
                    intDataPointCount = 13
                Case "Act close 2"
                    intPlotDataOnset = 43
                    intPlotDataOffset = 44
                    intDataPointCount = 14
                Case "Act close 1"
                    intPlotDataOnset = 46
                    intPlotDataOffset = 47
                    intDataPointCount = 15
                Case "TTL out 2"
                    intPlotDataOnset = 49
                    intPlotDataOffset = 50
                    intDataPointCount = 16
                Case "TTL out 1"
                    intPlotDataOnset = 52
                    intPlotDataOffset = 53
                    intDataPointCount = 17
                Case "Sounder 2"
                    intPlotDataOnset = 55
                    intPlotDataOffset = 56
                    intDataPointCount = 18
                Case "Sounder 1"
                    intPlotDataOnset = 58
                    intPlotDataOffset = 59
                    intDataPointCount = 19
                Case "TTLe in 8"
                    intPlotDataOnset = 61
                    intPlotDataOffset = 62
                    intDataPointCount = 20
                Case "TTLe in 7"
                    intPlotDataOnset = 64
                    intPlotDataOffset = 65
                    intDataPointCount = 21
                Case "TTLe in 6"
                    intPlotDataOnset = 67
                    intPlotDataOffset = 68
                    intDataPointCount = 22
                Case "TTLe in 5"
                    intPlotDataOnset = 70
                    intPlotDataOffset = 71
                    intDataPointCount = 23
                Case "TTLe in 4"
                    intPlotDataOnset = 73
                    intPlotDataOffset = 74
                    intDataPointCount = 24
                Case "TTLe in 3"
                    intPlotDataOnset = 76
                    intPlotDataOffset = 77
                    intDataPointCount = 25
                Case "TTLe in 2"
                    intPlotDataOnset = 79
                    intPlotDataOffset = 80
                    intDataPointCount = 26
                Case "TTLe in 1"
                    intPlotDataOnset = 82
                    intPlotDataOffset = 83
                    intDataPointCount = 27
                Case "TTLe out 8"
                    intPlotDataOnset = 85
                    intPlotDataOffset = 86
                    intDataPointCount = 28
                Case "TTLe out 7"
                    intPlotDataOnset = 88
                    intPlotDataOffset = 89
                    intDataPointCount = 29
                Case "TTLe out 6"
                    intPlotDataOnset = 91
                    intPlotDataOffset = 92
                    intDataPointCount = 30
                Case "TTLe out 5"
                    intPlotDataOnset = 94
                    intPlotDataOffset = 95
                    intDataPointCount = 31
                Case "TTLe out 4"
                    intPlotDataOnset = 97
                    intPlotDataOffset = 98
                    intDataPointCount = 32
                Case "TTLe out 3"
                    intPlotDataOnset = 100
                    intPlotDataOffset = 101
                    intDataPointCount = 33
                Case "TTLe out 2"
                    intPlotDataOnset = 103
                    intPlotDataOffset = 104
                    intDataPointCount = 34
                Case "TTLe out 1"
                    intPlotDataOnset = 106
                    intPlotDataOffset = 107
                    intDataPointCount = 35
            End Select
        End If

        ' mBBTKv2 applies the same 3k+1, 3k+2, k pattern to a different label list, so a label
        ' found in both tables maps to different columns here. For example, "Opto 1" gives 28 and
        ' 29 here but 22 and 23 in the BBTKv2 modes.
        If strJALROTECMode = "mBBTKv2" Then

            Select Case strPlotLabel
                Case "Button 8"
                    intPlotDataOnset = 1
                    intPlotDataOffset = 2
                    intDataPointCount = 0
                Case "Button 7"
                    intPlotDataOnset = 4
                    intPlotDataOffset = 5
                    intDataPointCount = 1
                Case "Button 6"
                    intPlotDataOnset = 7
                    intPlotDataOffset = 8
                    intDataPointCount = 2
                Case "Button 5"
                    intPlotDataOnset = 10
                    intPlotDataOffset = 11
                    intDataPointCount = 3
                Case "Button 4"
                    intPlotDataOnset = 13
                    intPlotDataOffset = 14
                    intDataPointCount = 4
                Case "Button 3"
                    intPlotDataOnset = 16
                    intPlotDataOffset = 17
                    intDataPointCount = 5
                Case "Button 2"
                    intPlotDataOnset = 19
                    intPlotDataOffset = 20
                    intDataPointCount = 6
                Case "Button 1"
                    intPlotDataOnset = 22
                    intPlotDataOffset = 23
                    intDataPointCount = 7
                Case "Opto 2"
                    intPlotDataOnset = 25
                    intPlotDataOffset = 26
                    intDataPointCount = 8
                Case "Opto 1"
                    intPlotDataOnset = 28
                    intPlotDataOffset = 29
                    intDataPointCount = 9
                Case "Mic 2"
                    intPlotDataOnset = 31
                    intPlotDataOffset = 32
                    intDataPointCount = 10
                Case "Mic 1"
                    intPlotDataOnset = 34
                    intPlotDataOffset = 35
                    intDataPointCount = 11
                Case "TTL in 4"
                    intPlotDataOnset = 37
                    intPlotDataOffset = 38
                    intDataPointCount = 12
                Case "TTL in 3"
                    intPlotDataOnset = 40
                    intPlotDataOffset = 41
                    intDataPointCount = 13
                Case "TTL in 2"
                    intPlotDataOnset = 43
                    intPlotDataOffset = 44
                    intDataPointCount = 14
                Case "TTL in 1"
                    intPlotDataOnset = 46
                    intPlotDataOffset = 47
                    intDataPointCount = 15
                Case "N/A"
                    intPlotDataOnset = 49
                    intPlotDataOffset = 50
                    intDataPointCount = 16
                Case "N/A"
                    intPlotDataOnset = 52
                    intPlotDataOffset = 53
                    intDataPointCount = 17
                Case "N/A"
                    intPlotDataOnset = 55
                    intPlotDataOffset = 56
                    intDataPointCount = 18
                Case "N/A"
                    intPlotDataOnset = 58
                    intPlotDataOffset = 59
                    intDataPointCount = 19
            End Select
        End If

        ' The band depends on the stack position, not on the label, so moving a label to another
        ' position draws the same data in a different band. Position p gives min 3p+1 and max
        ' 3p+2, for example 16 and 17 for p = 5, which leaves a two-unit gap between neighbouring
        ' bands.
        Select Case intPlotLinePosition

            Case 0 'topline of frmLineArranger
                intPlotLineMin = 1
                intPlotLineMax = 2
            Case 1
                intPlotLineMin = 4
                intPlotLineMax = 5
            Case 2
                intPlotLineMin = 7
                intPlotLineMax = 8
            Case 3
                intPlotLineMin = 10
                intPlotLineMax = 11
            Case 4
                intPlotLineMin = 13
                intPlotLineMax = 14
            Case 5
                intPlotLineMin = 16
                intPlotLineMax = 17
            Case 6
                intPlotLineMin = 19
                intPlotLineMax = 20
            Case 7
                intPlotLineMin = 22
                intPlotLineMax = 23
            Case 8
                intPlotLineMin = 25
                intPlotLineMax = 26
            Case 9
                intPlotLineMin = 28
                intPlotLineMax = 29
            Case 10
                intPlotLineMin = 31
                intPlotLineMax = 32
            Case 11
                intPlotLineMin = 34
                intPlotLineMax = 35
            Case 12
                intPlotLineMin = 37
                intPlotLineMax = 38
            Case 13
                intPlotLineMin = 40
                intPlotLineMax = 41
            Case 14
                intPlotLineMin = 43
                intPlotLineMax = 44
            Case 15
                intPlotLineMin = 46
                intPlotLineMax = 47
            Case 16
                intPlotLineMin = 49
                intPlotLineMax = 50
            Case 17
                intPlotLineMin = 52
                intPlotLineMax = 53
            Case 18
                intPlotLineMin = 55
                intPlotLineMax = 56
            Case 19
                intPlotLineMin = 58
                intPlotLineMax = 59

        End Select
    End Sub
    ''' <summary>
    ''' Rebuilds all twenty traces from the full row count of each channel. Pass c draws stack
    ''' position c-1 on ScatterPlot c, and the text of custom division c-1 decides which channel's
    ''' columns are read.
    ''' </summary>
    Private Sub ScopePlot()
        Dim n As Integer

        'Fill intPlotDataOnset, intPlotDataOffset, intDataPointCount, intPlotLineMin, intPlotLineMax
        For c = 1 To 20
            ' WhatToPlot has to run before the arrays are sized, because every following line of
            ' this pass reads the counter index, column and band fields it sets.
            WhatToPlot(YAxis1.CustomDivisions(c - 1).Text, c - 1)

            ' For N rows the arrays get 2N+1 elements: one starting point, then an onset point and
            ' an offset point per row. When N is 0 each array keeps a single element holding 0, so
            ' the plot receives one point at X 0, Y 0.
            ReDim dblXData(0 To (intDataPointCounter(intDataPointCount) * 2))

            ReDim dblYData(0 To (intDataPointCounter(intDataPointCount) * 2))
            ' intXYDataCounter is a form field shared by every pass, so it is reset here and then
            ' serves as the write index into both arrays.
            intXYDataCounter = 0
            ' The starting point sits at the first onset time but at the band's low value, so the
            ' trace starts at the baseline before its first rise. The step is skipped when the
            ' counter is zero, which leaves the zero-filled element in place.
            If intXYDataCounter = 0 And intDataPointCounter(intDataPointCount) <> 0 Then
                dblXData(0) = frmAnalysis.fpLineByLine.Sheets(0).Cells(0, intPlotDataOnset - 1).Value
                dblYData(0) = intPlotLineMin
            End If
            ' Each row n adds two points: the onset time at the high value, then the offset time
            ' at the low value. Example at position 0 with two rows, onsets 10 and 30 and offsets
            ' 20 and 40: X becomes 10, 10, 20, 30, 40 and Y becomes 1, 2, 1, 2, 1.
            For n = 0 To intDataPointCounter(intDataPointCount) - 1
                intXYDataCounter = intXYDataCounter + 1
                ' Cells takes the row first and the column second, and WhatToPlot's column numbers
                ' are 1-based, so one is subtracted here.
                dblXData(intXYDataCounter) = frmAnalysis.fpLineByLine.Sheets(0).Cells(n, intPlotDataOnset - 1).Value
                dblYData(intXYDataCounter) = intPlotLineMax
                intXYDataCounter = intXYDataCounter + 1
                ' The offset comes from the same row n, from the column WhatToPlot places one to
                ' the right of the onset column in every table entry.
                dblXData(intXYDataCounter) = frmAnalysis.fpLineByLine.Sheets(0).Cells(n, intPlotDataOffset - 1).Value
                dblYData(intXYDataCounter) = intPlotLineMin
            Next n

            ' The trace built for division c-1 goes to ScatterPlot c, so these twenty cases have
            ' to stay in step with the loop bounds and the divisions on YAxis1. PlotXY receives
            ' the whole arrays, including the leading point.
            Select Case c
                Case 1
                    ScatterPlot1.PlotXY(dblXData, dblYData)
                Case 2
                    ScatterPlot2.PlotXY(dblXData, dblYData)
                Case 3
                    ScatterPlot3.PlotXY(dblXData, dblYData)
                Case 4
                    ScatterPlot4.PlotXY(dblXData, dblYData)
                Case 5
                    ScatterPlot5.PlotXY(dblXData, dblYData)
                Case 6
                    ScatterPlot6.PlotXY(dblXData, dblYData)
                Case 7
                    ScatterPlot7.PlotXY(dblXData, dblYData)
                Case 8
                    ScatterPlot8.PlotXY(dblXData, dblYData)
                Case 9
                    ScatterPlot9.PlotXY(dblXData, dblYData)
                Case 10
                    ScatterPlot10.PlotXY(dblXData, dblYData)
                Case 11
                    ScatterPlot11.PlotXY(dblXData, dblYData)
                Case 12
                    ScatterPlot12.PlotXY(dblXData, dblYData)
                Case 13
                    ScatterPlot13.PlotXY(dblXData, dblYData)
                Case 14
                    ScatterPlot14.PlotXY(dblXData, dblYData)
                Case 15
                    ScatterPlot15.PlotXY(dblXData, dblYData)
                Case 16
                    ScatterPlot16.PlotXY(dblXData, dblYData)
                Case 17
                    ScatterPlot17.PlotXY(dblXData, dblYData)
                Case 18
                    ScatterPlot18.PlotXY(dblXData, dblYData)
                Case 19
                    ScatterPlot19.PlotXY(dblXData, dblYData)
                Case 20
                    ScatterPlot20.PlotXY(dblXData, dblYData)
            End Select
        Next c
    End Sub
    ''' <summary>
    ''' Builds the same twenty traces as ScopePlot, but first stores in intDataPointCounterPreview,
    ''' for each channel, how many leading rows have an onset time from 0 up to but not including
    ''' 30001. The array sizing and the point loop still use intDataPointCounter, so the drawn
    ''' traces come out as in ScopePlot.
    ''' </summary>
    Private Sub ScopePlot_ORIGINAL2()

        Dim r As Integer
        Dim testTime As Double
        Dim myTimeStart As Integer
        Dim myTimeStop As Integer

        ' The window is half-open, so an onset of exactly 30001 already falls outside it.
        myTimeStart = 0
        myTimeStop = 30001

        'Fill intPlotDataOnset, intPlotDataOffset, intDataPointCount, intPlotLineMin, intPlotLineMax
        For c = 1 To 20
            WhatToPlot(YAxis1.CustomDivisions(c - 1).Text, c - 1)

            ' The preview count is reset before the scan, so a channel with no rows ends at 0
            ' rather than keeping a value from an earlier call.
            intDataPointCounterPreview(intDataPointCount) = 0
            intXYDataCounter = 0
            ' The scan stops at the first row outside the window, so the count is the length of
            ' the leading run of rows that fall inside it. For example, onsets 5, 12000, 31000, 20
            ' give a count of 2, even though the fourth row is inside the window again.
            For r = 0 To intDataPointCounter(intDataPointCount) - 1
                testTime = frmAnalysis.fpLineByLine.Sheets(0).Cells(r, intPlotDataOnset - 1).Value
                ' Only the onset column is tested, so a row whose onset is inside the window
                ' counts even when its offset lies beyond 30001.
                If testTime >= myTimeStart And testTime < myTimeStop Then
                    intXYDataCounter = intXYDataCounter + 1
                Else
                    intDataPointCounterPreview(intDataPointCount) = intXYDataCounter
                    Exit For
                End If
            Next r

            ' Storing the count again after the loop covers the case where every row was inside
            ' the window, because the Exit For branch is then never reached.
            intDataPointCounterPreview(intDataPointCount) = intXYDataCounter
            ReDim dblXData(0 To (intDataPointCounter(intDataPointCount) * 2))

            ReDim dblYData(0 To (intDataPointCounter(intDataPointCount) * 2))
            ' The counter that held the preview count is set back to 0 here, because from this
            ' point it is the write index into the point arrays.
            intXYDataCounter = 0
            If intXYDataCounter = 0 And intDataPointCounter(intDataPointCount) <> 0 Then
                dblXData(0) = frmAnalysis.fpLineByLine.Sheets(0).Cells(0, intPlotDataOnset - 1).Value
                dblYData(0) = intPlotLineMin
            End If
            ' Same point pattern as ScopePlot: a high-value point at each onset and a low-value
            ' point at each offset, for every row rather than only the counted ones.
            For r = 0 To intDataPointCounter(intDataPointCount) - 1
                intXYDataCounter = intXYDataCounter + 1
                dblXData(intXYDataCounter) = frmAnalysis.fpLineByLine.Sheets(0).Cells(r, intPlotDataOnset - 1).Value
                dblYData(intXYDataCounter) = intPlotLineMax
                intXYDataCounter = intXYDataCounter + 1
                dblXData(intXYDataCounter) = frmAnalysis.fpLineByLine.Sheets(0).Cells(r, intPlotDataOffset - 1).Value
                dblYData(intXYDataCounter) = intPlotLineMin
            Next r

            Select Case c
                Case 1
                    ScatterPlot1.PlotXY(dblXData, dblYData)
                Case 2
                    ScatterPlot2.PlotXY(dblXData, dblYData)
                Case 3
                    ScatterPlot3.PlotXY(dblXData, dblYData)
                Case 4
                    ScatterPlot4.PlotXY(dblXData, dblYData)
                Case 5
                    ScatterPlot5.PlotXY(dblXData, dblYData)
                Case 6
                    ScatterPlot6.PlotXY(dblXData, dblYData)
                Case 7
                    ScatterPlot7.PlotXY(dblXData, dblYData)
                Case 8
                    ScatterPlot8.PlotXY(dblXData, dblYData)
                Case 9
                    ScatterPlot9.PlotXY(dblXData, dblYData)
                Case 10
                    ScatterPlot10.PlotXY(dblXData, dblYData)
                Case 11
                    ScatterPlot11.PlotXY(dblXData, dblYData)
                Case 12
                    ScatterPlot12.PlotXY(dblXData, dblYData)
                Case 13
                    ScatterPlot13.PlotXY(dblXData, dblYData)
                Case 14
                    ScatterPlot14.PlotXY(dblXData, dblYData)
                Case 15
                    ScatterPlot15.PlotXY(dblXData, dblYData)
                Case 16
                    ScatterPlot16.PlotXY(dblXData, dblYData)
                Case 17
                    ScatterPlot17.PlotXY(dblXData, dblYData)
                Case 18
                    ScatterPlot18.PlotXY(dblXData, dblYData)
                Case 19
                    ScatterPlot19.PlotXY(dblXData, dblYData)
                Case 20
                    ScatterPlot20.PlotXY(dblXData, dblYData)
            End Select
        Next c
    End Sub
    ''' <summary>
    ''' Same steps as the routine above, but cells are read through frmAnalysis.sprLineByLine. That
    ''' call passes the 0-based column first and the row second, the reverse of the argument order
    ''' in the Cells calls used elsewhere here.
    ''' </summary>
    Private Sub ScopePlot_ORIGINAL()

        Dim r As Integer
        Dim testTime As Double
        Dim myTimeStart As Integer
        Dim myTimeStop As Integer

        myTimeStart = 0
        myTimeStop = 30001

        'Fill intPlotDataOnset, intPlotDataOffset, intDataPointCount, intPlotLineMin, intPlotLineMax
        For c = 1 To 20
            WhatToPlot(YAxis1.CustomDivisions(c - 1).Text, c - 1)

            intDataPointCounterPreview(intDataPointCount) = 0
            intXYDataCounter = 0
            For r = 0 To intDataPointCounter(intDataPointCount) - 1
                ' The window test, its half-open bounds and the stop at the first row outside are
                ' the same as in the routine above.
                testTime = frmAnalysis.sprLineByLine(intPlotDataOnset - 1, r).Value
                If testTime >= myTimeStart And testTime < myTimeStop Then
                    intXYDataCounter = intXYDataCounter + 1
                Else
                    intDataPointCounterPreview(intDataPointCount) = intXYDataCounter
                    Exit For
                End If
            Next r

            ' As above, storing the count after the loop covers the case where all rows fall
            ' inside the window.
            intDataPointCounterPreview(intDataPointCount) = intXYDataCounter
            ReDim dblXData(0 To (intDataPointCounter(intDataPointCount) * 2))

            ReDim dblYData(0 To (intDataPointCounter(intDataPointCount) * 2))
            intXYDataCounter = 0
            If intXYDataCounter = 0 And intDataPointCounter(intDataPointCount) <> 0 Then
                ' The leading low-value point again takes row 0's onset time, read here with the
                ' column index first.
                dblXData(0) = frmAnalysis.sprLineByLine(intPlotDataOnset - 1, 0).Value
                dblYData(0) = intPlotLineMin
            End If
            For r = 0 To intDataPointCounter(intDataPointCount) - 1
                intXYDataCounter = intXYDataCounter + 1
                dblXData(intXYDataCounter) = frmAnalysis.sprLineByLine(intPlotDataOnset - 1, r).Value
                dblYData(intXYDataCounter) = intPlotLineMax
                intXYDataCounter = intXYDataCounter + 1
                dblXData(intXYDataCounter) = frmAnalysis.sprLineByLine(intPlotDataOffset - 1, r).Value
                dblYData(intXYDataCounter) = intPlotLineMin
            Next r

            ' As in the other routines, division c-1 is drawn on ScatterPlot c.
            Select Case c
                Case 1
                    ScatterPlot1.PlotXY(dblXData, dblYData)
                Case 2
                    ScatterPlot2.PlotXY(dblXData, dblYData)
                Case 3
                    ScatterPlot3.PlotXY(dblXData, dblYData)
                Case 4
                    ScatterPlot4.PlotXY(dblXData, dblYData)
                Case 5
                    ScatterPlot5.PlotXY(dblXData, dblYData)
                Case 6
                    ScatterPlot6.PlotXY(dblXData, dblYData)
                Case 7
                    ScatterPlot7.PlotXY(dblXData, dblYData)
                Case 8
                    ScatterPlot8.PlotXY(dblXData, dblYData)
                Case 9
                    ScatterPlot9.PlotXY(dblXData, dblYData)
                Case 10
                    ScatterPlot10.PlotXY(dblXData, dblYData)
                Case 11
                    ScatterPlot11.PlotXY(dblXData, dblYData)
                Case 12
                    ScatterPlot12.PlotXY(dblXData, dblYData)
                Case 13
                    ScatterPlot13.PlotXY(dblXData, dblYData)
                Case 14
                    ScatterPlot14.PlotXY(dblXData, dblYData)
                Case 15
                    ScatterPlot15.PlotXY(dblXData, dblYData)
                Case 16
                    ScatterPlot16.PlotXY(dblXData, dblYData)
                Case 17
                    ScatterPlot17.PlotXY(dblXData, dblYData)
                Case 18
                    ScatterPlot18.PlotXY(dblXData, dblYData)
                Case 19
                    ScatterPlot19.PlotXY(dblXData, dblYData)
                Case 20
                    ScatterPlot20.PlotXY(dblXData, dblYData)
            End Select
        Next c
    End Sub
    ''' <summary>
    ''' Turning the timer off before drawing makes it fire once for each time it is enabled. Each
    ''' enable therefore schedules a single ScopePlot redraw, and the timer has to be enabled again
    ''' for the next one.
    ''' </summary>
    Private Sub tmrScopePreview_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrScopePreview.Tick
        tmrScopePreview.Enabled = False
        ScopePlot()
    End Sub


End Class
