' Stand-in for the third-party FarPoint chart control (namespace FarPoint.Win.Chart). Only the members
' the program uses: the model the designer builds is kept, and the control draws the XY line series of
' its model, with the title label and axis titles, on screen and into RenderImage's bitmap.

Namespace FarPoint.Win.Chart

    Public Enum MarkerShape
        Circle
        Square
    End Enum

    Public Enum TextDirection
        Normal
        Rotate90
        Rotate270
    End Enum

    Public Structure PaddingF
        Public Left, Top, Right, Bottom As Single

        Public Sub New(ByVal left As Single, ByVal top As Single, ByVal right As Single, ByVal bottom As Single)
            Me.Left = left
            Me.Top = top
            Me.Right = right
            Me.Bottom = bottom
        End Sub
    End Structure

    Public Class SolidLine
        Public ReadOnly Color As Color
        Public ReadOnly Width As Integer

        Public Sub New(ByVal color As Color, ByVal width As Integer)
            Me.Color = color
            Me.Width = width
        End Sub
    End Class

    Public Class BuiltinMarker
        Public ReadOnly Shape As MarkerShape
        Public ReadOnly Size As Integer

        Public Sub New(ByVal shape As MarkerShape, ByVal size As Integer)
            Me.Shape = shape
            Me.Size = size
        End Sub
    End Class

    Public Class Wall
        Public Property Visible As Boolean
    End Class

    Public Class Light
        Public Property AmbientColor As Color
        Public Property DiffuseColor As Color
        Public Property SpecularColor As Color
    End Class

    Public Class DirectionalLight
        Inherits Light
        Public Property DirectionX As Single
        Public Property DirectionY As Single
        Public Property DirectionZ As Single
    End Class

    Public Class OrthogonalProjection
    End Class

    Public Class IndexAxis
    End Class

    Public Class ValueAxis
        Public Property Title As String = ""
        Public Property TitleOffset As Single
        Public Property TitleOffsetInternal As Single
        Public Property TitleTextDirection As TextDirection
        Public Property AutoMinimum As Boolean = True
        Public Property Minimum As Double
    End Class

    Public Class Series
        Public Property SeriesName As String = ""
    End Class

    Public Class LineSeries
        Inherits Series
    End Class

    Public Class XYLineSeries
        Inherits Series
        Public ReadOnly Property XValues As New List(Of Double)
        Public ReadOnly Property YValues As New List(Of Double)
        Public Property LineBorder As SolidLine = New SolidLine(Color.Black, 1)
        Public Property PointMarker As BuiltinMarker
    End Class

    Public Class PlotArea
        Public ReadOnly Property Lights As New List(Of Light)
        Public ReadOnly Property Series As New List(Of Series)
        Public Property Elevation As Single
        Public Property Rotation As Single
        Public Property GlobalAmbientLight As Color
        Public Property Projection As OrthogonalProjection
    End Class

    Public Class YPlotArea
        Inherits PlotArea
        Public ReadOnly Property YAxes As New List(Of ValueAxis)
        Public Property XAxis As IndexAxis
        Public Property ZAxis As IndexAxis
        Public Property BackWall As Wall
        Public Property BottomWall As Wall
        Public Property SideWall As Wall
    End Class

    ''' <summary>A plot area of XY series; it comes with one X and one Y axis.</summary>
    Public Class XYPlotArea
        Inherits PlotArea
        Public ReadOnly Property XAxes As New List(Of ValueAxis) From {New ValueAxis}
        Public ReadOnly Property YAxes As New List(Of ValueAxis) From {New ValueAxis}
    End Class

    Public Class LabelArea
        Public Property Text As String = ""
        Public Property AlignmentX As Single
        Public Property AlignmentY As Single
        Public Property Location As PointF
        Public Property Padding As PaddingF
    End Class

    Public Class LegendArea
        Public Property AlignmentX As Single
        Public Property AlignmentY As Single
        Public Property Location As PointF
        Public Property ManualLayout As Boolean
        Public Property Padding As PaddingF
    End Class

    Public Class ChartModel
        Public ReadOnly Property LabelAreas As New List(Of LabelArea)
        Public ReadOnly Property LegendAreas As New List(Of LegendArea)
        Public ReadOnly Property PlotAreas As New List(Of PlotArea)
    End Class

    Public Class FpChart
        Inherits Control
        Private objModel As New ChartModel

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            BackColor = Color.White
        End Sub

        Public Property Model As ChartModel
            Get
                Return objModel
            End Get
            Set(ByVal value As ChartModel)
                objModel = value
                Invalidate()
            End Set
        End Property

        Public Function RenderImage() As Image
            Dim objImage As New Bitmap(Math.Max(1, Width), Math.Max(1, Height))
            Using g As Graphics = Graphics.FromImage(objImage)
                Draw(g)
            End Using
            Return objImage
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Draw(e.Graphics)
        End Sub

        ''' <summary>
        ''' Draws only the XY line series of XYPlotArea entries. Legend areas, lights, walls,
        ''' elevation, rotation, projection and other plot area types are ignored, whereas the
        ''' FarPoint chart renders them.
        ''' </summary>
        Private Sub Draw(ByVal g As Graphics)
            g.Clear(BackColor)
            For Each objLabel As LabelArea In objModel.LabelAreas
                Dim objSize As SizeF = g.MeasureString(objLabel.Text, Font)
                g.DrawString(objLabel.Text, Font, Brushes.Black, objLabel.Location.X * Width - objLabel.AlignmentX * objSize.Width, objLabel.Location.Y * Height)
            Next
            Dim r As New Rectangle(70, 30, Math.Max(1, Width - 90), Math.Max(1, Height - 80))
            For Each objArea As PlotArea In objModel.PlotAreas
                Dim objXY As XYPlotArea = TryCast(objArea, XYPlotArea)
                If objXY Is Nothing Then Continue For
                g.DrawRectangle(Pens.Black, r)
                g.DrawString(objXY.XAxes(0).Title, Font, Brushes.Black, r.Left + r.Width \ 2, r.Bottom + 20)
                g.DrawString(objXY.YAxes(0).Title, Font, Brushes.Black, 2, r.Top + r.Height \ 2)
                For Each objSeries As Series In objXY.Series
                    Dim objLine As XYLineSeries = TryCast(objSeries, XYLineSeries)
                    If objLine Is Nothing OrElse objLine.XValues.Count = 0 Then Continue For
                    Dim dblMinX As Double = If(objXY.XAxes(0).AutoMinimum, objLine.XValues.Min, objXY.XAxes(0).Minimum)
                    Dim dblMaxX As Double = Math.Max(objLine.XValues.Max, dblMinX + 1)
                    ' The Y range always starts at 0 or below and ignores the Y axis's AutoMinimum
                    ' and Minimum. Only the top Y value and the left X value get a label, where
                    ' FarPoint's axes carry full tick labels.
                    Dim dblMinY As Double = Math.Min(0, objLine.YValues.Min), dblMaxY As Double = Math.Max(objLine.YValues.Max, dblMinY + 1)
                    g.DrawString(Format(dblMaxY, "0.###"), Font, Brushes.Black, 2, r.Top)
                    g.DrawString(Format(dblMinX, "0.###"), Font, Brushes.Black, r.Left, r.Bottom + 2)
                    Dim objPoints(objLine.XValues.Count - 1) As PointF
                    For i As Integer = 0 To objPoints.Length - 1
                        objPoints(i) = New PointF(CSng(r.Left + (objLine.XValues(i) - dblMinX) / (dblMaxX - dblMinX) * r.Width), CSng(r.Bottom - (objLine.YValues(i) - dblMinY) / (dblMaxY - dblMinY) * r.Height))
                    Next
                    Using objPen As New Pen(objLine.LineBorder.Color, objLine.LineBorder.Width)
                        If objPoints.Length > 1 Then g.DrawLines(objPen, objPoints)
                        If objLine.PointMarker IsNot Nothing Then
                            For Each p As PointF In objPoints
                                ' Every marker is drawn as a circle outline in the line's pen,
                                ' whatever its Shape, unlike FarPoint, which draws the chosen
                                ' marker shape.
                                g.DrawEllipse(objPen, p.X - objLine.PointMarker.Size, p.Y - objLine.PointMarker.Size, objLine.PointMarker.Size * 2, objLine.PointMarker.Size * 2)
                            Next
                        End If
                    End Using
                Next
            Next
        End Sub
    End Class

End Namespace
