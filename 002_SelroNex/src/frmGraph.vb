Imports FarPoint.Win.Chart
Imports FarPoint.Win.Spread
Imports System.Drawing.Image
Imports System.IO

Public Class frmGraph

    Private Sub frmChart_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' *******************************************************************************************
        ' Purpose:  This procedure dispose of the frmGraph window.
        '
        ' Inputs:   None
        '
        ' Returns:  None
        '
        ' *******************************************************************************************
        Me.Dispose()
    End Sub

    Private Sub frmChart_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' *******************************************************************************************
        ' Purpose:  This procedure loads the graph and is called from frmMain when the user clicks on
        ' spdData.
        '
        ' *******************************************************************************************
Dim tempModel As ChartModel
Dim iCtr As Integer
Dim myXYChart As XYLineSeries = New XYLineSeries
Dim myLineBorder As SolidLine
Dim myPointMarker As BuiltinMarker
Dim myXYPlotArea As XYPlotArea
Dim myLabelArea As LabelArea
Dim toolTip1 As System.Windows.Forms.ToolTip

        myXYChart.SeriesName = strGraphColumnHeader
        myXYPlotArea = New XYPlotArea()
        myXYPlotArea.XAxes(0).AutoMinimum = False
        ' The X axis is fixed to begin at the first sample rather than being auto-scaled.
        myXYPlotArea.XAxes(0).Minimum = intGraphDataSampleStart

    For iCtr = 1 To intGraphDataMax
        ' X values count up from intGraphDataSampleStart, one per sample, so with a start of 40
        ' the third sample is plotted at 42. dblYGraphData is read from index 1 through
        ' intGraphDataMax, and a max below 1 leaves the series empty.
        myXYChart.XValues.Add(intGraphDataSampleStart + (iCtr - 1))
        myXYChart.YValues.Add(dblYGraphData(iCtr))
    Next

        ' Customize the line of the new line series.
        myLineBorder = New SolidLine(Color.DarkBlue, 1)
        myXYChart.LineBorder = myLineBorder

        ' Customize the point markers of the new line series.
        myPointMarker = New BuiltinMarker(MarkerShape.Circle, 3)
        myXYChart.PointMarker = myPointMarker

        ' Add the XY line series to the XY plot area.
        myXYPlotArea.Series.Add(myXYChart)

        ' Set the axes X and Y axes titles and offsets.
        myXYPlotArea.XAxes(0).Title = "Line Change"
        myXYPlotArea.XAxes(0).TitleOffset = 20
        myXYPlotArea.YAxes(0).TitleOffset = 30
        myXYPlotArea.YAxes(0).TitleTextDirection = TextDirection.Rotate270
        myXYPlotArea.YAxes(0).Title = "Milliseconds (mS)"

        ' Add label area with the graph column header as text.
        myLabelArea = New LabelArea()
        myLabelArea.Text = strGraphColumnHeader
        myLabelArea.Location = New PointF(0.5, 0.02)
        myLabelArea.AlignmentX = 0.5
        myLabelArea.AlignmentY = 0
        tempModel = New ChartModel()

        ' Add the label area to the model
        tempModel.LabelAreas.Add(myLabelArea)

        ' Add the XY plot area to the model
        tempModel.PlotAreas.Add(myXYPlotArea)
        ' This replaces the whole model built in the designer, including its "Bar Chart" label and
        ' placeholder series.
        FpGraph.Model = tempModel

        ' The chart stays hidden in the designer until it has data, so the placeholder is never
        ' shown.
        FpGraph.Visible = True

        ' ToolTip code
        toolTip1 = New ToolTip()
        toolTip1.AutoPopDelay = 5000
        toolTip1.InitialDelay = 1000
        toolTip1.ReshowDelay = 500
        toolTip1.ShowAlways = True
        toolTip1.SetToolTip(Me.FpGraph, "Right click for toolbox")

    End Sub

    Private Sub SaveGraphToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveGraphToolStripMenuItem.Click
        ' *******************************************************************************************
        ' Purpose:  This procedure copies the graph image to the clipboard.
        '
        ' *******************************************************************************************
    Dim bmpBitMap As System.Drawing.Bitmap

        frmMain.lblStatusBarText.Text = "Copying to clipboard..."
        frmMain.lblStatusBarText.Invalidate()
        ' DoEvents lets the status bar repaint before the render and clipboard copy hold the UI
        ' thread.
        Application.DoEvents()

        ' Create bitmap of the graph image and copy to the clipboard
        bmpBitMap = FpGraph.RenderImage
        Clipboard.SetImage(bmpBitMap)

        frmMain.lblStatusBarText.Text = "Ready"
        frmMain.lblStatusBarText.Invalidate()
        Application.DoEvents()

    End Sub


    Private Sub ExportGraphToImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportGraphToImageToolStripMenuItem.Click
        ' *******************************************************************************************
        ' Purpose:  This procedure exports the displayed graph to a .png file, by default in the
        ' same directory as the results file.
        '
        ' *******************************************************************************************
    Dim bmpBitMap As System.Drawing.Bitmap

Dim myFileDialog As New SaveFileDialog
Dim myFileName As String

        ' With no results file loaded, the dialog opens in My Documents.
        If Len(strRTLFilename) < 1 Then
            myFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Else
            ' Removing the short name's length from the end of the full path leaves the folder. A
            ' 20-character path ending in an 8-character name keeps its first 12 characters. This
            ' relies on strShortRTLFilename being the tail of strRTLFilename.
            myFileDialog.InitialDirectory = Strings.Left(strRTLFilename, Len(strRTLFilename) - Len(strShortRTLFilename))
        End If

        myFileDialog.Filter = "Image Files (*.png)|*.png|All Files (*.*)|*.*"

        ' On Cancel nothing is rendered or written.
        If myFileDialog.ShowDialog(Me) = DialogResult.OK Then
            myFileName = myFileDialog.FileName

            ' Create the bitmap of the image
            bmpBitMap = FpGraph.RenderImage

            ' Save the bitmap in .png format
            Try
                bmpBitMap.Save(myFileName, System.Drawing.Imaging.ImageFormat.Png)
            Finally
                bmpBitMap.Dispose()
            End Try

        End If

    End Sub
End Class
