' Draws the 20 logic-analyser channels of the scope form, one at a time, while the main form's
' status label and progress bar report how far it has got. Both methods follow the same steps: a
' guard on lngTotalRunTime, a page recount that runs once per view-size change, then one
' WhatToPlot call per channel. Each call gets the label of the matching y-axis custom division and
' the channel index. ScopePlot_ORIGINAL also feeds GenerateData output into a separate
' waveformPlot control for each channel, and ScopePlot does not. Both end by resetting the status
' text, the progress bar and the cursors on four forms.
Imports System
Imports System.IO

Imports FarPoint.Win
Imports FarPoint.Win.Chart
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.CellType

Imports NationalInstruments
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms

Partial Public Class frmScope
    Inherits System.Windows.Forms.Form

    'Algorithm variables

    ''' <summary>Plot out the Logic Analyser data</summary>
    Public Sub ScopePlot_ORIGINAL()
        'For each channel in the logic analyser file, convert 16bit packets to 20 channels of 0/1's.
        frmMain.lblStatusBarText.Text = "Logic analyser plotting"
        ' Invalidate only marks the label for repainting, so the new text appears when messages
        ' are next pumped. With data present that happens at the DoEvents call below. With no
        ' data, the label is overwritten by "Ready" before it is ever shown.
        frmMain.lblStatusBarText.Invalidate()

        ' When lngTotalRunTime is zero or negative, nothing is plotted and control drops straight
        ' to the reset lines at the end of the method.
        If lngTotalRunTime > 0 Then 'Check that there is data in the file
            'Changed viewsize - recalc number of pages in file
            If booFirstPlotAtGivenViewSize = True Then
                ' The page count is recalculated only on the first plot after
                ' booFirstPlotAtGivenViewSize becomes True, so later plots at the same view size
                ' skip this work.
                CalcNoOfPagesAtCurrentView()
                ' Clearing the flag makes the recount a one-off until something sets the flag to
                ' True again.
                booFirstPlotAtGivenViewSize = False
            End If

            ' A maximum of 20 gives one progress step per channel, since each channel below sets
            ' Value to its index plus one.
            frmMain.prgProgressBar.Maximum = 20
            frmMain.prgProgressBar.Invalidate()
            frmMain.lblStatusBarText.Text = "Logic analyser plotting"
            frmMain.lblStatusBarText.Invalidate()
            ' DoEvents lets the status label and progress bar repaint before the long plotting
            ' run. It also lets any other queued UI events run at this point.
            Application.DoEvents()

            ' Channel 0 takes the text of custom division 0 on yAxis. yAxis must therefore hold at
            ' least 20 custom divisions, indices 0 to 19, or Item throws partway through the run.
            WhatToPlot(yAxis.CustomDivisions.Item(0).Text, 0)
            ' GenerateData runs after WhatToPlot for the same channel, so it reads the shared int
            ' fields in whatever state that call leaves them. PlotY then draws a slice of the
            ' returned array: with intStartDataIndex 100 and intLengthOfData 500, points 100 to
            ' 599 are drawn. The first point sits at intStartXOriginAt and each later one is
            ' intIncrementXAxisBy further along x.
            waveformPlot1.PlotY(GenerateData(intPlotDataOnset, intPlotDataOffset, intPlotLineMin, intPlotLineMax, intBlockSize, intStartTime, intStopTime), intStartDataIndex, intLengthOfData, intStartXOriginAt, intIncrementXAxisBy)
            ' After the first channel the bar shows 1 of 20. Pumping messages here keeps the form
            ' responsive between channels.
            frmMain.prgProgressBar.Value = 1 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            ' The same pattern repeats, with custom division i always drawn on waveformPlot
            ' numbered i+1, so division 1 goes to waveformPlot2.
            WhatToPlot(yAxis.CustomDivisions.Item(1).Text, 1)
            waveformPlot2.PlotY(GenerateData(intPlotDataOnset, intPlotDataOffset, intPlotLineMin, intPlotLineMax, intBlockSize, intStartTime, intStopTime), intStartDataIndex, intLengthOfData, intStartXOriginAt, intIncrementXAxisBy)
            frmMain.prgProgressBar.Value = 2 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(2).Text, 2)
            waveformPlot3.PlotY(GenerateData(intPlotDataOnset, intPlotDataOffset, intPlotLineMin, intPlotLineMax, intBlockSize, intStartTime, intStopTime), intStartDataIndex, intLengthOfData, intStartXOriginAt, intIncrementXAxisBy)
            frmMain.prgProgressBar.Value = 3 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(3).Text, 3)
            waveformPlot4.PlotY(GenerateData(intPlotDataOnset, intPlotDataOffset, intPlotLineMin, intPlotLineMax, intBlockSize, intStartTime, intStopTime), intStartDataIndex, intLengthOfData, intStartXOriginAt, intIncrementXAxisBy)
            frmMain.prgProgressBar.Value = 4 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(4).Text, 4)
            waveformPlot5.PlotY(GenerateData(intPlotDataOnset, intPlotDataOffset, intPlotLineMin, intPlotLineMax, intBlockSize, intStartTime, intStopTime), intStartDataIndex, intLengthOfData, intStartXOriginAt, intIncrementXAxisBy)
            frmMain.prgProgressBar.Value = 5 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(5).Text, 5)
            waveformPlot6.PlotY(GenerateData(intPlotDataOnset, intPlotDataOffset, intPlotLineMin, intPlotLineMax, intBlockSize, intStartTime, intStopTime), intStartDataIndex, intLengthOfData, intStartXOriginAt, intIncrementXAxisBy)
            frmMain.prgProgressBar.Value = 6 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(6).Text, 6)
            waveformPlot7.PlotY(GenerateData(intPlotDataOnset, intPlotDataOffset, intPlotLineMin, intPlotLineMax, intBlockSize, intStartTime, intStopTime), intStartDataIndex, intLengthOfData, intStartXOriginAt, intIncrementXAxisBy)
            frmMain.prgProgressBar.Value = 7 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(7).Text, 7)
            waveformPlot8.PlotY(GenerateData(intPlotDataOnset, intPlotDataOffset, intPlotLineMin, intPlotLineMax, intBlockSize, intStartTime, intStopTime), intStartDataIndex, intLengthOfData, intStartXOriginAt, intIncrementXAxisBy)
            frmMain.prgProgressBar.Value = 8 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(8).Text, 8)
            waveformPlot9.PlotY(GenerateData(intPlotDataOnset, intPlotDataOffset, intPlotLineMin, intPlotLineMax, intBlockSize, intStartTime, intStopTime), intStartDataIndex, intLengthOfData, intStartXOriginAt, intIncrementXAxisBy)
            frmMain.prgProgressBar.Value = 9 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(9).Text, 9)
            waveformPlot10.PlotY(GenerateData(intPlotDataOnset, intPlotDataOffset, intPlotLineMin, intPlotLineMax, intBlockSize, intStartTime, intStopTime), intStartDataIndex, intLengthOfData, intStartXOriginAt, intIncrementXAxisBy)
            ' Value 10 of a maximum of 20 marks the halfway point, reached after the tenth
            ' channel, index 9.
            frmMain.prgProgressBar.Value = 10 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(10).Text, 10)
            waveformPlot11.PlotY(GenerateData(intPlotDataOnset, intPlotDataOffset, intPlotLineMin, intPlotLineMax, intBlockSize, intStartTime, intStopTime), intStartDataIndex, intLengthOfData, intStartXOriginAt, intIncrementXAxisBy)
            frmMain.prgProgressBar.Value = 11 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(11).Text, 11)
            waveformPlot12.PlotY(GenerateData(intPlotDataOnset, intPlotDataOffset, intPlotLineMin, intPlotLineMax, intBlockSize, intStartTime, intStopTime), intStartDataIndex, intLengthOfData, intStartXOriginAt, intIncrementXAxisBy)
            frmMain.prgProgressBar.Value = 12 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(12).Text, 12)
            waveformPlot13.PlotY(GenerateData(intPlotDataOnset, intPlotDataOffset, intPlotLineMin, intPlotLineMax, intBlockSize, intStartTime, intStopTime), intStartDataIndex, intLengthOfData, intStartXOriginAt, intIncrementXAxisBy)
            frmMain.prgProgressBar.Value = 13 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(13).Text, 13)
            waveformPlot14.PlotY(GenerateData(intPlotDataOnset, intPlotDataOffset, intPlotLineMin, intPlotLineMax, intBlockSize, intStartTime, intStopTime), intStartDataIndex, intLengthOfData, intStartXOriginAt, intIncrementXAxisBy)
            frmMain.prgProgressBar.Value = 14 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(14).Text, 14)
            waveformPlot15.PlotY(GenerateData(intPlotDataOnset, intPlotDataOffset, intPlotLineMin, intPlotLineMax, intBlockSize, intStartTime, intStopTime), intStartDataIndex, intLengthOfData, intStartXOriginAt, intIncrementXAxisBy)
            frmMain.prgProgressBar.Value = 15 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(15).Text, 15)
            waveformPlot16.PlotY(GenerateData(intPlotDataOnset, intPlotDataOffset, intPlotLineMin, intPlotLineMax, intBlockSize, intStartTime, intStopTime), intStartDataIndex, intLengthOfData, intStartXOriginAt, intIncrementXAxisBy)
            frmMain.prgProgressBar.Value = 16 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(16).Text, 16)
            waveformPlot17.PlotY(GenerateData(intPlotDataOnset, intPlotDataOffset, intPlotLineMin, intPlotLineMax, intBlockSize, intStartTime, intStopTime), intStartDataIndex, intLengthOfData, intStartXOriginAt, intIncrementXAxisBy)
            frmMain.prgProgressBar.Value = 17 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(17).Text, 17)
            waveformPlot18.PlotY(GenerateData(intPlotDataOnset, intPlotDataOffset, intPlotLineMin, intPlotLineMax, intBlockSize, intStartTime, intStopTime), intStartDataIndex, intLengthOfData, intStartXOriginAt, intIncrementXAxisBy)
            frmMain.prgProgressBar.Value = 18 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(18).Text, 18)
            waveformPlot19.PlotY(GenerateData(intPlotDataOnset, intPlotDataOffset, intPlotLineMin, intPlotLineMax, intBlockSize, intStartTime, intStopTime), intStartDataIndex, intLengthOfData, intStartXOriginAt, intIncrementXAxisBy)
            frmMain.prgProgressBar.Value = 19 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(19).Text, 19)
            ' The last channel uses division 19 and waveformPlot20, and it brings the bar to its
            ' full value of 20.
            waveformPlot20.PlotY(GenerateData(intPlotDataOnset, intPlotDataOffset, intPlotLineMin, intPlotLineMax, intBlockSize, intStartTime, intStopTime), intStartDataIndex, intLengthOfData, intStartXOriginAt, intIncrementXAxisBy)
            frmMain.prgProgressBar.Value = 20 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()
        End If

        ' The status returns to "Ready" whether or not the guard let any channel be drawn.
        frmMain.lblStatusBarText.Text = "Ready" : frmMain.lblStatusBarText.Invalidate()
        ' The maximum is put back to 100 before Value is cleared to 0, leaving the bar empty for
        ' other users of frmMain. Cursors on this form, frmRawData, frmMain and frmAnalysis are
        ' reset to Default on both the data and the no-data paths.
        frmMain.prgProgressBar.Maximum = 100 : frmMain.prgProgressBar.Value = 0 : frmMain.prgProgressBar.Invalidate() : Me.Cursor = Cursors.Default : frmRawData.Cursor = Cursors.Default : frmMain.Cursor = Cursors.Default : frmAnalysis.Cursor = Cursors.Default : Application.DoEvents()
    End Sub

    ''' <summary>Plot out the Logic Analyser data</summary>
    Public Sub ScopePlot()
        'For each channel in the logic analyser file, convert 16bit packets to 20 channels of 0/1's.
        frmMain.lblStatusBarText.Text = "Logic analyser plotting"
        ' As in ScopePlot_ORIGINAL, the label repaints only once messages are pumped, so the text
        ' shows up at the DoEvents call inside the guard.
        frmMain.lblStatusBarText.Invalidate()

        ' Same guard as ScopePlot_ORIGINAL: a run time of zero or less skips every channel and
        ' goes straight to the reset.
        If lngTotalRunTime > 0 Then 'Check that there is data in the file
            'Changed viewsize - recalc number of pages in file
            If booFirstPlotAtGivenViewSize = True Then
                ' The page recount runs only on the first plot at a new view size, and clearing
                ' the flag on the next line keeps later calls from repeating it.
                CalcNoOfPagesAtCurrentView()
                booFirstPlotAtGivenViewSize = False
            End If

            ' The bar range matches the 20 WhatToPlot calls below, one step each.
            frmMain.prgProgressBar.Maximum = 20
            frmMain.prgProgressBar.Invalidate()
            ' The status text is set a second time just before DoEvents, so the label holds this
            ' value when it repaints.
            frmMain.lblStatusBarText.Text = "Logic analyser plotting"
            frmMain.lblStatusBarText.Invalidate()
            Application.DoEvents()

            ' Unlike ScopePlot_ORIGINAL, no GenerateData or PlotY call follows WhatToPlot here.
            ' Whatever drawing or data preparation a channel gets comes from WhatToPlot alone,
            ' given the division label text and the channel index.
            WhatToPlot(yAxis.CustomDivisions.Item(0).Text, 0)
            ' Each step sets Value to the channel index plus one, then pumps messages so the bar
            ' repaints before the next channel starts.
            frmMain.prgProgressBar.Value = 1 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(1).Text, 1)
            frmMain.prgProgressBar.Value = 2 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(2).Text, 2)
            frmMain.prgProgressBar.Value = 3 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(3).Text, 3)
            frmMain.prgProgressBar.Value = 4 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(4).Text, 4)
            frmMain.prgProgressBar.Value = 5 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(5).Text, 5)
            frmMain.prgProgressBar.Value = 6 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(6).Text, 6)
            frmMain.prgProgressBar.Value = 7 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(7).Text, 7)
            frmMain.prgProgressBar.Value = 8 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(8).Text, 8)
            frmMain.prgProgressBar.Value = 9 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            ' The tenth channel, index 9, leaves the bar at 10 of 20, half full.
            WhatToPlot(yAxis.CustomDivisions.Item(9).Text, 9)
            frmMain.prgProgressBar.Value = 10 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(10).Text, 10)
            frmMain.prgProgressBar.Value = 11 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(11).Text, 11)
            frmMain.prgProgressBar.Value = 12 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(12).Text, 12)
            frmMain.prgProgressBar.Value = 13 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(13).Text, 13)
            frmMain.prgProgressBar.Value = 14 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(14).Text, 14)
            frmMain.prgProgressBar.Value = 15 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(15).Text, 15)
            frmMain.prgProgressBar.Value = 16 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(16).Text, 16)
            frmMain.prgProgressBar.Value = 17 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(17).Text, 17)
            frmMain.prgProgressBar.Value = 18 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            WhatToPlot(yAxis.CustomDivisions.Item(18).Text, 18)
            frmMain.prgProgressBar.Value = 19 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()

            ' Division 19 is the last label read, so yAxis must still hold at least 20 custom
            ' divisions for this method to reach its end.
            WhatToPlot(yAxis.CustomDivisions.Item(19).Text, 19)
            ' Value 20 equals the maximum set above, so the bar is full just before it is reset.
            frmMain.prgProgressBar.Value = 20 : frmMain.prgProgressBar.Invalidate() : Application.DoEvents()
        End If

        ' "Ready" is restored on both paths, including when lngTotalRunTime is zero or less and
        ' nothing was plotted.
        frmMain.lblStatusBarText.Text = "Ready" : frmMain.lblStatusBarText.Invalidate()
        ' The reset matches the end of ScopePlot_ORIGINAL: the maximum goes back to 100, the bar
        ' is emptied, the cursors on all four forms return to Default, and a final DoEvents lets
        ' the changes repaint.
        frmMain.prgProgressBar.Maximum = 100 : frmMain.prgProgressBar.Value = 0 : frmMain.prgProgressBar.Invalidate() : Me.Cursor = Cursors.Default : frmRawData.Cursor = Cursors.Default : frmMain.Cursor = Cursors.Default : frmAnalysis.Cursor = Cursors.Default : Application.DoEvents()
    End Sub
End Class
