' Menu and control handlers for the scatter-graph plot window, covering cursor modes, zoom and
' pan, clipboard and image export, and the X range reset. Graph_Cursor and Measure_Cursors each
' toggle their own mode and share the booGraphCursor and booCursorMeasure flags, so switching one
' mode on clears the other mode's flag and hides its cursors. Both read the plot colour menu items
' on frmMain to pick cursor colours. Both also show or hide labels on frmMain and, when the
' tooltip option is checked, fill lblMouseStatus with cursor positions.
Imports NationalInstruments.UI

Partial Public Class frmScopeNEW
    Inherits System.Windows.Forms.Form

#Region "Plotting"

    ''' <summary>
    ''' Toggles the single cursor (Cursors(0)); the first call shows it, and the next call hides it
    ''' and unchecks both mode menu items.
    ''' </summary>
    Public Sub Graph_Cursor()
        ' If neither colour item is checked the cursor colours are left as they were; if both are
        ' checked, black wins because it is set second.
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
        Dim Future As Integer

        ' Entering single-cursor mode turns measure mode off: cursors 1 and 2 are hidden and
        ' booCursorMeasure is cleared, so a later Measure_Cursors call starts by showing them
        ' again.
        If booGraphCursor = False Then
            MeasureToolStripMenuItem.Checked = False
            CursorToolStripMenuItem.Checked = True
            ScatterGraph.Cursors(1).Visible = False
            ScatterGraph.Cursors(2).Visible = False
            booCursorMeasure = False

            frmMain.lblCursorA.Visible = True
            frmMain.lblKey.Visible = True
            frmMain.lblCursorB.Visible = False
            frmMain.lblMeasure.Visible = False

            Future = XAxis2.Range.Maximum
            Dim Past As Integer = XAxis2.Range.Minimum
            Dim Middle As Integer

            ' The cursor starts at the centre of the visible X range; for a range of 1 to 5000
            ' this is 1 + 4999 / 2 = 2500.5, which becomes 2500 when stored in the Integer.
            Middle = CDbl(Past) + (Future - Past) / 2

            ScatterGraph.Cursors(0).XPosition = Middle
            ScatterGraph.Cursors(0).Visible = True
            booGraphCursor = True
            If ShowTooltipToolStripMenuItem.Checked = True Then
                ' The "#,0" format adds thousands separators and drops decimals, so a position of
                ' 2500 shows as "2,500".
                lblMouseStatus.Text = "HH:MM:SS.mS" & vbNewLine
                lblMouseStatus.Text = lblMouseStatus.Text & "A = " & Format(ScatterGraph.Cursors(0).XPosition, "#,0")
                lblMouseStatus.Left = Control.MousePosition.X + 10
                ' MousePosition is in screen coordinates, so the form's Top is subtracted to place
                ' the label near the pointer within the form.
                lblMouseStatus.Top = Control.MousePosition.Y - Me.Top - 115
                lblMouseStatus.Visible = True
            End If
            CheckCursorPosition()
        Else
            ScatterGraph.Cursors(0).Visible = False
            frmMain.lblCursorA.Visible = False
            frmMain.lblKey.Visible = False
            booGraphCursor = False
            lblMouseStatus.Visible = False
            MeasureToolStripMenuItem.Checked = False
            CursorToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub MeasureToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MeasureToolStripMenuItem.Click
        Call Measure_Cursors()
    End Sub

    ''' <summary>
    ''' Toggles the pair of measurement cursors (Cursors(1) as A, Cursors(2) as B); the first call
    ''' shows them, and the next call hides them together with all four frmMain labels.
    ''' </summary>
    Public Sub Measure_Cursors()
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
        Dim Future As Integer
        ' Entering measure mode hides cursor 0 and clears booGraphCursor, so the two modes are
        ' never both flagged on.
        If booCursorMeasure = False Then
            MeasureToolStripMenuItem.Checked = True
            CursorToolStripMenuItem.Checked = False
            ScatterGraph.Cursors(0).Visible = False
            booGraphCursor = False

            Future = XAxis2.Range.Maximum
            Dim Past As Integer = XAxis2.Range.Minimum
            Dim Start As Integer
            ' A is placed one third of the way across the visible range and B halfway; for 1 to
            ' 5000 that gives 1 + 4999 / 3 = 1667.33, stored as 1667, and 2500.
            Start = CDbl(Past) + (Future - Past) / 3
            ScatterGraph.Cursors(1).XPosition = Start

            Future = XAxis2.Range.Maximum
            Past = XAxis2.Range.Minimum
            Dim Stopper As Integer
            Stopper = CDbl(Past) + (Future - Past) / 2
            ScatterGraph.Cursors(2).XPosition = Stopper

            ScatterGraph.Cursors(1).Visible = True
            ScatterGraph.Cursors(2).Visible = True
            frmMain.lblCursorA.Visible = True
            frmMain.lblCursorB.Visible = True
            frmMain.lblMeasure.Visible = True
            frmMain.lblKey.Visible = True
            booCursorMeasure = True
            If ShowTooltipToolStripMenuItem.Checked = True Then
                lblMouseStatus.Text = "HH:MM:SS.mS" & vbNewLine
                ' M is B minus A, so it is negative when B lies left of A; with the starting
                ' positions above it is 2500 - 1667 = 833.
                lblMouseStatus.Text = lblMouseStatus.Text & "A = " & Format(ScatterGraph.Cursors(1).XPosition, "#,0") _
                    & vbNewLine & "B = " & Format(ScatterGraph.Cursors(2).XPosition, "#,0") & vbNewLine & "M = " & Format((ScatterGraph.Cursors(2).XPosition - ScatterGraph.Cursors(1).XPosition), "#,0")
                lblMouseStatus.Left = Control.MousePosition.X + 10
                lblMouseStatus.Top = Control.MousePosition.Y - Me.Top - 115
                lblMouseStatus.Visible = True
            End If
            CheckCursorPosition()

        Else
            ScatterGraph.Cursors(1).Visible = False
            ScatterGraph.Cursors(2).Visible = False
            frmMain.lblCursorA.Visible = False
            frmMain.lblCursorB.Visible = False
            frmMain.lblMeasure.Visible = False
            frmMain.lblKey.Visible = False
            booCursorMeasure = False
            lblMouseStatus.Visible = False
            MeasureToolStripMenuItem.Checked = False
            CursorToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub ZoomIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoomIn.Click
        ' This only changes the default mouse interaction to vertical zoom; the zoom happens on
        ' the user's next drag on the graph.
        ScatterGraph.InteractionModeDefault = NationalInstruments.UI.GraphDefaultInteractionMode.ZoomY
    End Sub

    Private Sub ZoomOutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoomOutToolStripMenuItem.Click
        ' Zoom out and un-pan both step back through the graph's zoom/pan history, so each undoes
        ' the last change of either kind.
        ScatterGraph.UndoZoomPan()
    End Sub

    Private Sub PanToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PanToolStripMenuItem.Click
        ScatterGraph.InteractionModeDefault = NationalInstruments.UI.GraphDefaultInteractionMode.PanXY
    End Sub

    Private Sub UnPanToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UnPanToolStripMenuItem.Click
        ScatterGraph.UndoZoomPan()
    End Sub

    Private Sub ZoomAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZoomAllToolStripMenuItem.Click
        ScatterGraph.ResetZoomPan()
    End Sub

    Private Sub LineArrangerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LineArrangerToolStripMenuItem.Click
        frmLineArranger.ShowDialog()
    End Sub

    Private Sub LabelJALROTECInputOutputLinesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LabelJALROTECInputOutputLinesToolStripMenuItem.Click
        frmLineLabels.ShowDialog()
    End Sub

    Private Sub ShowTooltipToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowTooltipToolStripMenuItem.Click
        If ShowTooltipToolStripMenuItem.Checked = True Then
            lblMouseStatus.Visible = True
        Else
            lblMouseStatus.Visible = False
        End If
    End Sub

    Private Sub nobPanX_AfterChangeValue(ByVal sender As Object, ByVal e As NationalInstruments.UI.AfterChangeNumericValueEventArgs) Handles nobPanX.AfterChangeValue
        ' The knob value is divided by 100 before panning, so a value of 50 pans by 0.5 along X
        ' with no Y movement.
        ScatterGraph.PanXY(CSng(nobPanX.Value / 100), 0)
    End Sub

    Private Sub nobPanX_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles nobPanX.MouseUp
        ' Returning the knob to 0 on release makes it spring back, so each drag pans relative to
        ' its centre.
        nobPanX.Value = 0
    End Sub

    Private Sub cmdResetPlot_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdResetPlot.Click
        ScopePlot()
    End Sub

    Private Sub CopyLogicAnalyserToClipboardToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CopyLogicAnalyserToClipboardToolStripMenuItem.Click
        ' The status label is invalidated and DoEvents runs so the message actually repaints
        ' before the clipboard copy blocks the UI thread, and again so "Ready" shows once it
        ' completes.
        frmMain.lblStatusBarText.Text = "Copying to clipboard..."
        frmMain.lblStatusBarText.Invalidate()
        Application.DoEvents()
        ScatterGraph.ToClipboard()
        frmMain.lblStatusBarText.Text = "Ready"
        frmMain.lblStatusBarText.Invalidate()
        Application.DoEvents()
    End Sub

    Private Sub ExportLogicAnalyserPlotToImageToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExportLogicAnalyserPlotToImageToolStripMenuItem.Click
        frmMain.ExportScopeToPNG()
    End Sub

    Public Sub Reset_X_Range()
        ' Sets a fixed X span of 1 to 5000, which the cursor methods then use to place their
        ' starting positions.
        XAxis2.Range = New Range(1, 5000)
    End Sub
#End Region

End Class
