Imports System.Runtime.InteropServices
Imports NationalInstruments.UI
Partial Public Class frmScope
    Inherits System.Windows.Forms.Form

    ' to the X-Axis data for signal averaging etc

    ' General Counters, etc
    'Declartions for variables to store and navigate samples collected
    'These variables are key to both generating the samples plot and the line by line sheet
    'generate on the frm2 worksheet

    Private Sub CheckViewSwitches()
        ' All four switches are cleared first so only the one matching intScopeViewMins is left
        ' on. Any other value leaves them all off and keeps the previous window settings.
        swi1Min.Value = False
        swi5Min.Value = False
        swi10Min.Value = False
        swi15Min.Value = False
        Select Case intScopeViewMins
            Case 1
                swi1Min.Value = True
                intBlockSize = 60000                ' Only required for next block
                intStartDataIndex = 1		 	' Start to show data from this sample position in sample array
                intLengthOfData = 60000			' Length of data to display from selected point in sample array
                intStartXOriginAt = 1				' Start to plot data at this point on x-axis
                intIncrementXAxisBy = 1			' Period/point used when the sample was taken
                intStartTime = 1 ' used to display data in navigation info box
                intStopTime = 60000 ' used to display data in navigation info box
            Case 5
                swi5Min.Value = True
                intBlockSize = 300000			' Only required for next block
                intStartDataIndex = 1		 	' Start to show data from this sample position in sample array
                intLengthOfData = 300000			' Length of data to display from selected point in sample array
                intStartXOriginAt = 1				' Start to plot data at this point on x-axis
                intIncrementXAxisBy = 1			' Period/point used when the sample was taken
                intStartTime = 1				'Start Time
                intStopTime = 300000	'Stop Time
            Case 10
                swi10Min.Value = True
                intBlockSize = 600000			' Only required for next block
                intStartDataIndex = 1	 ' Start to show data from this sample position in sample array
                intLengthOfData = 600000 ' Length of data to display from selected point in sample array
                intStartXOriginAt = 1 ' Start to plot data at this point on x-axis
                intIncrementXAxisBy = 1 ' Period/point used when the sample was taken
                intStartTime = 1				'Start Time
                intStopTime = 600000	'Stop Time
            Case 15
                swi15Min.Value = True
                intBlockSize = 900000			' Only required for next block
                intStartDataIndex = 1	 ' Start to show data from this sample position in sample array
                intLengthOfData = 900000 ' Length of data to display from selected point in sample array
                intStartXOriginAt = 1 ' Start to plot data at this point on x-axis
                intIncrementXAxisBy = 1 ' Period/point used when the sample was taken
                intStartTime = 1				'Start Time
                intStopTime = 900000	'Stop Time
        End Select

        ' This divides by intBlockSize, so the Select above must set it first.
        CalcNoOfPagesAtCurrentView()
        ScopePlot()
    End Sub

    Private Sub swi1Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles swi1Min.Click
        intScopeViewMins = 1
        CheckViewSwitches()
    End Sub

    Private Sub swi5Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles swi5Min.Click
        intScopeViewMins = 5
        CheckViewSwitches()
    End Sub

    Private Sub swi10Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles swi10Min.Click
        intScopeViewMins = 10
        CheckViewSwitches()
    End Sub

    Private Sub swi15Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles swi15Min.Click
        intScopeViewMins = 15
        CheckViewSwitches()
    End Sub

    Private Sub cmdScopeNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdScopeNext.Click
        ' The page counter is the only bound here. Index, origin and times move only with it, so
        ' Prev must take away exactly what Next added.
        If intCurrentPage < intNoOfPages Then
            intCurrentPage = intCurrentPage + 1
            txtNavigationFeedback.Text = "Page " & intCurrentPage & " of " & intNoOfPages & " / Block " & intCurrentBlock
            ' Refresh paints the text now, before ScopePlot holds the UI thread.
            txtNavigationFeedback.Refresh()
            ' Pages are contiguous: page n starts at 1 + (n - 1) * intLengthOfData. Page 3 in the
            ' 5 minute view covers 600001 to 900000.
            intStartDataIndex = intStartDataIndex + intLengthOfData			' Start to show data from this sample position in sample array
            intStartXOriginAt = intStartXOriginAt + intLengthOfData			 ' Start to plot data at this point on x-axis
            intStartTime = intStartTime + intLengthOfData
            intStopTime = intStopTime + intLengthOfData
            ScopePlot()
        End If
    End Sub

    Private Sub cmdScopePrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdScopePrev.Click
        If intCurrentPage > 1 Then
            intCurrentPage = intCurrentPage - 1
            txtNavigationFeedback.Text = "Page " & intCurrentPage & " of " & intNoOfPages & " / Block " & intCurrentBlock
            txtNavigationFeedback.Refresh()
            intStartDataIndex = intStartDataIndex - intLengthOfData			' Start to show data from this sample position in sample array
            intStartXOriginAt = intStartXOriginAt - intLengthOfData			 ' Start to plot data at this point on x-axis
            intStartTime = intStartTime - intLengthOfData
            intStopTime = intStopTime - intLengthOfData
            ScopePlot()
        End If
    End Sub

    Private Sub CalcNoOfPagesAtCurrentView()
        ' Runtime times 1000 is compared with blocks of 60000 per minute, so runtime is taken as
        ' seconds at 1000 samples each. Math.Ceiling counts any part page as a whole page. At the
        ' 1 minute view, 650 s gives 650000 / 60000 = 10.83, so 11 pages, and 630
        ' s gives 10.5, so 11 pages.
        intCurrentPage = 1
        intNoOfPages = CInt(Math.Ceiling(CDbl(lngLastCaptureRuntime * 1000) / intBlockSize))
        ' Blocks are fixed 30000-sample spans whatever the view, so 600 s gives 20 blocks.
        intNoOfBlocks = CInt(((lngLastCaptureRuntime * 1000) / 30000))

        If intNoOfPages > 0 Then
            txtNavigationFeedback.Text = "Page 1 of " & intNoOfPages & " / Block 1"
            txtNavigationFeedback.Refresh()
        Else
            txtNavigationFeedback.Text = "Page 1 of 1 / Block 1"
            txtNavigationFeedback.Refresh()
        End If
    End Sub

    Private Sub cmdScopeNextBlock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdScopeNextBlock.Click
        ' This shows a fixed second window of samples 1001 to 2000. Page counters and the feedback
        ' text are left unchanged.
        intBlockSize = 1000			' Only required for next block
        intStartDataIndex = 1001		 	' Start to show data from this sample position in sample array
        intLengthOfData = 1000			' Length of data to display from selected point in sample array
        intStartXOriginAt = 1001				' Start to plot data at this point on x-axis
        intIncrementXAxisBy = 1			' Period/point used when the sample was taken
        intStartTime = 1001				'Start Time
        intStopTime = 2000	'Stop Time
        ScopePlot()
    End Sub

    Private Sub cmdTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTest.Click
        ' Each sheet row adds two points, onset then offset, so 946 rows fill indexes 0 to 1891.
        ' An intDataPointCounter above 946 would run past the end of these arrays.
        Dim intTestX(1891) As Double
        Dim intTestY(1891) As Double
        ScatterGraph.ClearData()
        ScatterGraph.ZoomAnimation = False
        ' XYStep holds each Y until the next X, so alternating max at onset with min at offset
        ' draws a square wave.
        ScatterPlot1.LineStep = LineStep.XYStep
        ScatterPlot2.LineStep = LineStep.XYStep

        ' ******* Set this order added in help file******************
        intDataPointCounter = 946
        ' The loop reads intPlotDataOnset, intPlotDataOffset, intPlotLineMin and intPlotLineMax,
        ' so they must hold division 8's values before it runs. The call for division 9 likewise
        ' comes before the second loop.
        WhatToPlot(yAxis.CustomDivisions(8).Text, 8)
        intXYDataCounter = 0
        intXYDataCounter = 0
        Dim i As Integer
        For i = 0 To intDataPointCounter - 1
            ' The column index is one less than intPlotDataOnset, and rows are counted from 0.
            intTestX(intXYDataCounter) = CDbl(frmAnalysis.sprLineByLine(intPlotDataOnset - 1, i).Value)
            intTestY(intXYDataCounter) = intPlotLineMax
            intXYDataCounter = intXYDataCounter + 1
            intTestX(intXYDataCounter) = CDbl(frmAnalysis.sprLineByLine(intPlotDataOffset - 1, i).Value)
            intTestY(intXYDataCounter) = intPlotLineMin
            intXYDataCounter = intXYDataCounter + 1

        Next
        ScatterPlot1.PlotXY(intTestX, intTestY)
        ' The same arrays are refilled for the second trace. With 946 rows every slot up to 1891
        ' is overwritten, so nothing from the first trace remains.
        WhatToPlot(yAxis.CustomDivisions(9).Text, 9)
        intXYDataCounter = 0
        For i = 0 To intDataPointCounter - 1
            intTestX(intXYDataCounter) = CDbl(frmAnalysis.sprLineByLine(intPlotDataOnset - 1, i).Value)
            intTestY(intXYDataCounter) = intPlotLineMax
            intXYDataCounter = intXYDataCounter + 1
            intTestX(intXYDataCounter) = CDbl(frmAnalysis.sprLineByLine(intPlotDataOffset - 1, i).Value)
            intTestY(intXYDataCounter) = intPlotLineMin
            intXYDataCounter = intXYDataCounter + 1

        Next
        ScatterPlot2.PlotXY(intTestX, intTestY)
        ' Element 946 is the onset of row 473 of the second trace. Half its X gives the cursor
        ' start, so an X of 8000 puts the cursor at 4000.
        intCursorXDefault = CInt(intTestX(intDataPointCounter) / 2) 'Calculate default X-Cursor position
    End Sub
    Private Sub ScatterGraph_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ScatterGraph.KeyPress
        Dim inputKey As Char = e.KeyChar
        ' Only these ASCII keys act: '=' zooms X on the next drag, '-' undoes the last zoom, '0'
        ' resets the view and lowercase 'c' shows the cursor. Uppercase 'C' does nothing.
        Select Case inputKey
            Case Chr(61)
                ScatterGraph.InteractionModeDefault = GraphDefaultInteractionMode.ZoomX
            Case Chr(45)
                ScatterGraph.UndoZoomPan()
            Case Chr(48)
                ScatterGraph.ResetZoomPan()
            Case Chr(99)
                XyCursor1.XPosition = intCursorXDefault
                XyCursor1.LabelVisible = True
                XyCursor1.Visible = True
        End Select
    End Sub

    Private Sub ScatterGraph_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ScatterGraph.MouseUp
        ' Every mouse release sets the default mode back to None, so a '=' zoom lasts for one drag
        ' only.
        ScatterGraph.InteractionModeDefault = GraphDefaultInteractionMode.None 'Guarantees plot cursor works
    End Sub

    Private Sub ScatterGraph_PlotDataChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.XYPlotDataChangedEventArgs) Handles ScatterGraph.PlotDataChanged

    End Sub

    Private Sub sampleWaveformGraph_PlotDataChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.XYPlotDataChangedEventArgs) Handles sampleWaveformGraph.PlotDataChanged

    End Sub

End Class
