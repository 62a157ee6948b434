' Stand-in for the third-party NationalInstruments control library (namespace NationalInstruments.UI):
' the scales, plots, cursors and enums that the program's designers build. Only the members the
' program uses; values it reads back are stored, the rest is accepted.
Imports System.ComponentModel

Namespace NationalInstruments.UI

    Public Enum LedStyle
        Round3D
        Round
        Square3D
        Square
    End Enum

    ' 0 is the mode a user can click (the designers write CType(0, BooleanInteractionMode)).
    Public Enum BooleanInteractionMode
        SwitchWhenPressed = 0
        Indicator = 1
        ControlledByMechanicalProperty = 2
    End Enum

    Public Enum SwitchStyle
        PushButton3D
    End Enum

    Public Enum RadialNumericPointerInteractionModes
        DragPointer
    End Enum

    ' None = 0, ZoomXY = 1 and PanXY = 6, as frmScope casts the numbers for the same keys.
    Public Enum GraphDefaultInteractionMode
        None = 0
        ZoomXY = 1
        ZoomX = 2
        ZoomY = 3
        PanX = 4
        PanY = 5
        PanXY = 6
    End Enum

    Public Enum AxisMode
        Fixed
        AutoScaleExact
        AutoScaleLoose
        AutoScaleVisibleExact
        AutoScaleVisibleLoose
        StripChart
    End Enum

    Public Enum ScaleInteractionMode
        None
    End Enum

    Public Enum CursorSnapMode
        Floating
        NearestPoint
        ToPlot
    End Enum

    Public Enum LineStep
        None
        XYStep
        YXStep
    End Enum

    Public Enum FormatStringMode
        Generic
        Numeric
    End Enum

    Public Enum ImageType
        Png
        Bmp
        Jpeg
    End Enum

    Public Class ActionEventArgs
        Inherits EventArgs
    End Class

    Public Class AfterChangeNumericValueEventArgs
        Inherits EventArgs
    End Class

    Public Class XYPlotDataChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class Range
        Private ReadOnly dblMinimum As Double
        Private ReadOnly dblMaximum As Double

        Public Sub New(ByVal minimum As Double, ByVal maximum As Double)
            dblMinimum = Math.Min(minimum, maximum)
            dblMaximum = Math.Max(minimum, maximum)
        End Sub

        Public ReadOnly Property Minimum As Double
            Get
                Return dblMinimum
            End Get
        End Property

        Public ReadOnly Property Maximum As Double
            Get
                Return dblMaximum
            End Get
        End Property

        Public ReadOnly Property Interval As Double
            Get
                Return dblMaximum - dblMinimum
            End Get
        End Property
    End Class

    Public Class FormatString
        Public ReadOnly Mode As FormatStringMode
        Public ReadOnly Format As String

        Public Sub New(ByVal mode As FormatStringMode, ByVal format As String)
            Me.Mode = mode
            Me.Format = format
        End Sub
    End Class

    ''' <summary>A list filled by the designers' AddRange, indexed by position; tells its owner of each item added.</summary>
    Public Class ItemCollection(Of T)
        Inherits System.Collections.ObjectModel.Collection(Of T)

        Friend Added As Action(Of T)

        Public Sub AddRange(ByVal items() As T)
            For Each item As T In items
                Add(item)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
            MyBase.InsertItem(index, item)
            If Added IsNot Nothing Then Added(item)
        End Sub
    End Class

    Public Class ScaleDivisions
        Public Property TickVisible As Boolean = True
    End Class

    Public Class ScaleLabeledDivisions
        Inherits ScaleDivisions
        Public Property LabelVisible As Boolean = True
        Public Property LabelFormat As FormatString
    End Class

    Public Class ScaleCustomDivision
        Public Property Text As String = ""
        Public Property Value As Double
        Public Property LabelForeColor As Color = Color.Black
        Public Property TickColor As Color = Color.Black
    End Class

    Public Class AxisCustomDivision
        Inherits ScaleCustomDivision
    End Class

    Public MustInherit Class Axis
        Friend Owner As WindowsForms.XYGraph
        Private objRange As New Range(0, 10)
        Public Property Mode As AxisMode = AxisMode.Fixed
        Public Property InteractionMode As ScaleInteractionMode
        Public ReadOnly Property MajorDivisions As New ScaleLabeledDivisions

        Public Property Range As Range
            Get
                Return objRange
            End Get
            Set(ByVal value As Range)
                objRange = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property
    End Class

    Public Class XAxis
        Inherits Axis
    End Class

    Public Class YAxis
        Inherits Axis
        Public ReadOnly Property CustomDivisions As New ItemCollection(Of AxisCustomDivision)
    End Class

    Public MustInherit Class XYPlot
        Friend Owner As WindowsForms.XYGraph
        Friend XData() As Double = {}
        Friend YData() As Double = {}
        Friend GeneratedColor As Color = Color.Red
        Public Property XAxis As XAxis
        Public Property YAxis As YAxis
        Public Property LineStep As LineStep
        Private sngLineWidth As Single = 1

        Public Property LineWidth As Single
            Get
                Return sngLineWidth
            End Get
            Set(ByVal value As Single)
                sngLineWidth = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        ''' <summary>The colour the owning graph's colour generator gave this plot.</summary>
        Public ReadOnly Property LineColor As Color
            Get
                Return GeneratedColor
            End Get
        End Property

        Protected Sub SetData(ByVal x() As Double, ByVal y() As Double)
            XData = x
            YData = y
            If Owner IsNot Nothing Then Owner.OnPlotDataChanged(Me)
        End Sub

        ''' <summary>The plot's value at x, holding each point's value until the next (step trace).</summary>
        Friend Function ValueAt(ByVal x As Double) As Double
            Dim dblValue As Double = Double.NaN
            For i As Integer = 0 To Math.Min(XData.Length, YData.Length) - 1
                If XData(i) > x Then Exit For
                dblValue = YData(i)
            Next
            If Double.IsNaN(dblValue) AndAlso YData.Length > 0 Then dblValue = YData(0)
            Return dblValue
        End Function
    End Class

    Public Class ScatterPlot
        Inherits XYPlot

        Public Sub PlotXY(ByVal xData() As Double, ByVal yData() As Double)
            SetData(CType(xData.Clone, Double()), CType(yData.Clone, Double()))
        End Sub
    End Class

    Public Class WaveformPlot
        Inherits XYPlot
        Public Property HistoryCapacity As Integer

        Public Sub PlotY(ByVal yData() As Double, ByVal start As Integer, ByVal length As Integer, ByVal xStart As Double, ByVal xIncrement As Double)
            Dim x(length - 1) As Double, y(length - 1) As Double
            For i As Integer = 0 To length - 1
                x(i) = xStart + i * xIncrement
                y(i) = yData(start + i)
            Next
            SetData(x, y)
        End Sub
    End Class

    Public Class XYCursor
        Inherits Component
        Implements ISupportInitialize
        Friend Owner As WindowsForms.XYGraph
        Private dblXPosition As Double
        Private blnVisible As Boolean = True
        Public Property YPosition As Double
        Public Property Plot As XYPlot
        Public Property SnapMode As CursorSnapMode
        Public Property Color As Color = Color.Red
        Private sngLineWidth As Single = 1

        Public Property LineWidth As Single
            Get
                Return sngLineWidth
            End Get
            Set(ByVal value As Single)
                sngLineWidth = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        Public Property PointSize As Size
        Public Property LabelVisible As Boolean

        ''' <summary>Where the cursor stands; it snaps to its plot, so YPosition becomes that plot's value there.</summary>
        Public Property XPosition As Double
            Get
                Return dblXPosition
            End Get
            Set(ByVal value As Double)
                dblXPosition = value
                ' This stub takes YPosition from the plot whenever the cursor has a plot with
                ' data, whatever its SnapMode, whereas the library leaves a Floating cursor's
                ' YPosition where it was set.
                If Plot IsNot Nothing AndAlso Plot.XData.Length > 0 Then YPosition = Plot.ValueAt(value)
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return blnVisible
            End Get
            Set(ByVal value As Boolean)
                blnVisible = value
                If Owner IsNot Nothing Then Owner.Invalidate()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
