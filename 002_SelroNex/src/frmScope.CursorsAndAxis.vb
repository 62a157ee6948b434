' Fills the statistics list with figures from the last capture and per-channel readings, and
' drives the waveform graph's pan knob, cursors and Y-axis labels. The graph has three cursors:
' index 0 is used alone, and indices 1 and 2 form a pair. Each routine that shows one set hides
' the other. Cursor positions are seeded from lngTotalRunTime, and the cursor and measure labels
' on frmMain are shown or hidden to match. Check states of menu items on frmMain choose which set
' of channel values the statistics show and which colour the cursors take.
Partial Public Class frmScope
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the list first, so calling this again replaces the rows rather than appending them.
    ''' Each row is a label item plus one subitem. Prefixing "" &amp; turns numbers and Booleans
    ''' into text, so flags appear as True or False. "#,0" adds thousands separators and drops
    ''' decimals, so 1234567 shows as "1,234,567". "0.00" keeps two decimals, so 12.5 shows as
    ''' "12.50%".
    ''' </summary>
    Public Sub ShowStats()
        lstRTLStatistics.Items.Clear()
        Dim scopeLVI As ListViewItem
        scopeLVI = lstRTLStatistics.Items.Add("Date")
        scopeLVI.SubItems.Add("" & strLastCaptureDate)
        scopeLVI = lstRTLStatistics.Items.Add("Time")
        scopeLVI.SubItems.Add("" & strLastCaptureTime)
        scopeLVI = lstRTLStatistics.Items.Add("Run time (S)")
        scopeLVI.SubItems.Add("" & Format(lngLastCaptureRuntime, "#,0"))
        scopeLVI = lstRTLStatistics.Items.Add("Changes")
        scopeLVI.SubItems.Add("" & Format(lngLastEventsDetected, "#,0"))
        scopeLVI = lstRTLStatistics.Items.Add("Samples")
        scopeLVI.SubItems.Add("" & Format(lngLastSamplesTaken, "#,0"))
        scopeLVI = lstRTLStatistics.Items.Add("Soak")
        scopeLVI.SubItems.Add("" & Format(dblLastSoakRate, "0.00") & "%")
        ' Whether the Save menu item on frmMain is enabled picks the source values. When it is
        ' enabled the intSTM/boo fields are used; otherwise the intRTLSTM/booRTL fields are used.
        ' Both branches add the same rows in the same order, so the list layout is identical
        ' either way.
        If frmMain.SaveToolStripMenuItem.Enabled = True Then
            scopeLVI = lstRTLStatistics.Items.Add("Mic 1")
            scopeLVI.SubItems.Add("" & intSTMAudioIn1)
            scopeLVI = lstRTLStatistics.Items.Add("Mic 2")
            scopeLVI.SubItems.Add("" & intSTMAudioIn2)
            scopeLVI = lstRTLStatistics.Items.Add("Mic 1 smoothing")
            scopeLVI.SubItems.Add("" & booAudio1CorrectionOn)
            scopeLVI = lstRTLStatistics.Items.Add("Mic 2 smoothing")
            scopeLVI.SubItems.Add("" & booAudio2CorrectionOn)

            ' In "mBBTKv2" mode the two output rows are relabelled "Audio out" and show N/A
            ' instead of a value. In every other mode they are labelled "Sounder" and show the
            ' stored readings.
            If strJALROTECMode = "mBBTKv2" Then
                scopeLVI = lstRTLStatistics.Items.Add("Audio out 1")
                scopeLVI.SubItems.Add("N/A")
                scopeLVI = lstRTLStatistics.Items.Add("Audio out 2")
                scopeLVI.SubItems.Add("N/A")
            Else
                scopeLVI = lstRTLStatistics.Items.Add("Sounder 1")
                scopeLVI.SubItems.Add("" & intSTMAudioOut1)
                scopeLVI = lstRTLStatistics.Items.Add("Sounder 2")
                scopeLVI.SubItems.Add("" & intSTMAudioOut2)
            End If

            scopeLVI = lstRTLStatistics.Items.Add("Opto 1")
            scopeLVI.SubItems.Add("" & intSTMOpto1)
            scopeLVI = lstRTLStatistics.Items.Add("Opto 2")
            scopeLVI.SubItems.Add("" & intSTMOpto2)
            ' Opto 3 and 4 show N/A in "mBBTKv2" mode. The four "blocked" rows below are listed in
            ' every mode, including that one.
            If strJALROTECMode = "mBBTKv2" Then
                scopeLVI = lstRTLStatistics.Items.Add("Opto 3")
                scopeLVI.SubItems.Add("N/A")
                scopeLVI = lstRTLStatistics.Items.Add("Opto 4")
                scopeLVI.SubItems.Add("N/A")
            Else
                scopeLVI = lstRTLStatistics.Items.Add("Opto 3")
                scopeLVI.SubItems.Add("" & intSTMOpto3)
                scopeLVI = lstRTLStatistics.Items.Add("Opto 4")
                scopeLVI.SubItems.Add("" & intSTMOpto4)
            End If

            scopeLVI = lstRTLStatistics.Items.Add("Opto 1 blocked")
            scopeLVI.SubItems.Add("" & booOpto1CorrectionOn)
            scopeLVI = lstRTLStatistics.Items.Add("Opto 2 blocked")
            scopeLVI.SubItems.Add("" & booOpto2CorrectionOn)
            scopeLVI = lstRTLStatistics.Items.Add("Opto 3 blocked")
            scopeLVI.SubItems.Add("" & booOpto3CorrectionOn)
            scopeLVI = lstRTLStatistics.Items.Add("Opto 4 blocked")
            scopeLVI.SubItems.Add("" & booOpto4CorrectionOn)
        Else
            scopeLVI = lstRTLStatistics.Items.Add("Mic 1")
            scopeLVI.SubItems.Add("" & intRTLSTMAudioIn1)
            scopeLVI = lstRTLStatistics.Items.Add("Mic 2")
            scopeLVI.SubItems.Add("" & intRTLSTMAudioIn2)
            scopeLVI = lstRTLStatistics.Items.Add("Mic 1 smoothing")
            scopeLVI.SubItems.Add("" & booRTLAudio1CorrectionOn)
            scopeLVI = lstRTLStatistics.Items.Add("Mic 2 smoothing")
            scopeLVI.SubItems.Add("" & booRTLAudio2CorrectionOn)

            If strJALROTECMode = "mBBTKv2" Then
                scopeLVI = lstRTLStatistics.Items.Add("Audio out 1")
                scopeLVI.SubItems.Add("N/A")
                scopeLVI = lstRTLStatistics.Items.Add("Audio out 2")
                scopeLVI.SubItems.Add("N/A")
            Else
                scopeLVI = lstRTLStatistics.Items.Add("Sounder 1")
                scopeLVI.SubItems.Add("" & intRTLSTMAudioOut1)
                scopeLVI = lstRTLStatistics.Items.Add("Sounder 2")
                scopeLVI.SubItems.Add("" & intRTLSTMAudioOut2)
            End If

            scopeLVI = lstRTLStatistics.Items.Add("Opto 1")
            scopeLVI.SubItems.Add("" & intRTLSTMOpto1)
            scopeLVI = lstRTLStatistics.Items.Add("Opto 2")
            scopeLVI.SubItems.Add("" & intRTLSTMOpto2)
            If strJALROTECMode = "mBBTKv2" Then
                scopeLVI = lstRTLStatistics.Items.Add("Opto 3")
                scopeLVI.SubItems.Add("N/A")
                scopeLVI = lstRTLStatistics.Items.Add("Opto 4")
                scopeLVI.SubItems.Add("N/A")
            Else
                scopeLVI = lstRTLStatistics.Items.Add("Opto 3")
                scopeLVI.SubItems.Add("" & intRTLSTMOpto3)
                scopeLVI = lstRTLStatistics.Items.Add("Opto 4")
                scopeLVI.SubItems.Add("" & intRTLSTMOpto4)
            End If

            scopeLVI = lstRTLStatistics.Items.Add("Opto 1 blocked")
            scopeLVI.SubItems.Add("" & booRTLOpto1CorrectionOn)
            scopeLVI = lstRTLStatistics.Items.Add("Opto 2 blocked")
            scopeLVI.SubItems.Add("" & booRTLOpto2CorrectionOn)
            scopeLVI = lstRTLStatistics.Items.Add("Opto 3 blocked")
            scopeLVI.SubItems.Add("" & booRTLOpto3CorrectionOn)
            scopeLVI = lstRTLStatistics.Items.Add("Opto 4 blocked")
            scopeLVI.SubItems.Add("" & booRTLOpto4CorrectionOn)
        End If

        ' Requests a repaint so the rebuilt rows are drawn.
        lstRTLStatistics.Invalidate()
    End Sub

    Private Sub nobPanX_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles nobPanX.AfterChangeValue
        ' Pans only along X, by the knob value divided by 100, so a knob value of 25 pans by 0.25.
        ' The Y pan of 0 leaves the vertical view unchanged.
        Me.sampleWaveformGraph.PanXY(nobPanX.Value / 100, 0)
    End Sub
    Private Sub nobPanX_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles nobPanX.MouseUp
        ' Snaps the knob back to 0 on release, so it acts as a spring-return control. If this
        ' reset raises AfterChangeValue, the handler above pans by 0/100 = 0 and nothing moves.
        nobPanX.Value = 0
    End Sub

    Private Sub cmdResetPlot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdResetPlot.Click
        ' Rebuilds the plot through ScopePlot, which replaces any pan applied by the knob.
        Call ScopePlot()
    End Sub
    Private Sub nobCursorXY_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles nobCursorXY.AfterChangeValue
        ' Adds the knob's current value to cursor 0's position on every change, so movement
        ' accumulates rather than following the knob directly. For example, a knob going 0 → 2 → 4
        ' moves the cursor 2 and then 4, 6 units in all. The MouseUp handler below zeroes the knob
        ' so the next turn starts from rest.
        sampleWaveformGraph.Cursors(0).XPosition = sampleWaveformGraph.Cursors(0).XPosition + nobCursorXY.Value
    End Sub
    Private Sub nobCursorXY_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles nobCursorXY.MouseUp
        nobCursorXY.Value = 0
    End Sub
    ''' <summary>
    ''' Switches to the single cursor. It unchecks Measure, hides the pair and centres cursor 0 at
    ''' half of lngTotalRunTime, so 10000 places it at 5000. Unlike Graph_Cursor, it does not
    ''' recolour the cursors, change the labels on frmMain or call CheckCursorPosition.
    ''' </summary>
    Private Sub cmdXYCursor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdXYCursor.Click
        MeasureToolStripMenuItem.Checked = False
        sampleWaveformGraph.Cursors(1).Visible = False
        sampleWaveformGraph.Cursors(2).Visible = False
        sampleWaveformGraph.Cursors(0).XPosition = lngTotalRunTime / 2
        sampleWaveformGraph.Cursors(0).Visible = True
    End Sub

    ''' <summary>
    ''' Places twenty custom divisions on each Y axis at 1 + 3 × index (1, 4, 7 … 58). Each division
    ''' is labelled from strScopeLabelDefaults at the same index. Both axes must already hold at
    ''' least 20 custom divisions, and the label array at least 20 entries (0–19), or the indexing
    ''' fails. Both axes get identical positions and text, so their labels line up.
    ''' CheckLineLabelColour runs after each axis is filled.
    ''' </summary>
    Public Sub Format_Y_Axis()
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

        Call CheckLineLabelColour()
        YAxis2.CustomDivisions(0).Value = 1
        YAxis2.CustomDivisions(0).Text = strScopeLabelDefaults(0)
        YAxis2.CustomDivisions(1).Value = 4
        YAxis2.CustomDivisions(1).Text = strScopeLabelDefaults(1)
        YAxis2.CustomDivisions(2).Value = 7
        YAxis2.CustomDivisions(2).Text = strScopeLabelDefaults(2)
        YAxis2.CustomDivisions(3).Value = 10
        YAxis2.CustomDivisions(3).Text = strScopeLabelDefaults(3)
        YAxis2.CustomDivisions(4).Value = 13
        YAxis2.CustomDivisions(4).Text = strScopeLabelDefaults(4)
        YAxis2.CustomDivisions(5).Value = 16
        YAxis2.CustomDivisions(5).Text = strScopeLabelDefaults(5)
        YAxis2.CustomDivisions(6).Value = 19
        YAxis2.CustomDivisions(6).Text = strScopeLabelDefaults(6)
        YAxis2.CustomDivisions(7).Value = 22
        YAxis2.CustomDivisions(7).Text = strScopeLabelDefaults(7)
        YAxis2.CustomDivisions(8).Value = 25
        YAxis2.CustomDivisions(8).Text = strScopeLabelDefaults(8)
        YAxis2.CustomDivisions(9).Value = 28
        YAxis2.CustomDivisions(9).Text = strScopeLabelDefaults(9)
        YAxis2.CustomDivisions(10).Value = 31
        YAxis2.CustomDivisions(10).Text = strScopeLabelDefaults(10)
        YAxis2.CustomDivisions(11).Value = 34
        YAxis2.CustomDivisions(11).Text = strScopeLabelDefaults(11)
        YAxis2.CustomDivisions(12).Value = 37
        YAxis2.CustomDivisions(12).Text = strScopeLabelDefaults(12)
        YAxis2.CustomDivisions(13).Value = 40
        YAxis2.CustomDivisions(13).Text = strScopeLabelDefaults(13)
        YAxis2.CustomDivisions(14).Value = 43
        YAxis2.CustomDivisions(14).Text = strScopeLabelDefaults(14)
        YAxis2.CustomDivisions(15).Value = 46
        YAxis2.CustomDivisions(15).Text = strScopeLabelDefaults(15)
        YAxis2.CustomDivisions(16).Value = 49
        YAxis2.CustomDivisions(16).Text = strScopeLabelDefaults(16)
        YAxis2.CustomDivisions(17).Value = 52
        YAxis2.CustomDivisions(17).Text = strScopeLabelDefaults(17)
        YAxis2.CustomDivisions(18).Value = 55
        YAxis2.CustomDivisions(18).Text = strScopeLabelDefaults(18)
        YAxis2.CustomDivisions(19).Value = 58
        YAxis2.CustomDivisions(19).Text = strScopeLabelDefaults(19)

        Call CheckLineLabelColour()
    End Sub

    ''' <summary>
    ''' Sets the cursor colour to contrast with the plot background: white cursors on a black plot,
    ''' black cursors on a white plot. If neither background item is checked, the colours are left
    ''' as they were.
    ''' </summary>
    Public Sub Measure_Cursors()
        If frmMain.PlotBlackDefaultToolStripMenuItem.Checked = True Then
            XYCursor.Color = Color.White
            StartCursor.Color = Color.White
            StopCursor.Color = Color.White
        End If

        ' Runs after the black-plot test, so if both background items are checked, the black
        ' colour set here wins.
        If frmMain.PlotWhiteToolStripMenuItem.Checked = True Then
            XYCursor.Color = Color.Black
            StartCursor.Color = Color.Black
            StopCursor.Color = Color.Black
        End If

        ' With Measure on, the single cursor is hidden and its menu item unchecked, so only one
        ' cursor mode is visible. The pair is placed at half the run time and 100 units after it.
        ' A run time of 8000 gives 4000 and 4100. The / operator yields a Double, so 8001 gives
        ' 4000.5 and 4100.5.
        If MeasureToolStripMenuItem.Checked = True Then
            CursorToolStripMenuItem.Checked = False
            sampleWaveformGraph.Cursors(0).Visible = False
            sampleWaveformGraph.Cursors(1).XPosition = lngTotalRunTime / 2
            sampleWaveformGraph.Cursors(2).XPosition = (lngTotalRunTime / 2) + 100

            sampleWaveformGraph.Cursors(1).Visible = True
            sampleWaveformGraph.Cursors(2).Visible = True
            frmMain.lblCursorA.Visible = True
            frmMain.lblCursorB.Visible = True
            frmMain.lblMeasure.Visible = True
            ' Runs only after the cursors are positioned and shown, so it sees their new
            ' positions.
            Call CheckCursorPosition()
        Else
            sampleWaveformGraph.Cursors(1).Visible = False
            sampleWaveformGraph.Cursors(2).Visible = False
            frmMain.lblCursorA.Visible = False
            frmMain.lblCursorB.Visible = False
            frmMain.lblMeasure.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Applies the same background-based colouring as Measure_Cursors, with the same rule that the
    ''' white-plot test runs last.
    ''' </summary>
    Public Sub Graph_Cursor()
        If frmMain.PlotBlackDefaultToolStripMenuItem.Checked = True Then
            XYCursor.Color = Color.White
            StartCursor.Color = Color.White
            StopCursor.Color = Color.White
        End If

        If frmMain.PlotWhiteToolStripMenuItem.Checked = True Then
            XYCursor.Color = Color.Black
            StartCursor.Color = Color.Black
            StopCursor.Color = Color.Black
        End If

        ' With the single cursor on, Measure is unchecked and the pair hidden. Only lblCursorA
        ' stays visible, since a single cursor has no second point or measured span. Cursor 0 is
        ' centred at half the run time before CheckCursorPosition reads it.
        If CursorToolStripMenuItem.Checked = True Then
            MeasureToolStripMenuItem.Checked = False
            sampleWaveformGraph.Cursors(1).Visible = False
            sampleWaveformGraph.Cursors(2).Visible = False
            frmMain.lblCursorA.Visible = True
            frmMain.lblCursorB.Visible = False
            frmMain.lblMeasure.Visible = False
            sampleWaveformGraph.Cursors(0).XPosition = lngTotalRunTime / 2
            sampleWaveformGraph.Cursors(0).Visible = True
            Call CheckCursorPosition()
        Else
            sampleWaveformGraph.Cursors(0).Visible = False
            frmMain.lblCursorA.Visible = False
        End If

    End Sub

End Class
