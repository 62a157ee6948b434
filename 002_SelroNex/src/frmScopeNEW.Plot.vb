Partial Public Class frmScopeNEW
    Inherits System.Windows.Forms.Form

    '--------------------------------------------------------------------------------------------------------

    Public Sub ScopePlot()

        ''''ORIGINAL'''
        '''Idea behind loop is grab the latest time stamp of the earliest fibre change recorded in the line 
        '''i.e. start of event and hold it static, and animate the edge of the window forward with time till finaluy when fibre falls 
        '''loop lets me do this on a fibre by fibre basis 1 fibre rise to fall is additional loop for each another rise in amp (i.e. light perturbation recorded)
        ''''''0's are recorded in between events taking place
        '''''In loops it assumes an event continues till the end of capture (the last capture/line we know of i.e. zeros which skews data unnaturally)


        'state loop wehre you see where you are up to
        frmMain.lblStatusBarText.Text = "Plotting"
        ' Invalidate only queues a repaint. DoEvents pumps the message queue so "Plotting" shows
        ' before the loop holds the UI thread. Any pending user input is also processed at this
        ' point.
        frmMain.lblStatusBarText.Invalidate()
        System.Windows.Forms.Application.DoEvents()

        'Plot the 32 points for the oscilliscope to relect the lightlog slider position
        ' RETURN LOOP

        For intFibreNumber = 1 To 20

            'Progress bar update
            MainProgressBar(intFibreNumber, 20)

            'return current Fibre definition data corresponding to radiobucket label  eg."A", "B"
            WhatToPlot(yAxis.CustomDivisions(intFibreNumber - 1).Text, intFibreNumber - 1)
            'initilise array to contain x values to be plotted (2x the number of datapoits)

            ReDim dblXData(intDataPointCounter(intDataPointCount) * 2)
            'initilise array to contain y values to be plotted
            ReDim dblYData(intDataPointCounter(intDataPointCount) * 2)
            'initilise counter for x,y data points

            'Counter Counts down through array coordinates in both x & y arrays (so combined coordinates can be formed)
            intXYDataCounter = 0

            ' Seeds index 0 with the first row's onset time at the minimum amplitude, so each
            ' trace starts on the baseline and its first rise is vertical, because points 0 and 1
            ' share that x. With no rows this is skipped, and the single element left by ReDim is
            ' plotted at 0,0.
            If intXYDataCounter = 0 And intDataPointCounter(intDataPointCount) <> 0 Then

                'add the x & y value  (one coordinate pair) to begining of 
                dblXData(0) = CDbl(frmAnalysis.fpLineByLine.Sheets(0).Cells(0, intPlotDataOnset - 1).Value)
                dblYData(0) = intPlotLineMin

            End If


            'Loop updates the x,y coordinates for plotting
            For intLineByLine = 0 To intDataPointCounter(intDataPointCount) - 1
                ' The counter is raised before each write because index 0 already holds the seed.
                ' Each row adds a rise point at the maximum, then a fall point at the minimum.
                ' With 3 rows, indices 1 to 6 are written, and 6 is the upper bound 3 * 2 set by
                ' ReDim.
                intXYDataCounter += 1
                ' The -1 turns the stored column number into a zero-based column index. Cells
                ' takes the row first, then the column.
                dblXData(intXYDataCounter) = CDbl(frmAnalysis.fpLineByLine.Sheets(0).Cells(intLineByLine, intPlotDataOnset - 1).Value)
                dblYData(intXYDataCounter) = intPlotLineMax
                intXYDataCounter += 1
                dblXData(intXYDataCounter) = CDbl(frmAnalysis.fpLineByLine.Sheets(0).Cells(intLineByLine, intPlotDataOffset - 1).Value)
                dblYData(intXYDataCounter) = intPlotLineMin

            Next

            ''now write all coordinates to the hidden chart for the selected ponts (one of the 4 radio bucket options in one of the scroller #s)
            Select Case intFibreNumber

                ' Fibre N is written to ScatterPlotN. The same N - 1 picks the yAxis custom
                ' division label, so the twenty plots and the first twenty divisions must stay in
                ' step.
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

        Next

        ' No Try surrounds the loop. An exception from a grid read, CDbl or PlotXY leaves the
        ' routine here, and these resets, the knob enable and the Ready status are skipped.
        Me.Cursor = Cursors.Default
        frmRawData.Cursor = Cursors.Default
        frmAnalysis.Cursor = Cursors.Default
        frmAnalysis.sprLineByLine.Cursor = Cursors.Default

        frmNotes.Cursor = Cursors.Default
        frmNotes.txtNotes.Cursor = Cursors.Default
        nobPanX.Cursor = Cursors.Default
        ' The pan knob is enabled only here, after all twenty traces are written.
        nobPanX.Enabled = True

        frmMain.Enable_Main_Interface()
        frmMain.lblStatusBarText.Text = "Ready"
        frmMain.lblStatusBarText.Invalidate()
        'Reset the progress bar
        frmMain.prgProgressBar.Value = 0
        frmMain.prgProgressBar.Invalidate()
        ' This final DoEvents lets the cleared progress bar and Ready label repaint before control
        ' returns.
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Same flow as ScopePlot, but it reads sprLineByLine and writes exactly two points per row
    ''' with no leading baseline point. Each trace therefore begins at its first rise.
    ''' </summary>
    Sub ScopePlot_ORIGINAL()

        ''''ORIGINAL'''
        '''Idea behind loop is grab the latest time stamp of the earliest fibre change recorded in the line 
        '''i.e. start of event and hold it static, and animate the edge of the window forward with time till finaluy when fibre falls 
        '''loop lets me do this on a fibre by fibre basis 1 fibre rise to fall is additional loop for each another rise in amp (i.e. light perturbation recorded)
        ''''''0's are recorded in between events taking place
        '''''In loops it assumes an event continues till the end of capture (the last capture/line we know of i.e. zeros which skews data unnaturally)

        'state loop wehre you see where you are up to
        frmMain.lblStatusBarText.Text = "Plotting"
        ' DoEvents makes "Plotting" visible before the loop holds the UI thread.
        frmMain.lblStatusBarText.Invalidate()
        System.Windows.Forms.Application.DoEvents()

        'Plot the 32 points for the oscilliscope to relect the lightlog slider position
        For intFibreNumber = 1 To 20

            'Progress bar update
            MainProgressBar(intFibreNumber, 20)

            'return current Fibre definition data corresponding to radiobucket label  eg."A", "B"
            WhatToPlot(yAxis.CustomDivisions(intFibreNumber - 1).Text, intFibreNumber - 1)
            'initilise array to contain x values to be plotted (2x the number of datapoits)
            ReDim dblXData(intDataPointCounter(intDataPointCount) * 2 - 1)
            'initilise array to contain y values to be plotted
            ReDim dblYData(intDataPointCounter(intDataPointCount) * 2 - 1)
            'initilise counter for x,y data points

            'Counter Counts down through array coordinates in both x & y arrays (so combined coordinates can be formed)
            intXYDataCounter = 0
            'Loop updates the x,y coordinates for plotting
            For intLineByLine = 0 To intDataPointCounter(intDataPointCount) - 1
                ' Here the counter is raised after each write, and ReDim bounds are count * 2 - 1.
                ' With 3 rows, indices 0 to 5 are filled and no baseline seed exists. With no
                ' rows, ReDim to -1 gives empty arrays.
                dblXData(intXYDataCounter) = CDbl(frmAnalysis.sprLineByLine(intPlotDataOnset - 1, intLineByLine).Value)
                dblYData(intXYDataCounter) = intPlotLineMax
                intXYDataCounter += 1
                ' The fall x is taken from the offset column of the same row, so every row yields
                ' one rise and one fall point.
                dblXData(intXYDataCounter) = CDbl(frmAnalysis.sprLineByLine(intPlotDataOffset - 1, intLineByLine).Value)
                dblYData(intXYDataCounter) = intPlotLineMin
                intXYDataCounter += 1

            Next

            ''now write all coordinates to the hidden chart for the selected ponts (one of the 4 radio bucket options in one of the scroller #s)
            Select Case intFibreNumber

                ' Same fibre-to-plot mapping as ScopePlot: fibre N goes to ScatterPlotN.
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

        Next

        ' These resets follow an unguarded loop. Any exception in it skips them, as in ScopePlot.
        Me.Cursor = Cursors.Default
        frmRawData.Cursor = Cursors.Default
        frmAnalysis.Cursor = Cursors.Default
        frmAnalysis.sprLineByLine.Cursor = Cursors.Default

        frmNotes.Cursor = Cursors.Default
        frmNotes.txtNotes.Cursor = Cursors.Default
        nobPanX.Cursor = Cursors.Default
        nobPanX.Enabled = True

        frmMain.Enable_Main_Interface()
        frmMain.lblStatusBarText.Text = "Ready"
        frmMain.lblStatusBarText.Invalidate()
        'Reset the progress bar
        frmMain.prgProgressBar.Value = 0
        frmMain.prgProgressBar.Invalidate()
        ' This final DoEvents lets the cleared progress bar and Ready label repaint before control
        ' returns.
        System.Windows.Forms.Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Same point layout as ScopePlot, a baseline seed plus two points per row. It reads
    ''' sprLineByLine and guards the fibre loop with Try.
    ''' </summary>
    Sub ScopePlot_ORIGINAL2()

        ''''ORIGINAL'''
        '''Idea behind loop is grab the latest time stamp of the earliest fibre change recorded in the line 
        '''i.e. start of event and hold it static, and animate the edge of the window forward with time till finaluy when fibre falls 
        '''loop lets me do this on a fibre by fibre basis 1 fibre rise to fall is additional loop for each another rise in amp (i.e. light perturbation recorded)
        ''''''0's are recorded in between events taking place
        '''''In loops it assumes an event continues till the end of capture (the last capture/line we know of i.e. zeros which skews data unnaturally)


        'state loop wehre you see where you are up to
        frmMain.lblStatusBarText.Text = "Plotting"
        ' DoEvents makes "Plotting" visible before the guarded loop holds the UI thread.
        frmMain.lblStatusBarText.Invalidate()
        System.Windows.Forms.Application.DoEvents()

        'Plot the 32 points for the oscilliscope to relect the lightlog slider position
        Try
            ' Only the fibre loop is guarded. The cursor, knob and status resets below run only
            ' when all twenty plots succeed.
            For intFibreNumber = 1 To 20

                'Progress bar update
                MainProgressBar(intFibreNumber, 20)

                'return current Fibre definition data corresponding to radiobucket label  eg."A", "B"
                WhatToPlot(yAxis.CustomDivisions(intFibreNumber - 1).Text, intFibreNumber - 1)
                'initilise array to contain x values to be plotted (2x the number of datapoits)

                ReDim dblXData(intDataPointCounter(intDataPointCount) * 2)
                'initilise array to contain y values to be plotted
                ReDim dblYData(intDataPointCounter(intDataPointCount) * 2)
                'initilise counter for x,y data points

                'Counter Counts down through array coordinates in both x & y arrays (so combined coordinates can be formed)
                intXYDataCounter = 0

                ' Seeds index 0 from row 0's onset column at the minimum amplitude, matching point
                ' 1's x. It is skipped when there are no rows.
                If intXYDataCounter = 0 And intDataPointCounter(intDataPointCount) <> 0 Then

                    'add the x & y value  (one coordinate pair) to begining of 
                    dblXData(0) = CDbl(frmAnalysis.sprLineByLine(intPlotDataOnset - 1, 0).Value)
                    dblYData(0) = intPlotLineMin

                End If


                'Loop updates the x,y coordinates for plotting
                For intLineByLine = 0 To intDataPointCounter(intDataPointCount) - 1
                    ' The pre-increment leaves index 0 to the seed. With n rows, indices 1 to 2n
                    ' are written, which fits ReDim's upper bound of 2n.
                    intXYDataCounter += 1
                    ' sprLineByLine is indexed column first, then row, the reverse of Cells(row,
                    ' column) in ScopePlot. Copying lines between the routines without swapping
                    ' would read the wrong cells.
                    dblXData(intXYDataCounter) = CDbl(frmAnalysis.sprLineByLine(intPlotDataOnset - 1, intLineByLine).Value)
                    dblYData(intXYDataCounter) = intPlotLineMax
                    intXYDataCounter += 1
                    dblXData(intXYDataCounter) = CDbl(frmAnalysis.sprLineByLine(intPlotDataOffset - 1, intLineByLine).Value)
                    dblYData(intXYDataCounter) = intPlotLineMin

                Next

                ''now write all coordinates to the hidden chart for the selected ponts (one of the 4 radio bucket options in one of the scroller #s)
                Select Case intFibreNumber

                    ' Same fibre-to-plot mapping as ScopePlot: fibre N goes to ScatterPlotN.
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

            Next
        Catch ex As Exception
            ' This Catch takes every exception type raised in the loop, not only memory failures,
            ' and reports the last event, sample and runtime counts. End then stops the whole
            ' application at once, so the cleanup below never runs.
            MessageBox.Show("The captured data you are attempting to display is too large for the memory available." + vbCrLf + vbCrLf + "Line changes: " + CStr(lngLastEventsDetected) + vbCrLf + "Samples: " + CStr(lngLastSamplesTaken) + vbCrLf + "Seconds: " + CStr(lngLastCaptureRuntime), "Available Memory Full", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End
        End Try

        Me.Cursor = Cursors.Default
        frmRawData.Cursor = Cursors.Default
        frmAnalysis.Cursor = Cursors.Default
        frmAnalysis.sprLineByLine.Cursor = Cursors.Default

        frmNotes.Cursor = Cursors.Default
        frmNotes.txtNotes.Cursor = Cursors.Default
        nobPanX.Cursor = Cursors.Default
        nobPanX.Enabled = True

        frmMain.Enable_Main_Interface()
        frmMain.lblStatusBarText.Text = "Ready"
        frmMain.lblStatusBarText.Invalidate()
        'Reset the progress bar
        frmMain.prgProgressBar.Value = 0
        frmMain.prgProgressBar.Invalidate()
        ' Reached only after the guarded loop completes, since the Catch ends the application.
        System.Windows.Forms.Application.DoEvents()

    End Sub

End Class
