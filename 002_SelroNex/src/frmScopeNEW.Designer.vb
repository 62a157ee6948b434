Partial Class frmScopeNEW
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim XAxisCustomDivision1 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim XAxisCustomDivision2 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim XAxisCustomDivision3 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim XAxisCustomDivision4 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim XAxisCustomDivision5 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim XAxisCustomDivision6 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim XAxisCustomDivision7 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim XAxisCustomDivision8 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim XAxisCustomDivision9 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim XAxisCustomDivision23 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim XAxisCustomDivision22 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim XAxisCustomDivision21 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim XAxisCustomDivision20 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim XAxisCustomDivision19 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim XAxisCustomDivision18 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim XAxisCustomDivision17 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim XAxisCustomDivision16 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim XAxisCustomDivision15 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim XAxisCustomDivision14 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim XAxisCustomDivision13 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim Resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmScopeNEW))
        Me.ScatterGraph = New NationalInstruments.UI.WindowsForms.ScatterGraph
        Me.ctnFlyOutMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyLogicAnalyserToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportLogicAnalyserPlotToImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.HighlightInDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.CursorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MeasureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ZoomIn = New System.Windows.Forms.ToolStripMenuItem
        Me.ZoomOutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.PanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UnPanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ZoomAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.LineArrangerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LabelJALROTECInputOutputLinesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ShowTooltipToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.XYCursor = New NationalInstruments.UI.XYCursor
        Me.ScatterPlot1 = New NationalInstruments.UI.ScatterPlot
        Me.XAxis2 = New NationalInstruments.UI.XAxis
        Me.yAxis = New NationalInstruments.UI.YAxis
        Me.StartCursor = New NationalInstruments.UI.XYCursor
        Me.StopCursor = New NationalInstruments.UI.XYCursor
        Me.ScatterPlot2 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot3 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot4 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot5 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot6 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot7 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot8 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot9 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot10 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot11 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot12 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot13 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot14 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot15 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot16 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot17 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot18 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot19 = New NationalInstruments.UI.ScatterPlot
        Me.ScatterPlot20 = New NationalInstruments.UI.ScatterPlot
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblPan = New System.Windows.Forms.Label
        Me.lblMouseStatus = New System.Windows.Forms.Label
        Me.lstRTLStatistics = New System.Windows.Forms.ListView
        Me.colAttribute = New System.Windows.Forms.ColumnHeader
        Me.colValue = New System.Windows.Forms.ColumnHeader
        Me.lblCursor = New System.Windows.Forms.Label
        Me.cmdResetPlot = New System.Windows.Forms.Button
        Me.cmdXYCursor = New System.Windows.Forms.Button
        Me.nobPanX = New NationalInstruments.UI.WindowsForms.Knob
        Me.nobCursorXY = New NationalInstruments.UI.WindowsForms.Knob
        Me.toolTip = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.ScatterGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctnFlyOutMenu.SuspendLayout()
        CType(Me.XYCursor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartCursor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StopCursor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nobPanX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nobCursorXY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ScatterGraph
        '
        Me.ScatterGraph.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ScatterGraph.ContextMenuStrip = Me.ctnFlyOutMenu
        Me.ScatterGraph.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XYCursor, Me.StartCursor, Me.StopCursor})
        Me.ScatterGraph.Location = New System.Drawing.Point(5, 6)
        Me.ScatterGraph.Name = "ScatterGraph"
        Me.ScatterGraph.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot1, Me.ScatterPlot2, Me.ScatterPlot3, Me.ScatterPlot4, Me.ScatterPlot5, Me.ScatterPlot6, Me.ScatterPlot7, Me.ScatterPlot8, Me.ScatterPlot9, Me.ScatterPlot10, Me.ScatterPlot11, Me.ScatterPlot12, Me.ScatterPlot13, Me.ScatterPlot14, Me.ScatterPlot15, Me.ScatterPlot16, Me.ScatterPlot17, Me.ScatterPlot18, Me.ScatterPlot19, Me.ScatterPlot20})
        Me.ScatterGraph.Size = New System.Drawing.Size(1308, 691)
        Me.ScatterGraph.TabIndex = 52
        Me.toolTip.SetToolTip(Me.ScatterGraph, "Right click for toolbox, double click to select line source")
        Me.ScatterGraph.UseColorGenerator = True
        Me.ScatterGraph.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis2})
        Me.ScatterGraph.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.yAxis})
        Me.ScatterGraph.ZoomAnimation = False
        '
        'ctnFlyOutMenu
        '
        Me.ctnFlyOutMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyLogicAnalyserToClipboardToolStripMenuItem, Me.ExportLogicAnalyserPlotToImageToolStripMenuItem, Me.ToolStripSeparator7, Me.HighlightInDataToolStripMenuItem, Me.ToolStripSeparator5, Me.CursorToolStripMenuItem, Me.MeasureToolStripMenuItem, Me.ToolStripSeparator1, Me.ZoomIn, Me.ZoomOutToolStripMenuItem, Me.ToolStripSeparator2, Me.PanToolStripMenuItem, Me.UnPanToolStripMenuItem, Me.ToolStripSeparator3, Me.ZoomAllToolStripMenuItem, Me.ToolStripSeparator4, Me.LineArrangerToolStripMenuItem, Me.LabelJALROTECInputOutputLinesToolStripMenuItem, Me.ToolStripSeparator6, Me.ShowTooltipToolStripMenuItem})
        Me.ctnFlyOutMenu.Name = "ctnFlyOutMenu"
        Me.ctnFlyOutMenu.ShowCheckMargin = True
        Me.ctnFlyOutMenu.ShowImageMargin = False
        Me.ctnFlyOutMenu.Size = New System.Drawing.Size(314, 332)
        '
        'CopyLogicAnalyserToClipboardToolStripMenuItem
        '
        Me.CopyLogicAnalyserToClipboardToolStripMenuItem.Name = "CopyLogicAnalyserToClipboardToolStripMenuItem"
        Me.CopyLogicAnalyserToClipboardToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyLogicAnalyserToClipboardToolStripMenuItem.Size = New System.Drawing.Size(313, 22)
        Me.CopyLogicAnalyserToClipboardToolStripMenuItem.Text = "Copy Logic Analyser to Clipboard"
        '
        'ExportLogicAnalyserPlotToImageToolStripMenuItem
        '
        Me.ExportLogicAnalyserPlotToImageToolStripMenuItem.Name = "ExportLogicAnalyserPlotToImageToolStripMenuItem"
        Me.ExportLogicAnalyserPlotToImageToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.ExportLogicAnalyserPlotToImageToolStripMenuItem.Size = New System.Drawing.Size(313, 22)
        Me.ExportLogicAnalyserPlotToImageToolStripMenuItem.Text = "Export Logic Analyser Plot to PNG File"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(310, 6)
        '
        'HighlightInDataToolStripMenuItem
        '
        Me.HighlightInDataToolStripMenuItem.Name = "HighlightInDataToolStripMenuItem"
        Me.HighlightInDataToolStripMenuItem.ShortcutKeyDisplayString = "H"
        Me.HighlightInDataToolStripMenuItem.Size = New System.Drawing.Size(313, 22)
        Me.HighlightInDataToolStripMenuItem.Text = "Highlight Data"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(310, 6)
        '
        'CursorToolStripMenuItem
        '
        Me.CursorToolStripMenuItem.CheckOnClick = True
        Me.CursorToolStripMenuItem.Name = "CursorToolStripMenuItem"
        Me.CursorToolStripMenuItem.ShortcutKeyDisplayString = "C"
        Me.CursorToolStripMenuItem.Size = New System.Drawing.Size(313, 22)
        Me.CursorToolStripMenuItem.Text = "Cursor"
        '
        'MeasureToolStripMenuItem
        '
        Me.MeasureToolStripMenuItem.CheckOnClick = True
        Me.MeasureToolStripMenuItem.Name = "MeasureToolStripMenuItem"
        Me.MeasureToolStripMenuItem.ShortcutKeyDisplayString = "M"
        Me.MeasureToolStripMenuItem.Size = New System.Drawing.Size(313, 22)
        Me.MeasureToolStripMenuItem.Text = "Measure"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(310, 6)
        '
        'ZoomIn
        '
        Me.ZoomIn.Name = "ZoomIn"
        Me.ZoomIn.ShortcutKeyDisplayString = "+"
        Me.ZoomIn.Size = New System.Drawing.Size(313, 22)
        Me.ZoomIn.Text = "Zoom In"
        '
        'ZoomOutToolStripMenuItem
        '
        Me.ZoomOutToolStripMenuItem.Name = "ZoomOutToolStripMenuItem"
        Me.ZoomOutToolStripMenuItem.ShortcutKeyDisplayString = "-"
        Me.ZoomOutToolStripMenuItem.Size = New System.Drawing.Size(313, 22)
        Me.ZoomOutToolStripMenuItem.Text = "Zoom Out"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(310, 6)
        '
        'PanToolStripMenuItem
        '
        Me.PanToolStripMenuItem.Name = "PanToolStripMenuItem"
        Me.PanToolStripMenuItem.ShortcutKeyDisplayString = "P"
        Me.PanToolStripMenuItem.Size = New System.Drawing.Size(313, 22)
        Me.PanToolStripMenuItem.Text = "Pan"
        '
        'UnPanToolStripMenuItem
        '
        Me.UnPanToolStripMenuItem.Name = "UnPanToolStripMenuItem"
        Me.UnPanToolStripMenuItem.ShortcutKeyDisplayString = "-"
        Me.UnPanToolStripMenuItem.Size = New System.Drawing.Size(313, 22)
        Me.UnPanToolStripMenuItem.Text = "Un-Pan"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(310, 6)
        '
        'ZoomAllToolStripMenuItem
        '
        Me.ZoomAllToolStripMenuItem.Name = "ZoomAllToolStripMenuItem"
        Me.ZoomAllToolStripMenuItem.ShortcutKeyDisplayString = "0"
        Me.ZoomAllToolStripMenuItem.Size = New System.Drawing.Size(313, 22)
        Me.ZoomAllToolStripMenuItem.Text = "Zoom All"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(310, 6)
        '
        'LineArrangerToolStripMenuItem
        '
        Me.LineArrangerToolStripMenuItem.Name = "LineArrangerToolStripMenuItem"
        Me.LineArrangerToolStripMenuItem.ShortcutKeyDisplayString = "A"
        Me.LineArrangerToolStripMenuItem.Size = New System.Drawing.Size(313, 22)
        Me.LineArrangerToolStripMenuItem.Text = "Line Arranger"
        '
        'LabelJALROTECInputOutputLinesToolStripMenuItem
        '
        Me.LabelJALROTECInputOutputLinesToolStripMenuItem.Name = "LabelJALROTECInputOutputLinesToolStripMenuItem"
        Me.LabelJALROTECInputOutputLinesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.LabelJALROTECInputOutputLinesToolStripMenuItem.Size = New System.Drawing.Size(313, 22)
        Me.LabelJALROTECInputOutputLinesToolStripMenuItem.Text = "Label JALROTEC Input/Output Lines"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(310, 6)
        '
        'ShowTooltipToolStripMenuItem
        '
        Me.ShowTooltipToolStripMenuItem.Checked = True
        Me.ShowTooltipToolStripMenuItem.CheckOnClick = True
        Me.ShowTooltipToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowTooltipToolStripMenuItem.Name = "ShowTooltipToolStripMenuItem"
        Me.ShowTooltipToolStripMenuItem.Size = New System.Drawing.Size(313, 22)
        Me.ShowTooltipToolStripMenuItem.Text = "Show Tooltip"
        '
        'XYCursor
        '
        Me.XYCursor.Color = System.Drawing.Color.White
        Me.XYCursor.Plot = Me.ScatterPlot1
        Me.XYCursor.SnapMode = NationalInstruments.UI.CursorSnapMode.ToPlot
        Me.XYCursor.Visible = False
        '
        'ScatterPlot1
        '
        Me.ScatterPlot1.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot1.XAxis = Me.XAxis2
        Me.ScatterPlot1.YAxis = Me.yAxis
        '
        'XAxis2
        '
        Me.XAxis2.InteractionMode = NationalInstruments.UI.ScaleInteractionMode.None
        Me.XAxis2.MajorDivisions.LabelFormat = New NationalInstruments.UI.FormatString(NationalInstruments.UI.FormatStringMode.Numeric, "########")
        Me.XAxis2.Mode = NationalInstruments.UI.AxisMode.AutoScaleVisibleExact
        Me.XAxis2.Range = New NationalInstruments.UI.Range(1, 5000)
        XAxisCustomDivision1.Value = 2
        XAxisCustomDivision2.Value = 5
        XAxisCustomDivision3.Value = 8
        XAxisCustomDivision4.Value = 11
        XAxisCustomDivision5.Value = 14
        XAxisCustomDivision6.Value = 17
        XAxisCustomDivision7.Value = 20
        XAxisCustomDivision8.Value = 23
        XAxisCustomDivision9.Value = 26
        XAxisCustomDivision23.Value = 29
        XAxisCustomDivision22.Value = 32
        XAxisCustomDivision21.Value = 35
        XAxisCustomDivision20.Value = 38
        XAxisCustomDivision19.Value = 41
        XAxisCustomDivision18.Value = 44
        XAxisCustomDivision17.Value = 47
        XAxisCustomDivision16.Value = 50
        XAxisCustomDivision15.Value = 53
        XAxisCustomDivision14.Value = 56
        XAxisCustomDivision13.Value = 59
        Me.yAxis.CustomDivisions.AddRange(New NationalInstruments.UI.AxisCustomDivision() {XAxisCustomDivision1, XAxisCustomDivision2, XAxisCustomDivision3, XAxisCustomDivision4, XAxisCustomDivision5, XAxisCustomDivision6, XAxisCustomDivision7, XAxisCustomDivision8, XAxisCustomDivision9, XAxisCustomDivision23, XAxisCustomDivision22, XAxisCustomDivision21, XAxisCustomDivision20, XAxisCustomDivision19, XAxisCustomDivision18, XAxisCustomDivision17, XAxisCustomDivision16, XAxisCustomDivision15, XAxisCustomDivision14, XAxisCustomDivision13})
        '
        'yAxis
        '
        Me.yAxis.InteractionMode = NationalInstruments.UI.ScaleInteractionMode.None
        Me.yAxis.MajorDivisions.LabelVisible = False
        Me.yAxis.MajorDivisions.TickVisible = False
        Me.yAxis.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.yAxis.Range = New NationalInstruments.UI.Range(0, 60)
        '
        'StartCursor
        '
        Me.StartCursor.Color = System.Drawing.Color.White
        Me.StartCursor.Plot = Me.ScatterPlot1
        Me.StartCursor.SnapMode = NationalInstruments.UI.CursorSnapMode.ToPlot
        Me.StartCursor.Visible = False
        '
        'StopCursor
        '
        Me.StopCursor.Color = System.Drawing.Color.White
        Me.StopCursor.Plot = Me.ScatterPlot1
        Me.StopCursor.SnapMode = NationalInstruments.UI.CursorSnapMode.ToPlot
        Me.StopCursor.Visible = False
        Me.StopCursor.XPosition = 10
        Me.StopCursor.YPosition = 10
        '
        'ScatterPlot2
        '
        Me.ScatterPlot2.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot2.XAxis = Me.XAxis2
        Me.ScatterPlot2.YAxis = Me.yAxis
        '
        'ScatterPlot3
        '
        Me.ScatterPlot3.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot3.XAxis = Me.XAxis2
        Me.ScatterPlot3.YAxis = Me.yAxis
        '
        'ScatterPlot4
        '
        Me.ScatterPlot4.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot4.XAxis = Me.XAxis2
        Me.ScatterPlot4.YAxis = Me.yAxis
        '
        'ScatterPlot5
        '
        Me.ScatterPlot5.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot5.XAxis = Me.XAxis2
        Me.ScatterPlot5.YAxis = Me.yAxis
        '
        'ScatterPlot6
        '
        Me.ScatterPlot6.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot6.XAxis = Me.XAxis2
        Me.ScatterPlot6.YAxis = Me.yAxis
        '
        'ScatterPlot7
        '
        Me.ScatterPlot7.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot7.XAxis = Me.XAxis2
        Me.ScatterPlot7.YAxis = Me.yAxis
        '
        'ScatterPlot8
        '
        Me.ScatterPlot8.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot8.XAxis = Me.XAxis2
        Me.ScatterPlot8.YAxis = Me.yAxis
        '
        'ScatterPlot9
        '
        Me.ScatterPlot9.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot9.XAxis = Me.XAxis2
        Me.ScatterPlot9.YAxis = Me.yAxis
        '
        'ScatterPlot10
        '
        Me.ScatterPlot10.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot10.XAxis = Me.XAxis2
        Me.ScatterPlot10.YAxis = Me.yAxis
        '
        'ScatterPlot11
        '
        Me.ScatterPlot11.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot11.XAxis = Me.XAxis2
        Me.ScatterPlot11.YAxis = Me.yAxis
        '
        'ScatterPlot12
        '
        Me.ScatterPlot12.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot12.XAxis = Me.XAxis2
        Me.ScatterPlot12.YAxis = Me.yAxis
        '
        'ScatterPlot13
        '
        Me.ScatterPlot13.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot13.XAxis = Me.XAxis2
        Me.ScatterPlot13.YAxis = Me.yAxis
        '
        'ScatterPlot14
        '
        Me.ScatterPlot14.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot14.XAxis = Me.XAxis2
        Me.ScatterPlot14.YAxis = Me.yAxis
        '
        'ScatterPlot15
        '
        Me.ScatterPlot15.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot15.XAxis = Me.XAxis2
        Me.ScatterPlot15.YAxis = Me.yAxis
        '
        'ScatterPlot16
        '
        Me.ScatterPlot16.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot16.XAxis = Me.XAxis2
        Me.ScatterPlot16.YAxis = Me.yAxis
        '
        'ScatterPlot17
        '
        Me.ScatterPlot17.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot17.XAxis = Me.XAxis2
        Me.ScatterPlot17.YAxis = Me.yAxis
        '
        'ScatterPlot18
        '
        Me.ScatterPlot18.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot18.XAxis = Me.XAxis2
        Me.ScatterPlot18.YAxis = Me.yAxis
        '
        'ScatterPlot19
        '
        Me.ScatterPlot19.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot19.XAxis = Me.XAxis2
        Me.ScatterPlot19.YAxis = Me.yAxis
        '
        'ScatterPlot20
        '
        Me.ScatterPlot20.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot20.XAxis = Me.XAxis2
        Me.ScatterPlot20.YAxis = Me.yAxis
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(1319, 160)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(176, 15)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "Capture Statistics && Thresholds"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPan
        '
        Me.lblPan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPan.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPan.Location = New System.Drawing.Point(1319, 6)
        Me.lblPan.Name = "lblPan"
        Me.lblPan.Size = New System.Drawing.Size(175, 15)
        Me.lblPan.TabIndex = 59
        Me.lblPan.Text = "Pan X Axis"
        Me.lblPan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMouseStatus
        '
        Me.lblMouseStatus.AutoSize = True
        Me.lblMouseStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblMouseStatus.Location = New System.Drawing.Point(1466, 86)
        Me.lblMouseStatus.Name = "lblMouseStatus"
        Me.lblMouseStatus.Size = New System.Drawing.Size(10, 13)
        Me.lblMouseStatus.TabIndex = 58
        Me.lblMouseStatus.Text = "-"
        Me.lblMouseStatus.Visible = False
        '
        'lstRTLStatistics
        '
        Me.lstRTLStatistics.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstRTLStatistics.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colAttribute, Me.colValue})
        Me.lstRTLStatistics.GridLines = True
        Me.lstRTLStatistics.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstRTLStatistics.Location = New System.Drawing.Point(1319, 175)
        Me.lstRTLStatistics.Name = "lstRTLStatistics"
        Me.lstRTLStatistics.Scrollable = False
        Me.lstRTLStatistics.Size = New System.Drawing.Size(176, 343)
        Me.lstRTLStatistics.TabIndex = 57
        Me.lstRTLStatistics.UseCompatibleStateImageBehavior = False
        Me.lstRTLStatistics.View = System.Windows.Forms.View.Details
        '
        'colAttribute
        '
        Me.colAttribute.Text = ""
        '
        'colValue
        '
        Me.colValue.Text = ""
        Me.colValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colValue.Width = 80
        '
        'lblCursor
        '
        Me.lblCursor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCursor.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblCursor.Location = New System.Drawing.Point(1319, 548)
        Me.lblCursor.Name = "lblCursor"
        Me.lblCursor.Size = New System.Drawing.Size(176, 15)
        Me.lblCursor.TabIndex = 60
        Me.lblCursor.Text = "Position Cursor"
        Me.lblCursor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCursor.Visible = False
        '
        'cmdResetPlot
        '
        Me.cmdResetPlot.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdResetPlot.Location = New System.Drawing.Point(1447, 30)
        Me.cmdResetPlot.Name = "cmdResetPlot"
        Me.cmdResetPlot.Size = New System.Drawing.Size(48, 20)
        Me.cmdResetPlot.TabIndex = 54
        Me.cmdResetPlot.Text = "Reset"
        Me.cmdResetPlot.UseVisualStyleBackColor = True
        '
        'cmdXYCursor
        '
        Me.cmdXYCursor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdXYCursor.Location = New System.Drawing.Point(1444, 569)
        Me.cmdXYCursor.Name = "cmdXYCursor"
        Me.cmdXYCursor.Size = New System.Drawing.Size(48, 20)
        Me.cmdXYCursor.TabIndex = 56
        Me.cmdXYCursor.Text = "Cursor"
        Me.cmdXYCursor.UseVisualStyleBackColor = True
        Me.cmdXYCursor.Visible = False
        '
        'nobPanX
        '
        Me.nobPanX.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nobPanX.CoercionInterval = 0.01
        Me.nobPanX.InteractionMode = NationalInstruments.UI.RadialNumericPointerInteractionModes.DragPointer
        Me.nobPanX.Location = New System.Drawing.Point(1313, 24)
        Me.nobPanX.Name = "nobPanX"
        Me.nobPanX.Range = New NationalInstruments.UI.Range(-10, 10)
        Me.nobPanX.ScaleVisible = False
        Me.nobPanX.Size = New System.Drawing.Size(133, 133)
        Me.nobPanX.TabIndex = 53
        '
        'nobCursorXY
        '
        Me.nobCursorXY.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nobCursorXY.Caption = "Position Cursor"
        Me.nobCursorXY.CaptionVisible = False
        Me.nobCursorXY.Location = New System.Drawing.Point(1310, 564)
        Me.nobCursorXY.Name = "nobCursorXY"
        Me.nobCursorXY.Range = New NationalInstruments.UI.Range(-100, 100)
        Me.nobCursorXY.ScaleVisible = False
        Me.nobCursorXY.Size = New System.Drawing.Size(133, 133)
        Me.nobCursorXY.TabIndex = 55
        Me.nobCursorXY.Visible = False
        '
        'frmScopeNEW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1502, 704)
        Me.Controls.Add(Me.lblMouseStatus)
        Me.Controls.Add(Me.ScatterGraph)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblPan)
        Me.Controls.Add(Me.lstRTLStatistics)
        Me.Controls.Add(Me.lblCursor)
        Me.Controls.Add(Me.cmdResetPlot)
        Me.Controls.Add(Me.cmdXYCursor)
        Me.Controls.Add(Me.nobPanX)
        Me.Controls.Add(Me.nobCursorXY)
        Me.Icon = CType(Resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmScopeNEW"
        Me.Text = "20 Channel Logic Analyser"
        CType(Me.ScatterGraph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctnFlyOutMenu.ResumeLayout(False)
        CType(Me.XYCursor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartCursor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StopCursor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nobPanX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nobCursorXY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
