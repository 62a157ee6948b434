' Sets up and updates the scope display of frmScopeNEW. It places twenty fixed, labelled ticks on
' the Y axis, maps single key presses on ScatterGraph to zoom, pan, cursor and highlight actions,
' and fills the lstRTLStatistics list with capture figures. All input arrives through shared
' fields that are set elsewhere, such as strScopeLabelDefaults, the lngLast counters and the
' intSTM and intRTLSTM channel values, so these must be current before Format_Y_axis or ShowStats
' is called. ShowStats chooses between two sets of channel fields according to whether frmMain's
' Save menu item is enabled. It chooses between two row layouts according to strJALROTECMode.
Partial Public Class frmScopeNEW
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replaces the Y axis tick positions and texts with a fixed layout of twenty divisions,
    ''' indexes 0 to 19. Each division takes its text from the matching index of
    ''' strScopeLabelDefaults, so that array and the CustomDivisions collection both need at least
    ''' twenty entries before this runs.
    ''' </summary>
    Public Sub Format_Y_axis()

        '//// Label Y-axis
        yAxis.CustomDivisions(0).Value = 1
        yAxis.CustomDivisions(0).Text = strScopeLabelDefaults(0)
        yAxis.CustomDivisions(1).Value = 4
        yAxis.CustomDivisions(1).Text = strScopeLabelDefaults(1)
        yAxis.CustomDivisions(2).Value = 7
        yAxis.CustomDivisions(2).Text = strScopeLabelDefaults(2)
        yAxis.CustomDivisions(3).Value = 10
        yAxis.CustomDivisions(3).Text = strScopeLabelDefaults(3)
        yAxis.CustomDivisions(4).Value = 13
        yAxis.CustomDivisions(4).Text = strScopeLabelDefaults(4)
        yAxis.CustomDivisions(5).Value = 16
        yAxis.CustomDivisions(5).Text = strScopeLabelDefaults(5)
        yAxis.CustomDivisions(6).Value = 19
        yAxis.CustomDivisions(6).Text = strScopeLabelDefaults(6)
        yAxis.CustomDivisions(7).Value = 22
        yAxis.CustomDivisions(7).Text = strScopeLabelDefaults(7)
        yAxis.CustomDivisions(8).Value = 25
        yAxis.CustomDivisions(8).Text = strScopeLabelDefaults(8)
        yAxis.CustomDivisions(9).Value = 28
        yAxis.CustomDivisions(9).Text = strScopeLabelDefaults(9)
        yAxis.CustomDivisions(10).Value = 31
        yAxis.CustomDivisions(10).Text = strScopeLabelDefaults(10)
        yAxis.CustomDivisions(11).Value = 34
        yAxis.CustomDivisions(11).Text = strScopeLabelDefaults(11)
        yAxis.CustomDivisions(12).Value = 37
        yAxis.CustomDivisions(12).Text = strScopeLabelDefaults(12)
        yAxis.CustomDivisions(13).Value = 40
        yAxis.CustomDivisions(13).Text = strScopeLabelDefaults(13)
        yAxis.CustomDivisions(14).Value = 43
        yAxis.CustomDivisions(14).Text = strScopeLabelDefaults(14)
        yAxis.CustomDivisions(15).Value = 46
        yAxis.CustomDivisions(15).Text = strScopeLabelDefaults(15)
        yAxis.CustomDivisions(16).Value = 49
        yAxis.CustomDivisions(16).Text = strScopeLabelDefaults(16)
        yAxis.CustomDivisions(17).Value = 52
        yAxis.CustomDivisions(17).Text = strScopeLabelDefaults(17)
        yAxis.CustomDivisions(18).Value = 55
        yAxis.CustomDivisions(18).Text = strScopeLabelDefaults(18)
        yAxis.CustomDivisions(19).Value = 58
        yAxis.CustomDivisions(19).Text = strScopeLabelDefaults(19)

        ' Runs only after all twenty division values and texts have been written.
        CheckLineLabelColour()

    End Sub
    ''' <summary>
    ''' Opens frmLineArranger as a modal dialog, so the scope form waits until it is closed. The "a"
    ''' key in ScatterGraph_KeyPress does the same.
    ''' </summary>
    Private Sub ScatterGraph_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ScatterGraph.DoubleClick

        frmLineArranger.ShowDialog()

    End Sub


    Private Sub ScatterGraph_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ScatterGraph.KeyPress


        ' Matching is on the exact character, so upper-case letters such as "M" or "H" match no
        ' case and are ignored, as is any key not listed.
        Select Case e.KeyChar
            Case "="c
                ' Changes only the default interaction mode, so zooming takes place on the user's
                ' next drag over the graph rather than at this key press.
                ScatterGraph.InteractionModeDefault = NationalInstruments.UI.GraphDefaultInteractionMode.ZoomXY
            Case "-"c
                ' Steps back one zoom or pan, while "0" below clears all zooming and panning at
                ' once.
                ScatterGraph.UndoZoomPan()
            Case "p"c
                ScatterGraph.InteractionModeDefault = NationalInstruments.UI.GraphDefaultInteractionMode.PanXY
            Case "0"c
                ScatterGraph.ResetZoomPan()
            Case "m"c
                Call Measure_Cursors() ' Activates Cursors (Measure Mode)
            Case "c"c
                Call Graph_Cursor() ' Activates & Locks Cursors (Comment Mode)
            Case "h"c
                ' The two cursor checks are independent. When both cursors are visible,
                ' HighlightData runs first and then the cursor A and B highlighting also runs.
                If ScatterGraph.Cursors(0).Visible = True Then
                    Call HighlightData()
                End If
                If ScatterGraph.Cursors(1).Visible = True Then
                    ' Sets the cell recorded in intHighlightedLastRow and intHighlightedLastCol
                    ' back to white and clears the sheet selection before the two cursor
                    ' highlights are applied. Those indexes must point to a valid cell on sheet 0
                    ' of fpLineByLine.
                    frmAnalysis.fpLineByLine.Sheets(0).Cells(intHighlightedLastRow, intHighlightedLastCol).BackColor = Color.White
                    frmAnalysis.fpLineByLine.Sheets(0).ClearSelection()
                    Call HighlightDataCursorA()
                    Call HighlightDataCursorB()
                End If
            Case "a"c
                frmLineArranger.ShowDialog()
        End Select

    End Sub

    ''' <summary>
    ''' Rebuilds lstRTLStatistics from scratch as label and value pairs, each value held in the
    ''' item's first sub-item. Every path adds the same twenty rows in the same positions: six
    ''' capture figures, four microphone rows, two output rows, four opto rows and four opto blocked
    ''' rows. Only the value sources and a few labels change between paths.
    ''' </summary>
    Public Sub ShowStats()

        ' Each Add returns the new ListViewItem, and item is reused so that the following
        ' SubItems.Add puts the value beside that label.
        Dim item As ListViewItem
        lstRTLStatistics.Items.Clear()
        item = lstRTLStatistics.Items.Add("Date")
        ' Concatenating with "" turns each value into a string. Booleans appear as "True" or
        ' "False".
        item.SubItems.Add("" & strLastCaptureDate)
        item = lstRTLStatistics.Items.Add("Time")
        item.SubItems.Add("" & strLastCaptureTime)
        item = lstRTLStatistics.Items.Add("Run time (S)")
        ' "#,0" groups thousands and drops decimals, so a runtime of 1234567 is shown as
        ' "1,234,567".
        item.SubItems.Add("" & Format(lngLastCaptureRuntime, "#,0"))
        item = lstRTLStatistics.Items.Add("Changes")
        item.SubItems.Add("" & Format(lngLastEventsDetected, "#,0"))
        item = lstRTLStatistics.Items.Add("Samples")
        item.SubItems.Add("" & Format(lngLastSamplesTaken, "#,0"))
        item = lstRTLStatistics.Items.Add("Soak")
        ' "0.00" rounds to two places without scaling, and the percent sign is appended
        ' afterwards. A rate of 12.5 therefore shows as "12.50%", so dblLastSoakRate must already
        ' be on a 0 to 100 scale.
        item.SubItems.Add("" & Format(dblLastSoakRate, "0.00") & "%")

        If frmMain.SaveToolStripMenuItem.Enabled = True Then 'File is open, display STM data

            item = lstRTLStatistics.Items.Add("Mic 1")
            item.SubItems.Add("" & intSTMAudioIn1)
            item = lstRTLStatistics.Items.Add("Mic 2")
            item.SubItems.Add("" & intSTMAudioIn2)
            item = lstRTLStatistics.Items.Add("Mic 1 smoothing")
            item.SubItems.Add("" & booAudio1CorrectionOn)
            item = lstRTLStatistics.Items.Add("Mic 2 smoothing")
            item.SubItems.Add("" & booAudio2CorrectionOn)
            ' In "mBBTKv2" mode, the two output rows are labelled "Audio out" and always show
            ' "N/A". In any other mode, they are labelled "Sounder" and show the stored output
            ' values.
            If strJALROTECMode = "mBBTKv2" Then
                item = lstRTLStatistics.Items.Add("Audio out 1")
                item.SubItems.Add("N/A")
                item = lstRTLStatistics.Items.Add("Audio out 2")
                item.SubItems.Add("N/A")
            Else
                item = lstRTLStatistics.Items.Add("Sounder 1")
                item.SubItems.Add("" & intSTMAudioOut1)
                item = lstRTLStatistics.Items.Add("Sounder 2")
                item.SubItems.Add("" & intSTMAudioOut2)
            End If
            item = lstRTLStatistics.Items.Add("Opto 1")
            item.SubItems.Add("" & intSTMOpto1)
            item = lstRTLStatistics.Items.Add("Opto 2")
            item.SubItems.Add("" & intSTMOpto2)
            ' The same mode check decides whether Opto 3 and Opto 4 show their stored values or
            ' "N/A". Opto 1 and Opto 2 always show values.
            If strJALROTECMode = "mBBTKv2" Then
                item = lstRTLStatistics.Items.Add("Opto 3")
                item.SubItems.Add("N/A")
                item = lstRTLStatistics.Items.Add("Opto 4")
                item.SubItems.Add("N/A")
            Else
                item = lstRTLStatistics.Items.Add("Opto 3")
                item.SubItems.Add("" & intSTMOpto3)
                item = lstRTLStatistics.Items.Add("Opto 4")
                item.SubItems.Add("" & intSTMOpto4)
            End If
            ' The four blocked rows are added whatever the mode, including for Opto 3 and 4 when
            ' their values show "N/A".
            item = lstRTLStatistics.Items.Add("Opto 1 blocked")
            item.SubItems.Add("" & booOpto1CorrectionOn)
            item = lstRTLStatistics.Items.Add("Opto 2 blocked")
            item.SubItems.Add("" & booOpto2CorrectionOn)
            item = lstRTLStatistics.Items.Add("Opto 3 blocked")
            item.SubItems.Add("" & booOpto3CorrectionOn)
            item = lstRTLStatistics.Items.Add("Opto 4 blocked")
            item.SubItems.Add("" & booOpto4CorrectionOn)
        Else 'File is closed, display RTL data
            ' This branch reads the intRTLSTM and booRTL fields in place of the intSTM and boo
            ' fields, with the same labels and the same row order as the branch above.
            item = lstRTLStatistics.Items.Add("Mic 1")
            item.SubItems.Add("" & intRTLSTMAudioIn1)
            item = lstRTLStatistics.Items.Add("Mic 2")
            item.SubItems.Add("" & intRTLSTMAudioIn2)
            item = lstRTLStatistics.Items.Add("Mic 1 smoothing")
            item.SubItems.Add("" & booRTLAudio1CorrectionOn)
            item = lstRTLStatistics.Items.Add("Mic 2 smoothing")
            item.SubItems.Add("" & booRTLAudio2CorrectionOn)
            If strJALROTECMode = "mBBTKv2" Then
                item = lstRTLStatistics.Items.Add("Audio out 1")
                item.SubItems.Add("N/A")
                item = lstRTLStatistics.Items.Add("Audio out 2")
                item.SubItems.Add("N/A")
            Else
                item = lstRTLStatistics.Items.Add("Sounder 1")
                item.SubItems.Add("" & intRTLSTMAudioOut1)
                item = lstRTLStatistics.Items.Add("Sounder 2")
                item.SubItems.Add("" & intRTLSTMAudioOut2)
            End If
            item = lstRTLStatistics.Items.Add("Opto 1")
            item.SubItems.Add("" & intRTLSTMOpto1)
            item = lstRTLStatistics.Items.Add("Opto 2")
            item.SubItems.Add("" & intRTLSTMOpto2)
            If strJALROTECMode = "mBBTKv2" Then
                item = lstRTLStatistics.Items.Add("Opto 3")
                item.SubItems.Add("N/A")
                item = lstRTLStatistics.Items.Add("Opto 4")
                item.SubItems.Add("N/A")
            Else
                item = lstRTLStatistics.Items.Add("Opto 3")
                item.SubItems.Add("" & intRTLSTMOpto3)
                item = lstRTLStatistics.Items.Add("Opto 4")
                item.SubItems.Add("" & intRTLSTMOpto4)
            End If
            item = lstRTLStatistics.Items.Add("Opto 1 blocked")
            item.SubItems.Add("" & booRTLOpto1CorrectionOn)
            item = lstRTLStatistics.Items.Add("Opto 2 blocked")
            item.SubItems.Add("" & booRTLOpto2CorrectionOn)
            item = lstRTLStatistics.Items.Add("Opto 3 blocked")
            item.SubItems.Add("" & booRTLOpto3CorrectionOn)
            item = lstRTLStatistics.Items.Add("Opto 4 blocked")
            item.SubItems.Add("" & booRTLOpto4CorrectionOn)

        End If
        ' Asks the list view to repaint so that the rebuilt rows are drawn.
        lstRTLStatistics.Invalidate()
    End Sub

    ''' <summary>
    ''' Fills lstRTLStatistics with the same twenty rows, from the same fields, under the same Save
    ''' menu and strJALROTECMode conditions as ShowStats. Calling either method leaves the list in
    ''' the same state.
    ''' </summary>
    Public Sub ShowStats_ORIGINAL()

        Dim item As ListViewItem
        lstRTLStatistics.Items.Clear()
        item = lstRTLStatistics.Items.Add("Date")
        item.SubItems.Add("" & strLastCaptureDate)
        item = lstRTLStatistics.Items.Add("Time")
        item.SubItems.Add("" & strLastCaptureTime)
        item = lstRTLStatistics.Items.Add("Run time (S)")
        item.SubItems.Add("" & Format(lngLastCaptureRuntime, "#,0"))
        item = lstRTLStatistics.Items.Add("Changes")
        item.SubItems.Add("" & Format(lngLastEventsDetected, "#,0"))
        item = lstRTLStatistics.Items.Add("Samples")
        item.SubItems.Add("" & Format(lngLastSamplesTaken, "#,0"))
        item = lstRTLStatistics.Items.Add("Soak")
        item.SubItems.Add("" & Format(dblLastSoakRate, "0.00") & "%")

        ' The enabled state of frmMain's Save menu item decides which set of channel fields is
        ' shown.
        If frmMain.SaveToolStripMenuItem.Enabled = True Then 'File is open, display STM data

            item = lstRTLStatistics.Items.Add("Mic 1")
            item.SubItems.Add("" & intSTMAudioIn1)
            item = lstRTLStatistics.Items.Add("Mic 2")
            item.SubItems.Add("" & intSTMAudioIn2)
            item = lstRTLStatistics.Items.Add("Mic 1 smoothing")
            item.SubItems.Add("" & booAudio1CorrectionOn)
            item = lstRTLStatistics.Items.Add("Mic 2 smoothing")
            item.SubItems.Add("" & booAudio2CorrectionOn)
            If strJALROTECMode = "mBBTKv2" Then
                item = lstRTLStatistics.Items.Add("Audio out 1")
                item.SubItems.Add("N/A")
                item = lstRTLStatistics.Items.Add("Audio out 2")
                item.SubItems.Add("N/A")
            Else
                item = lstRTLStatistics.Items.Add("Sounder 1")
                item.SubItems.Add("" & intSTMAudioOut1)
                item = lstRTLStatistics.Items.Add("Sounder 2")
                item.SubItems.Add("" & intSTMAudioOut2)
            End If
            item = lstRTLStatistics.Items.Add("Opto 1")
            item.SubItems.Add("" & intSTMOpto1)
            item = lstRTLStatistics.Items.Add("Opto 2")
            item.SubItems.Add("" & intSTMOpto2)
            If strJALROTECMode = "mBBTKv2" Then
                item = lstRTLStatistics.Items.Add("Opto 3")
                item.SubItems.Add("N/A")
                item = lstRTLStatistics.Items.Add("Opto 4")
                item.SubItems.Add("N/A")
            Else
                item = lstRTLStatistics.Items.Add("Opto 3")
                item.SubItems.Add("" & intSTMOpto3)
                item = lstRTLStatistics.Items.Add("Opto 4")
                item.SubItems.Add("" & intSTMOpto4)
            End If
            item = lstRTLStatistics.Items.Add("Opto 1 blocked")
            item.SubItems.Add("" & booOpto1CorrectionOn)
            item = lstRTLStatistics.Items.Add("Opto 2 blocked")
            item.SubItems.Add("" & booOpto2CorrectionOn)
            item = lstRTLStatistics.Items.Add("Opto 3 blocked")
            item.SubItems.Add("" & booOpto3CorrectionOn)
            item = lstRTLStatistics.Items.Add("Opto 4 blocked")
            item.SubItems.Add("" & booOpto4CorrectionOn)
        Else 'File is closed, display RTL data
            item = lstRTLStatistics.Items.Add("Mic 1")
            item.SubItems.Add("" & intRTLSTMAudioIn1)
            item = lstRTLStatistics.Items.Add("Mic 2")
            item.SubItems.Add("" & intRTLSTMAudioIn2)
            item = lstRTLStatistics.Items.Add("Mic 1 smoothing")
            item.SubItems.Add("" & booRTLAudio1CorrectionOn)
            item = lstRTLStatistics.Items.Add("Mic 2 smoothing")
            item.SubItems.Add("" & booRTLAudio2CorrectionOn)
            If strJALROTECMode = "mBBTKv2" Then
                item = lstRTLStatistics.Items.Add("Audio out 1")
                item.SubItems.Add("N/A")
                item = lstRTLStatistics.Items.Add("Audio out 2")
                item.SubItems.Add("N/A")
            Else
                item = lstRTLStatistics.Items.Add("Sounder 1")
                item.SubItems.Add("" & intRTLSTMAudioOut1)
                item = lstRTLStatistics.Items.Add("Sounder 2")
                item.SubItems.Add("" & intRTLSTMAudioOut2)
            End If
            item = lstRTLStatistics.Items.Add("Opto 1")
            item.SubItems.Add("" & intRTLSTMOpto1)
            item = lstRTLStatistics.Items.Add("Opto 2")
            item.SubItems.Add("" & intRTLSTMOpto2)
            If strJALROTECMode = "mBBTKv2" Then
                item = lstRTLStatistics.Items.Add("Opto 3")
                item.SubItems.Add("N/A")
                item = lstRTLStatistics.Items.Add("Opto 4")
                item.SubItems.Add("N/A")
            Else
                item = lstRTLStatistics.Items.Add("Opto 3")
                item.SubItems.Add("" & intRTLSTMOpto3)
                item = lstRTLStatistics.Items.Add("Opto 4")
                item.SubItems.Add("" & intRTLSTMOpto4)
            End If
            item = lstRTLStatistics.Items.Add("Opto 1 blocked")
            item.SubItems.Add("" & booRTLOpto1CorrectionOn)
            item = lstRTLStatistics.Items.Add("Opto 2 blocked")
            item.SubItems.Add("" & booRTLOpto2CorrectionOn)
            item = lstRTLStatistics.Items.Add("Opto 3 blocked")
            item.SubItems.Add("" & booRTLOpto3CorrectionOn)
            item = lstRTLStatistics.Items.Add("Opto 4 blocked")
            item.SubItems.Add("" & booRTLOpto4CorrectionOn)

        End If
        ' Repaints the list once the rows are in place.
        lstRTLStatistics.Invalidate()
    End Sub
End Class
