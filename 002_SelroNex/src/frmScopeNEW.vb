' Declares the designer-built side of a window centred on a National Instruments scatter graph
' with twenty plots, three XY cursors, two knobs, a statistics list view, two buttons and a
' fly-out context menu for zooming, panning, cursors, measuring, highlighting, labelling,
' tooltips, copying and image export. The constructor calls InitializeComponent, which creates and
' wires these controls, so it must run before anything touches them. Plain private fields hold the
' plot range, highlight tracking and cursor-difference state, which all the form's methods share.
' Dispose frees the designer's component container only on an explicit dispose, and it always
' finishes with the base form's cleanup.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmScopeNEW
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets code anywhere in the assembly reach this control. WithEvents lets methods attach
    ''' to its events with Handles clauses, and assigning a new instance to the field moves those
    ''' handlers to that instance.
    ''' </summary>
    Friend WithEvents ScatterGraph As NationalInstruments.UI.WindowsForms.ScatterGraph
    Friend WithEvents XYCursor As NationalInstruments.UI.XYCursor
    ''' <summary>
    ''' The twenty plots are separate fields rather than an array, so any code that treats them as a
    ''' group has to name each one.
    ''' </summary>
    Friend WithEvents ScatterPlot1 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents XAxis2 As NationalInstruments.UI.XAxis
    Friend WithEvents yAxis As NationalInstruments.UI.YAxis
    Friend WithEvents ScatterPlot2 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot3 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot4 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot5 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot6 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot7 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot8 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot9 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot10 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot11 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot12 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot13 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot14 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot15 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot16 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot17 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot18 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot19 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents ScatterPlot20 As NationalInstruments.UI.ScatterPlot
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblPan As System.Windows.Forms.Label
    Friend WithEvents lblMouseStatus As System.Windows.Forms.Label
    Friend WithEvents lstRTLStatistics As System.Windows.Forms.ListView
    Friend WithEvents colAttribute As System.Windows.Forms.ColumnHeader
    Friend WithEvents colValue As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblCursor As System.Windows.Forms.Label
    Friend WithEvents cmdResetPlot As System.Windows.Forms.Button
    Friend WithEvents cmdXYCursor As System.Windows.Forms.Button
    Friend WithEvents nobPanX As NationalInstruments.UI.WindowsForms.Knob
    Friend WithEvents nobCursorXY As NationalInstruments.UI.WindowsForms.Knob
    ''' <summary>
    ''' These two cursors are separate objects from the XYCursor field above, so each one raises its
    ''' own events and keeps its own position.
    ''' </summary>
    Friend WithEvents StartCursor As NationalInstruments.UI.XYCursor
    Friend WithEvents StopCursor As NationalInstruments.UI.XYCursor
    Friend WithEvents toolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ctnFlyOutMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents HighlightInDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CursorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MeasureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ZoomIn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ZoomOutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnPanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ZoomAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LineArrangerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelJALROTECInputOutputLinesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ShowTooltipToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyLogicAnalyserToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportLogicAnalyserPlotToImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator

#Region "===> RTL PLOT VARIABLES"

    ''' <summary>
    ''' A Dim at class level declares a private instance field. Each of these Int32 values starts at
    ''' 0 until some method assigns it.
    ''' </summary>
    Dim intPlotDataOnset As Int32
    Dim intPlotDataOffset As Int32
    Dim intPlotLineMin As Int32
    Dim intCursorXDefault As Int32
    Dim intPlotLineMax As Int32
    Dim intXYDataCounter As Int32


#End Region

#Region "===> HIGHLIGHT DATA VARIABLES"
    ''' <summary>
    ''' Starts as False, so no highlight is considered found until code sets it.
    ''' </summary>
    Dim booHighlightedDataFound As Boolean
    ''' <summary>
    ''' Typed as Object, so it accepts any value and member access on it is late-bound. It starts as
    ''' Nothing.
    ''' </summary>
    Dim colHighlightedLineColor As Object
    Dim intHighlightDataElapsed As Integer
    Dim intHighlightDataFromSpreadsheet As Integer
    ''' <summary>
    ''' Starts as Nothing rather than an empty string, so callers must allow for Nothing before
    ''' using string members on it.
    ''' </summary>
    Dim strHighlightDataFromSpreadsheet As String
    Dim intHighlightDataOnsetCol As Integer
    Dim intHighlightedDataLastValueInSpreadsheet As Integer
    Dim intHighlightedDataCurrentValueInSpreadsheet As Integer
    Dim intHighlightedMidpoint As Integer
    Dim intHighlightedLastRow As Integer
    Dim intHighlightedLastCol As Integer
    ''' <summary>
    ''' The A and B row and column pairs are kept apart from the general last row and column fields
    ''' above, so each can be updated on its own.
    ''' </summary>
    Dim intHighlightedLastRowCursorA As Integer
    Dim intHighlightedLastColCursorA As Integer
    Dim intHighlightedLastRowCursorB As Integer
    Dim intHighlightedLastColCursorB As Integer
#End Region



#Region "=== UI VARIABLES ==="
    ''' <summary>
    ''' Starts at 0 and is private to this form.
    ''' </summary>
    Dim intmSCursorDiff As Integer
#End Region

    ''' <summary>
    ''' InitializeComponent has to come first, because until it runs every WithEvents control field
    ''' is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is still disposed if releasing the components
        ' throws.
        Try
            ' When disposing is False the call comes from finalization, and managed objects are
            ' left alone. The field is also Nothing if the designer never created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form disposal releases the child controls and the window handle, so it has
            ' to run on every path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
