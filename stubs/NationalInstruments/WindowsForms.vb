' Stand-in for the third-party NationalInstruments control library (namespace
' NationalInstruments.UI.WindowsForms): the LED, switch, knob and graph controls. Only the members the
' program uses. LEDs toggle on click when their mode allows; graphs draw their plots as plain lines
' with their cursors, zoom, pan and drag cursors with the mouse, and write real images of themselves.
Imports System.ComponentModel
Imports System.Drawing.Imaging
Imports NationalInstruments.UI

Namespace NationalInstruments.UI.WindowsForms

    Public Class ControlBase
        Inherits Control
        Implements ISupportInitialize

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class [Boolean]
        Inherits ControlBase
        Private blnValue As Boolean
        Public Property OnColor As Color = Color.Lime
        Public Property OffColor As Color = Color.DarkGreen
        Public Property InteractionMode As BooleanInteractionMode = BooleanInteractionMode.SwitchWhenPressed

        Public Event StateChanged(ByVal sender As Object, ByVal e As ActionEventArgs)

        Public Property Value As Boolean
            Get
                Return blnValue
            End Get
            Set(ByVal value As Boolean)
                If value = blnValue Then Return
                blnValue = value
                Invalidate()
                RaiseEvent StateChanged(Me, New ActionEventArgs)
            End Set
        End Property

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            If Enabled AndAlso InteractionMode <> BooleanInteractionMode.Indicator Then Value = Not Value
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim intSide As Integer = Math.Max(1, Math.Min(Width, Height) - 2)
            Using objBrush As New SolidBrush(If(blnValue, OnColor, OffColor))
                e.Graphics.FillEllipse(objBrush, (Width - intSide) \ 2, (Height - intSide) \ 2, intSide, intSide)
            End Using
            e.Graphics.DrawEllipse(Pens.Gray, (Width - intSide) \ 2, (Height - intSide) \ 2, intSide, intSide)
        End Sub
    End Class

    ''' <summary>An LED shows state unless its designer makes it a switch.</summary>
    Public Class Led
        Inherits [Boolean]
        Public Property LedStyle As LedStyle

        Public Sub New()
            InteractionMode = BooleanInteractionMode.Indicator
        End Sub
    End Class

    Public Class Switch
        Inherits [Boolean]
        Public Property SwitchStyle As SwitchStyle
    End Class

    Public Class Knob
        Inherits ControlBase
        Private dblValue As Double
        Private intDragStartY As Integer = -1
        Private dblDragStartValue As Double
        Public Property Range As New Range(0, 10)
        Public Property ScaleVisible As Boolean = True
        Public Property CoercionInterval As Double
        Public Property InteractionMode As RadialNumericPointerInteractionModes
        Public Property Caption As String = ""
        Public Property CaptionVisible As Boolean

        Public Event AfterChangeValue(ByVal sender As Object, ByVal e As AfterChangeNumericValueEventArgs)

        Public Property Value As Double
            Get
                Return dblValue
            End Get
            Set(ByVal value As Double)
                value = Math.Max(Range.Minimum, Math.Min(Range.Maximum, value))
                If value = dblValue Then Return
                dblValue = value
                Invalidate()
                RaiseEvent AfterChangeValue(Me, New AfterChangeNumericValueEventArgs)
            End Set
        End Property

        ' Dragging up turns the knob towards its maximum: the control's height spans the whole range.
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            intDragStartY = e.Y
            dblDragStartValue = dblValue
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            If intDragStartY >= 0 AndAlso Enabled Then
                Value = dblDragStartValue + (intDragStartY - e.Y) * Range.Interval / Math.Max(1, Height)
            End If
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            intDragStartY = -1
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim intSide As Integer = Math.Max(1, Math.Min(Width, Height) - 2)
            Dim objCentre As New PointF(Width / 2.0F, Height / 2.0F)
            e.Graphics.FillEllipse(Brushes.Silver, objCentre.X - intSide / 2.0F, objCentre.Y - intSide / 2.0F, intSide, intSide)
            Dim dblAngle As Double = Math.PI * (1.25 - 1.5 * (dblValue - Range.Minimum) / Math.Max(Range.Interval, Double.Epsilon))
            e.Graphics.DrawLine(Pens.Black, objCentre, New PointF(CSng(objCentre.X + Math.Cos(dblAngle) * intSide / 2), CSng(objCentre.Y - Math.Sin(dblAngle) * intSide / 2)))
        End Sub
    End Class

    ''' <summary>What the scatter and waveform graphs share: plots, axes, cursors, zoom, pan and images.</summary>
    Public MustInherit Class XYGraph
        Inherits ControlBase
        ' Mid-tone colours, so that every trace shows on the black and on the white plot area the program offers.
        Private Shared ReadOnly colGeneratedColors() As Color = {Color.Red, Color.LimeGreen, Color.Goldenrod, Color.DarkTurquoise, Color.Magenta, Color.Orange, Color.DodgerBlue, Color.SlateGray, Color.HotPink, Color.YellowGreen, Color.DarkOrange, Color.MediumSeaGreen, Color.Violet, Color.Coral, Color.SkyBlue, Color.DarkKhaki, Color.Orchid, Color.SeaGreen, Color.Salmon, Color.LightSteelBlue}
        Private Const intMargin As Integer = 70
        Private ReadOnly objUndo As New Stack(Of Range())
        Private objDefaultRanges() As Range
        Private objDragStart As Point = Point.Empty
        Private objDragNow As Point = Point.Empty
        Private blnDragging As Boolean
        Private objDraggedCursor As XYCursor
        Public ReadOnly Property Cursors As New ItemCollection(Of XYCursor)
        Public ReadOnly Property XAxes As New ItemCollection(Of XAxis)
        Public ReadOnly Property YAxes As New ItemCollection(Of YAxis)
        Public Property UseColorGenerator As Boolean
        Public Property ZoomAnimation As Boolean
        Public Property InteractionModeDefault As GraphDefaultInteractionMode
        Private colPlotArea As Color = Color.Black

        Public Property PlotAreaColor As Color
            Get
                Return colPlotArea
            End Get
            Set(ByVal value As Color)
                colPlotArea = value
                Invalidate()
            End Set
        End Property

        Public Event PlotDataChanged(ByVal sender As Object, ByVal e As XYPlotDataChangedEventArgs)

        Public Sub New()
            Cursors.Added = Sub(c) c.Owner = Me
            XAxes.Added = Sub(a) a.Owner = Me
            YAxes.Added = Sub(a) a.Owner = Me
        End Sub

        Protected MustOverride ReadOnly Property AllPlots As IEnumerable(Of XYPlot)

        Protected Sub PlotAdded(ByVal objPlot As XYPlot, ByVal intIndex As Integer)
            objPlot.Owner = Me
            objPlot.GeneratedColor = colGeneratedColors(intIndex Mod colGeneratedColors.Length)
        End Sub

        Private ReadOnly Property AxisX As XAxis
            Get
                Return If(XAxes.Count > 0, XAxes(0), Nothing)
            End Get
        End Property

        Private ReadOnly Property AxisY As YAxis
            Get
                Return If(YAxes.Count > 0, YAxes(0), Nothing)
            End Get
        End Property

        Friend Sub OnPlotDataChanged(ByVal objPlot As XYPlot)
            If objUndo.Count = 0 Then AutoScale()
            Invalidate()
            RaiseEvent PlotDataChanged(Me, New XYPlotDataChangedEventArgs)
        End Sub

        ' An X axis that is not Fixed follows the plotted data until the user zooms or pans.
        Private Sub AutoScale()
            ' This stub fits the X axis alone and to the exact data extent for any mode but Fixed,
            ' while the Y axis keeps its range whatever its Mode; in the library the auto-scale
            ' modes also fit Y axes, and the Loose modes round the range out to whole divisions.
            If AxisX Is Nothing OrElse AxisX.Mode = AxisMode.Fixed Then Return
            Dim dblMin As Double = Double.MaxValue, dblMax As Double = Double.MinValue
            For Each objPlot As XYPlot In AllPlots
                For Each dblX As Double In objPlot.XData
                    dblMin = Math.Min(dblMin, dblX)
                    dblMax = Math.Max(dblMax, dblX)
                Next
            Next
            If dblMin > dblMax Then Return
            If dblMax = dblMin Then dblMax = dblMin + 1
            AxisX.Range = New Range(dblMin, dblMax)
        End Sub

        Public Sub ClearData()
            For Each objPlot As XYPlot In AllPlots
                objPlot.XData = New Double() {}
                objPlot.YData = New Double() {}
            Next
            Invalidate()
        End Sub

        Private Function CurrentRanges() As Range()
            Return New Range() {AxisX.Range, AxisY.Range}
        End Function

        Private Sub SetRanges(ByVal objNew() As Range)
            If objUndo.Count = 0 Then objDefaultRanges = CurrentRanges()
            objUndo.Push(CurrentRanges())
            AxisX.Range = objNew(0)
            AxisY.Range = objNew(1)
        End Sub

        Public Sub UndoZoomPan()
            If objUndo.Count = 0 Then Return
            Dim objOld() As Range = objUndo.Pop()
            AxisX.Range = objOld(0)
            AxisY.Range = objOld(1)
        End Sub

        Public Sub ResetZoomPan()
            If objUndo.Count = 0 Then Return
            objUndo.Clear()
            AxisX.Range = objDefaultRanges(0)
            AxisY.Range = objDefaultRanges(1)
            AutoScale()
        End Sub

        ''' <summary>Shifts the X range by xFactor of its width and the Y range by yFactor of its height.</summary>
        Public Sub PanXY(ByVal xFactor As Double, ByVal yFactor As Double)
            If AxisX Is Nothing OrElse (xFactor = 0 AndAlso yFactor = 0) Then Return
            Dim objX As Range = AxisX.Range, objY As Range = AxisY.Range
            SetRanges(New Range() {New Range(objX.Minimum + xFactor * objX.Interval, objX.Maximum + xFactor * objX.Interval), New Range(objY.Minimum + yFactor * objY.Interval, objY.Maximum + yFactor * objY.Interval)})
        End Sub

        Public Sub ToFile(ByVal fileName As String, ByVal imageType As ImageType)
            Using objImage As Bitmap = RenderImage()
                objImage.Save(fileName, If(imageType = ImageType.Png, ImageFormat.Png, If(imageType = ImageType.Jpeg, ImageFormat.Jpeg, ImageFormat.Bmp)))
            End Using
        End Sub

        ''' <summary>The image stays undisposed: the clipboard hands it out only when another program pastes it.</summary>
        Public Sub ToClipboard()
            Clipboard.SetImage(RenderImage())
        End Sub

        Private Function RenderImage() As Bitmap
            Dim objImage As New Bitmap(Math.Max(1, Width), Math.Max(1, Height))
            Using g As Graphics = Graphics.FromImage(objImage)
                Draw(g)
            End Using
            Return objImage
        End Function

        Private ReadOnly Property PlotArea As Rectangle
            Get
                Return New Rectangle(intMargin, 5, Math.Max(1, Width - intMargin - 10), Math.Max(1, Height - 25))
            End Get
        End Property

        Private Function ToScreen(ByVal x As Double, ByVal y As Double) As PointF
            Dim r As Rectangle = PlotArea
            Dim objX As Range = AxisX.Range, objY As Range = AxisY.Range
            Return New PointF(CSng(r.Left + (x - objX.Minimum) / Math.Max(objX.Interval, Double.Epsilon) * r.Width), CSng(r.Bottom - (y - objY.Minimum) / Math.Max(objY.Interval, Double.Epsilon) * r.Height))
        End Function

        Private Function ToData(ByVal p As Point) As PointF
            Dim r As Rectangle = PlotArea
            Dim objX As Range = AxisX.Range, objY As Range = AxisY.Range
            Return New PointF(CSng(objX.Minimum + (p.X - r.Left) / r.Width * objX.Interval), CSng(objY.Minimum + (r.Bottom - p.Y) / r.Height * objY.Interval))
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Draw(e.Graphics)
        End Sub

        Private Sub Draw(ByVal g As Graphics)
            g.Clear(BackColor)
            Dim r As Rectangle = PlotArea
            Using objBack As New SolidBrush(PlotAreaColor)
                g.FillRectangle(objBack, r)
            End Using
            If AxisX Is Nothing OrElse AxisY Is Nothing Then Return
            Dim objClip As Region = g.Clip
            g.SetClip(r)
            For Each objPlot As XYPlot In AllPlots
                Dim intCount As Integer = Math.Min(objPlot.XData.Length, objPlot.YData.Length)
                If intCount < 2 Then Continue For
                Dim objPoints As New List(Of PointF)
                For i As Integer = 0 To intCount - 1
                    If i > 0 AndAlso objPlot.LineStep = LineStep.XYStep Then objPoints.Add(ToScreen(objPlot.XData(i), objPlot.YData(i - 1)))
                    objPoints.Add(ToScreen(objPlot.XData(i), objPlot.YData(i)))
                Next
                Using objPen As New Pen(objPlot.LineColor, Math.Max(1, objPlot.LineWidth))
                    g.DrawLines(objPen, objPoints.ToArray)
                End Using
            Next
            For Each objCursor As XYCursor In Cursors
                If Not objCursor.Visible Then Continue For
                Dim p As PointF = ToScreen(objCursor.XPosition, objCursor.YPosition)
                Using objPen As New Pen(objCursor.Color, Math.Max(1, objCursor.LineWidth))
                    g.DrawLine(objPen, p.X, r.Top, p.X, r.Bottom)
                    g.DrawLine(objPen, r.Left, p.Y, r.Right, p.Y)
                End Using
            Next
            If blnDragging AndAlso objDraggedCursor Is Nothing AndAlso IsZoomMode() Then
                g.DrawRectangle(Pens.Gray, Math.Min(objDragStart.X, objDragNow.X), Math.Min(objDragStart.Y, objDragNow.Y), Math.Abs(objDragNow.X - objDragStart.X), Math.Abs(objDragNow.Y - objDragStart.Y))
            End If
            g.Clip = objClip
            For Each objDivision As AxisCustomDivision In AxisY.CustomDivisions
                Dim p As PointF = ToScreen(AxisX.Range.Minimum, objDivision.Value)
                If p.Y < r.Top OrElse p.Y > r.Bottom Then Continue For
                Using objBrush As New SolidBrush(objDivision.LabelForeColor)
                    g.DrawString(objDivision.Text, Font, objBrush, 2, p.Y - Font.Height / 2.0F)
                End Using
            Next
            Using objBrush As New SolidBrush(ForeColor)
                g.DrawString(Format(AxisX.Range.Minimum, "0.###"), Font, objBrush, r.Left, r.Bottom + 2)
                Dim strMax As String = Format(AxisX.Range.Maximum, "0.###")
                g.DrawString(strMax, Font, objBrush, r.Right - g.MeasureString(strMax, Font).Width, r.Bottom + 2)
            End Using
        End Sub

        Private Function IsZoomMode() As Boolean
            Select Case InteractionModeDefault
                Case GraphDefaultInteractionMode.ZoomX, GraphDefaultInteractionMode.ZoomY, GraphDefaultInteractionMode.ZoomXY
                    Return True
            End Select
            Return False
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Focus()
            If e.Button = MouseButtons.Left AndAlso AxisX IsNot Nothing AndAlso AxisY IsNot Nothing Then
                blnDragging = True
                objDragStart = e.Location
                objDragNow = e.Location
                objDraggedCursor = Nothing
                If InteractionModeDefault = GraphDefaultInteractionMode.None Then
                    Dim sngBest As Single = 8
                    For Each objCursor As XYCursor In Cursors
                        If objCursor.Visible AndAlso Math.Abs(ToScreen(objCursor.XPosition, 0).X - e.X) <= sngBest Then
                            sngBest = Math.Abs(ToScreen(objCursor.XPosition, 0).X - e.X)
                            objDraggedCursor = objCursor
                        End If
                    Next
                End If
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            If blnDragging Then
                If objDraggedCursor IsNot Nothing Then
                    MoveCursor(objDraggedCursor, ToData(e.Location))
                ElseIf InteractionModeDefault = GraphDefaultInteractionMode.PanXY OrElse InteractionModeDefault = GraphDefaultInteractionMode.PanX OrElse InteractionModeDefault = GraphDefaultInteractionMode.PanY Then
                    Dim objFrom As PointF = ToData(objDragNow), objTo As PointF = ToData(e.Location)
                    Dim dblX As Double = If(InteractionModeDefault = GraphDefaultInteractionMode.PanY, 0, (objFrom.X - objTo.X) / AxisX.Range.Interval)
                    Dim dblY As Double = If(InteractionModeDefault = GraphDefaultInteractionMode.PanX, 0, (objFrom.Y - objTo.Y) / AxisY.Range.Interval)
                    PanXY(dblX, dblY)
                End If
                objDragNow = e.Location
                Invalidate()
            End If
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            If blnDragging AndAlso objDraggedCursor Is Nothing AndAlso IsZoomMode() AndAlso Math.Abs(e.X - objDragStart.X) > 3 Then
                Dim objA As PointF = ToData(objDragStart), objB As PointF = ToData(e.Location)
                Dim objX As Range = If(InteractionModeDefault = GraphDefaultInteractionMode.ZoomY, AxisX.Range, New Range(objA.X, objB.X))
                Dim objY As Range = If(InteractionModeDefault = GraphDefaultInteractionMode.ZoomX, AxisY.Range, New Range(objA.Y, objB.Y))
                SetRanges(New Range() {objX, objY})
            End If
            blnDragging = False
            objDraggedCursor = Nothing
            Invalidate()
            MyBase.OnMouseUp(e)
        End Sub

        ' A dragged cursor snaps to the plot nearest the mouse (NearestPoint: to that plot's nearest point),
        ' so that its YPosition is the value of a line of the graph.
        Private Sub MoveCursor(ByVal objCursor As XYCursor, ByVal objAt As PointF)
            Dim objNearest As XYPlot = Nothing, dblBest As Double = Double.MaxValue
            For Each objPlot As XYPlot In AllPlots
                If objPlot.XData.Length = 0 Then Continue For
                Dim dblDistance As Double = Math.Abs(objPlot.ValueAt(objAt.X) - objAt.Y)
                If dblDistance < dblBest Then
                    dblBest = dblDistance
                    objNearest = objPlot
                End If
            Next
            If objNearest Is Nothing Then
                objCursor.XPosition = objAt.X
                objCursor.YPosition = objAt.Y
                Return
            End If
            Dim dblX As Double = objAt.X
            If objCursor.SnapMode = CursorSnapMode.NearestPoint Then
                dblX = objNearest.XData(0)
                For Each dblPointX As Double In objNearest.XData
                    If Math.Abs(dblPointX - objAt.X) < Math.Abs(dblX - objAt.X) Then dblX = dblPointX
                Next
            End If
            objCursor.Plot = objNearest
            objCursor.XPosition = dblX
        End Sub
    End Class

    Public Class ScatterGraph
        Inherits XYGraph
        Public ReadOnly Property Plots As New ItemCollection(Of ScatterPlot)

        Public Sub New()
            Plots.Added = Sub(p) PlotAdded(p, Plots.Count - 1)
        End Sub

        Protected Overrides ReadOnly Property AllPlots As IEnumerable(Of XYPlot)
            Get
                Return Plots
            End Get
        End Property
    End Class

    Public Class WaveformGraph
        Inherits XYGraph
        Public ReadOnly Property Plots As New ItemCollection(Of WaveformPlot)

        Public Sub New()
            Plots.Added = Sub(p) PlotAdded(p, Plots.Count - 1)
        End Sub

        Protected Overrides ReadOnly Property AllPlots As IEnumerable(Of XYPlot)
            Get
                Return Plots
            End Get
        End Property
    End Class

End Namespace
