Partial Class frmScope
    Inherits System.Windows.Forms.Form

    Friend WithEvents waveformPlot3 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents waveformPlot4 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents waveformPlot5 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents waveformPlot6 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents waveformPlot7 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents waveformPlot8 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents waveformPlot9 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents waveformPlot10 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents waveformPlot11 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents waveformPlot12 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents waveformPlot13 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents waveformPlot14 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents waveformPlot15 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents waveformPlot16 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents waveformPlot17 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents waveformPlot18 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents waveformPlot19 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents waveformPlot20 As NationalInstruments.UI.WaveformPlot
    Friend WithEvents xAxis As NationalInstruments.UI.XAxis
    Friend WithEvents yAxis As NationalInstruments.UI.YAxis
    Friend WithEvents toolTip As System.Windows.Forms.ToolTip
    Friend WithEvents waveformPlot3Button As System.Windows.Forms.Button
    Friend WithEvents XYCursor As NationalInstruments.UI.XYCursor
    Friend WithEvents StartCursor As NationalInstruments.UI.XYCursor
    Friend WithEvents StopCursor As NationalInstruments.UI.XYCursor
    Friend WithEvents ctnFlyOutMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ZoomIn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CursorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MeasureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ZoomOutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnPanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ZoomAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents nobPanX As NationalInstruments.UI.WindowsForms.Knob
    Friend WithEvents cmdResetPlot As System.Windows.Forms.Button
    Friend WithEvents nobCursorXY As NationalInstruments.UI.WindowsForms.Knob
    Friend WithEvents lstRTLStatistics As System.Windows.Forms.ListView
    Friend WithEvents colAttribute As System.Windows.Forms.ColumnHeader
    Friend WithEvents colValue As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblMouseStatus As System.Windows.Forms.Label
    Friend WithEvents lblPan As System.Windows.Forms.Label
    Friend WithEvents lblCursor As System.Windows.Forms.Label
    Friend WithEvents cmdDebug As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ShowTooltipToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HighlightInDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdXYCursor As System.Windows.Forms.Button
    Friend WithEvents LabelJALROTECInputOutputLinesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LineArrangerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents swi1Min As NationalInstruments.UI.WindowsForms.Switch
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents swi5Min As NationalInstruments.UI.WindowsForms.Switch
    Friend WithEvents swi10Min As NationalInstruments.UI.WindowsForms.Switch
    Friend WithEvents swi15Min As NationalInstruments.UI.WindowsForms.Switch
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdScopeNext As System.Windows.Forms.Button
    Friend WithEvents cmdScopePrev As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtNavigationFeedback As System.Windows.Forms.TextBox
    Friend WithEvents cmdTest As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim AxisCustomDivision1 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision2 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision3 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision4 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision5 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision6 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision7 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision8 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision9 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision10 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision11 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision12 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision13 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision14 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision15 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision16 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision17 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision18 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision19 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision20 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision21 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision22 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision23 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision24 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision25 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision26 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision27 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision28 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision29 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision30 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision31 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision32 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision33 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision34 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision35 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision36 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision37 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision38 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision39 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision40 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim componentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmScope))
        Me.toolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.sampleWaveformGraph = New NationalInstruments.UI.WindowsForms.WaveformGraph
        Me.ctnFlyOutMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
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
        Me.waveformPlot1 = New NationalInstruments.UI.WaveformPlot
        Me.xAxis = New NationalInstruments.UI.XAxis
        Me.yAxis = New NationalInstruments.UI.YAxis
        Me.StartCursor = New NationalInstruments.UI.XYCursor
        Me.StopCursor = New NationalInstruments.UI.XYCursor
        Me.waveformPlot2 = New NationalInstruments.UI.WaveformPlot
        Me.waveformPlot3 = New NationalInstruments.UI.WaveformPlot
        Me.waveformPlot4 = New NationalInstruments.UI.WaveformPlot
        Me.waveformPlot5 = New NationalInstruments.UI.WaveformPlot
        Me.waveformPlot6 = New NationalInstruments.UI.WaveformPlot
        Me.waveformPlot7 = New NationalInstruments.UI.WaveformPlot
        Me.waveformPlot8 = New NationalInstruments.UI.WaveformPlot
        Me.waveformPlot9 = New NationalInstruments.UI.WaveformPlot
        Me.waveformPlot10 = New NationalInstruments.UI.WaveformPlot
        Me.waveformPlot11 = New NationalInstruments.UI.WaveformPlot
        Me.waveformPlot12 = New NationalInstruments.UI.WaveformPlot
        Me.waveformPlot13 = New NationalInstruments.UI.WaveformPlot
        Me.waveformPlot14 = New NationalInstruments.UI.WaveformPlot
        Me.waveformPlot15 = New NationalInstruments.UI.WaveformPlot
        Me.waveformPlot16 = New NationalInstruments.UI.WaveformPlot
        Me.waveformPlot17 = New NationalInstruments.UI.WaveformPlot
        Me.waveformPlot18 = New NationalInstruments.UI.WaveformPlot
        Me.waveformPlot19 = New NationalInstruments.UI.WaveformPlot
        Me.waveformPlot20 = New NationalInstruments.UI.WaveformPlot
        Me.nobPanX = New NationalInstruments.UI.WindowsForms.Knob
        Me.cmdResetPlot = New System.Windows.Forms.Button
        Me.nobCursorXY = New NationalInstruments.UI.WindowsForms.Knob
        Me.cmdXYCursor = New System.Windows.Forms.Button
        Me.lstRTLStatistics = New System.Windows.Forms.ListView
        Me.colAttribute = New System.Windows.Forms.ColumnHeader
        Me.colValue = New System.Windows.Forms.ColumnHeader
        Me.lblMouseStatus = New System.Windows.Forms.Label
        Me.lblPan = New System.Windows.Forms.Label
        Me.lblCursor = New System.Windows.Forms.Label
        Me.cmdDebug = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.swi1Min = New NationalInstruments.UI.WindowsForms.Switch
        Me.Label3 = New System.Windows.Forms.Label
        Me.swi5Min = New NationalInstruments.UI.WindowsForms.Switch
        Me.swi10Min = New NationalInstruments.UI.WindowsForms.Switch
        Me.swi15Min = New NationalInstruments.UI.WindowsForms.Switch
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmdScopeNext = New System.Windows.Forms.Button
        Me.cmdScopePrev = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtNavigationFeedback = New System.Windows.Forms.TextBox
        Me.cmdTest = New System.Windows.Forms.Button
        Me.cmdScopeNextBlock = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.cmdCustomEpoch = New System.Windows.Forms.Button
        Me.ScatterGraph = New NationalInstruments.UI.WindowsForms.ScatterGraph
        Me.XyCursor1 = New NationalInstruments.UI.XYCursor
        Me.ScatterPlot1 = New NationalInstruments.UI.ScatterPlot
        Me.XAxis2 = New NationalInstruments.UI.XAxis
        Me.YAxis2 = New NationalInstruments.UI.YAxis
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
        CType(Me.sampleWaveformGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctnFlyOutMenu.SuspendLayout()
        CType(Me.XYCursor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartCursor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StopCursor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nobPanX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nobCursorXY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swi1Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swi5Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swi10Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.swi15Min, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScatterGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sampleWaveformGraph
        '
        Me.sampleWaveformGraph.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sampleWaveformGraph.ContextMenuStrip = Me.ctnFlyOutMenu
        Me.sampleWaveformGraph.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XYCursor, Me.StartCursor, Me.StopCursor})
        Me.sampleWaveformGraph.Location = New System.Drawing.Point(8, 53)
        Me.sampleWaveformGraph.Name = "sampleWaveformGraph"
        Me.sampleWaveformGraph.Plots.AddRange(New NationalInstruments.UI.WaveformPlot() {Me.waveformPlot1, Me.waveformPlot2, Me.waveformPlot3, Me.waveformPlot4, Me.waveformPlot5, Me.waveformPlot6, Me.waveformPlot7, Me.waveformPlot8, Me.waveformPlot9, Me.waveformPlot10, Me.waveformPlot11, Me.waveformPlot12, Me.waveformPlot13, Me.waveformPlot14, Me.waveformPlot15, Me.waveformPlot16, Me.waveformPlot17, Me.waveformPlot18, Me.waveformPlot19, Me.waveformPlot20})
        Me.sampleWaveformGraph.Size = New System.Drawing.Size(493, 776)
        Me.sampleWaveformGraph.TabIndex = 0
        Me.toolTip.SetToolTip(Me.sampleWaveformGraph, "Right click for toolbox, double click to select line source")
        Me.sampleWaveformGraph.UseColorGenerator = True
        Me.sampleWaveformGraph.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.xAxis})
        Me.sampleWaveformGraph.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.yAxis})
        Me.sampleWaveformGraph.ZoomAnimation = False
        '
        'ctnFlyOutMenu
        '
        Me.ctnFlyOutMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HighlightInDataToolStripMenuItem, Me.ToolStripSeparator5, Me.CursorToolStripMenuItem, Me.MeasureToolStripMenuItem, Me.ToolStripSeparator1, Me.ZoomIn, Me.ZoomOutToolStripMenuItem, Me.ToolStripSeparator2, Me.PanToolStripMenuItem, Me.UnPanToolStripMenuItem, Me.ToolStripSeparator3, Me.ZoomAllToolStripMenuItem, Me.ToolStripSeparator4, Me.LineArrangerToolStripMenuItem, Me.LabelJALROTECInputOutputLinesToolStripMenuItem, Me.ToolStripSeparator6, Me.ShowTooltipToolStripMenuItem})
        Me.ctnFlyOutMenu.Name = "ctnFlyOutMenu"
        Me.ctnFlyOutMenu.ShowCheckMargin = True
        Me.ctnFlyOutMenu.ShowImageMargin = False
        Me.ctnFlyOutMenu.Size = New System.Drawing.Size(278, 282)
        '
        'HighlightInDataToolStripMenuItem
        '
        Me.HighlightInDataToolStripMenuItem.Name = "HighlightInDataToolStripMenuItem"
        Me.HighlightInDataToolStripMenuItem.ShortcutKeyDisplayString = "H"
        Me.HighlightInDataToolStripMenuItem.Size = New System.Drawing.Size(277, 22)
        Me.HighlightInDataToolStripMenuItem.Text = "Highlight Data"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(274, 6)
        '
        'CursorToolStripMenuItem
        '
        Me.CursorToolStripMenuItem.CheckOnClick = True
        Me.CursorToolStripMenuItem.Name = "CursorToolStripMenuItem"
        Me.CursorToolStripMenuItem.ShortcutKeyDisplayString = "C"
        Me.CursorToolStripMenuItem.Size = New System.Drawing.Size(277, 22)
        Me.CursorToolStripMenuItem.Text = "Cursor"
        '
        'MeasureToolStripMenuItem
        '
        Me.MeasureToolStripMenuItem.CheckOnClick = True
        Me.MeasureToolStripMenuItem.Name = "MeasureToolStripMenuItem"
        Me.MeasureToolStripMenuItem.ShortcutKeyDisplayString = "M"
        Me.MeasureToolStripMenuItem.Size = New System.Drawing.Size(277, 22)
        Me.MeasureToolStripMenuItem.Text = "Measure"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(274, 6)
        '
        'ZoomIn
        '
        Me.ZoomIn.Name = "ZoomIn"
        Me.ZoomIn.ShortcutKeyDisplayString = "+"
        Me.ZoomIn.Size = New System.Drawing.Size(277, 22)
        Me.ZoomIn.Text = "Zoom In"
        '
        'ZoomOutToolStripMenuItem
        '
        Me.ZoomOutToolStripMenuItem.Name = "ZoomOutToolStripMenuItem"
        Me.ZoomOutToolStripMenuItem.ShortcutKeyDisplayString = "-"
        Me.ZoomOutToolStripMenuItem.Size = New System.Drawing.Size(277, 22)
        Me.ZoomOutToolStripMenuItem.Text = "Zoom Out"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(274, 6)
        '
        'PanToolStripMenuItem
        '
        Me.PanToolStripMenuItem.Name = "PanToolStripMenuItem"
        Me.PanToolStripMenuItem.ShortcutKeyDisplayString = "P"
        Me.PanToolStripMenuItem.Size = New System.Drawing.Size(277, 22)
        Me.PanToolStripMenuItem.Text = "Pan"
        '
        'UnPanToolStripMenuItem
        '
        Me.UnPanToolStripMenuItem.Name = "UnPanToolStripMenuItem"
        Me.UnPanToolStripMenuItem.ShortcutKeyDisplayString = "-"
        Me.UnPanToolStripMenuItem.Size = New System.Drawing.Size(277, 22)
        Me.UnPanToolStripMenuItem.Text = "Un-Pan"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(274, 6)
        '
        'ZoomAllToolStripMenuItem
        '
        Me.ZoomAllToolStripMenuItem.Name = "ZoomAllToolStripMenuItem"
        Me.ZoomAllToolStripMenuItem.ShortcutKeyDisplayString = "0"
        Me.ZoomAllToolStripMenuItem.Size = New System.Drawing.Size(277, 22)
        Me.ZoomAllToolStripMenuItem.Text = "Zoom All"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(274, 6)
        '
        'LineArrangerToolStripMenuItem
        '
        Me.LineArrangerToolStripMenuItem.Name = "LineArrangerToolStripMenuItem"
        Me.LineArrangerToolStripMenuItem.ShortcutKeyDisplayString = "A"
        Me.LineArrangerToolStripMenuItem.Size = New System.Drawing.Size(277, 22)
        Me.LineArrangerToolStripMenuItem.Text = "Line Arranger"
        '
        'LabelJALROTECInputOutputLinesToolStripMenuItem
        '
        Me.LabelJALROTECInputOutputLinesToolStripMenuItem.Name = "LabelJALROTECInputOutputLinesToolStripMenuItem"
        Me.LabelJALROTECInputOutputLinesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.LabelJALROTECInputOutputLinesToolStripMenuItem.Size = New System.Drawing.Size(277, 22)
        Me.LabelJALROTECInputOutputLinesToolStripMenuItem.Text = "Label JALROTEC Input/Output Lines"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(274, 6)
        '
        'ShowTooltipToolStripMenuItem
        '
        Me.ShowTooltipToolStripMenuItem.Checked = True
        Me.ShowTooltipToolStripMenuItem.CheckOnClick = True
        Me.ShowTooltipToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowTooltipToolStripMenuItem.Name = "ShowTooltipToolStripMenuItem"
        Me.ShowTooltipToolStripMenuItem.Size = New System.Drawing.Size(277, 22)
        Me.ShowTooltipToolStripMenuItem.Text = "Show Tooltip"
        '
        'XYCursor
        '
        Me.XYCursor.Color = System.Drawing.Color.White
        Me.XYCursor.Plot = Me.waveformPlot1
        Me.XYCursor.PointSize = New System.Drawing.Size(10, 10)
        Me.XYCursor.SnapMode = NationalInstruments.UI.CursorSnapMode.NearestPoint
        Me.XYCursor.Visible = False
        '
        'waveformPlot1
        '
        Me.waveformPlot1.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.waveformPlot1.XAxis = Me.xAxis
        Me.waveformPlot1.YAxis = Me.yAxis
        '
        'xAxis
        '
        Me.xAxis.InteractionMode = NationalInstruments.UI.ScaleInteractionMode.None
        Me.xAxis.Mode = NationalInstruments.UI.AxisMode.StripChart
        Me.xAxis.Range = New NationalInstruments.UI.Range(1.0R, 5000.0R)
        '
        'yAxis
        '
        AxisCustomDivision1.Value = 2.0R
        AxisCustomDivision2.Value = 5.0R
        AxisCustomDivision3.Value = 8.0R
        AxisCustomDivision4.Value = 11.0R
        AxisCustomDivision5.Value = 14.0R
        AxisCustomDivision6.Value = 17.0R
        AxisCustomDivision7.Value = 20.0R
        AxisCustomDivision8.Value = 23.0R
        AxisCustomDivision9.Value = 26.0R
        AxisCustomDivision10.Value = 29.0R
        AxisCustomDivision11.Value = 32.0R
        AxisCustomDivision12.Value = 35.0R
        AxisCustomDivision13.Value = 38.0R
        AxisCustomDivision14.Value = 41.0R
        AxisCustomDivision15.Value = 44.0R
        AxisCustomDivision16.Value = 47.0R
        AxisCustomDivision17.Value = 50.0R
        AxisCustomDivision18.Value = 51.0R
        AxisCustomDivision19.Value = 54.0R
        AxisCustomDivision20.Value = 57.0R
        Me.yAxis.CustomDivisions.AddRange(New NationalInstruments.UI.AxisCustomDivision() {AxisCustomDivision1, AxisCustomDivision2, AxisCustomDivision3, AxisCustomDivision4, AxisCustomDivision5, AxisCustomDivision6, AxisCustomDivision7, AxisCustomDivision8, AxisCustomDivision9, AxisCustomDivision10, AxisCustomDivision11, AxisCustomDivision12, AxisCustomDivision13, AxisCustomDivision14, AxisCustomDivision15, AxisCustomDivision16, AxisCustomDivision17, AxisCustomDivision18, AxisCustomDivision19, AxisCustomDivision20})
        Me.yAxis.InteractionMode = NationalInstruments.UI.ScaleInteractionMode.None
        Me.yAxis.MajorDivisions.LabelVisible = False
        Me.yAxis.MajorDivisions.TickVisible = False
        Me.yAxis.Range = New NationalInstruments.UI.Range(0.0R, 60.0R)
        '
        'StartCursor
        '
        Me.StartCursor.Color = System.Drawing.Color.White
        Me.StartCursor.Plot = Me.waveformPlot1
        Me.StartCursor.PointSize = New System.Drawing.Size(10, 10)
        Me.StartCursor.SnapMode = NationalInstruments.UI.CursorSnapMode.NearestPoint
        Me.StartCursor.Visible = False
        '
        'StopCursor
        '
        Me.StopCursor.Color = System.Drawing.Color.White
        Me.StopCursor.Plot = Me.waveformPlot1
        Me.StopCursor.PointSize = New System.Drawing.Size(10, 10)
        Me.StopCursor.SnapMode = NationalInstruments.UI.CursorSnapMode.NearestPoint
        Me.StopCursor.Visible = False
        Me.StopCursor.XPosition = 10
        Me.StopCursor.YPosition = 10
        '
        'waveformPlot2
        '
        Me.waveformPlot2.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.waveformPlot2.XAxis = Me.xAxis
        Me.waveformPlot2.YAxis = Me.yAxis
        '
        'waveformPlot3
        '
        Me.waveformPlot3.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.waveformPlot3.XAxis = Me.xAxis
        Me.waveformPlot3.YAxis = Me.yAxis
        '
        'waveformPlot4
        '
        Me.waveformPlot4.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.waveformPlot4.XAxis = Me.xAxis
        Me.waveformPlot4.YAxis = Me.yAxis
        '
        'waveformPlot5
        '
        Me.waveformPlot5.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.waveformPlot5.XAxis = Me.xAxis
        Me.waveformPlot5.YAxis = Me.yAxis
        '
        'waveformPlot6
        '
        Me.waveformPlot6.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.waveformPlot6.XAxis = Me.xAxis
        Me.waveformPlot6.YAxis = Me.yAxis
        '
        'waveformPlot7
        '
        Me.waveformPlot7.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.waveformPlot7.XAxis = Me.xAxis
        Me.waveformPlot7.YAxis = Me.yAxis
        '
        'waveformPlot8
        '
        Me.waveformPlot8.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.waveformPlot8.XAxis = Me.xAxis
        Me.waveformPlot8.YAxis = Me.yAxis
        '
        'waveformPlot9
        '
        Me.waveformPlot9.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.waveformPlot9.XAxis = Me.xAxis
        Me.waveformPlot9.YAxis = Me.yAxis
        '
        'waveformPlot10
        '
        Me.waveformPlot10.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.waveformPlot10.XAxis = Me.xAxis
        Me.waveformPlot10.YAxis = Me.yAxis
        '
        'waveformPlot11
        '
        Me.waveformPlot11.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.waveformPlot11.XAxis = Me.xAxis
        Me.waveformPlot11.YAxis = Me.yAxis
        '
        'waveformPlot12
        '
        Me.waveformPlot12.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.waveformPlot12.XAxis = Me.xAxis
        Me.waveformPlot12.YAxis = Me.yAxis
        '
        'waveformPlot13
        '
        Me.waveformPlot13.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.waveformPlot13.XAxis = Me.xAxis
        Me.waveformPlot13.YAxis = Me.yAxis
        '
        'waveformPlot14
        '
        Me.waveformPlot14.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.waveformPlot14.XAxis = Me.xAxis
        Me.waveformPlot14.YAxis = Me.yAxis
        '
        'waveformPlot15
        '
        Me.waveformPlot15.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.waveformPlot15.XAxis = Me.xAxis
        Me.waveformPlot15.YAxis = Me.yAxis
        '
        'waveformPlot16
        '
        Me.waveformPlot16.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.waveformPlot16.XAxis = Me.xAxis
        Me.waveformPlot16.YAxis = Me.yAxis
        '
        'waveformPlot17
        '
        Me.waveformPlot17.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.waveformPlot17.XAxis = Me.xAxis
        Me.waveformPlot17.YAxis = Me.yAxis
        '
        'waveformPlot18
        '
        Me.waveformPlot18.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.waveformPlot18.XAxis = Me.xAxis
        Me.waveformPlot18.YAxis = Me.yAxis
        '
        'waveformPlot19
        '
        Me.waveformPlot19.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.waveformPlot19.XAxis = Me.xAxis
        Me.waveformPlot19.YAxis = Me.yAxis
        '
        'waveformPlot20
        '
        Me.waveformPlot20.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.waveformPlot20.XAxis = Me.xAxis
        Me.waveformPlot20.YAxis = Me.yAxis
        '
        'nobPanX
        '
        Me.nobPanX.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nobPanX.CoercionInterval = 0.01
        Me.nobPanX.InteractionMode = NationalInstruments.UI.RadialNumericPointerInteractionModes.DragPointer
        Me.nobPanX.Location = New System.Drawing.Point(1313, 22)
        Me.nobPanX.Name = "nobPanX"
        Me.nobPanX.Range = New NationalInstruments.UI.Range(-10.0R, 10.0R)
        Me.nobPanX.ScaleVisible = False
        Me.nobPanX.Size = New System.Drawing.Size(133, 133)
        Me.nobPanX.TabIndex = 14
        '
        'cmdResetPlot
        '
        Me.cmdResetPlot.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdResetPlot.Location = New System.Drawing.Point(1447, 28)
        Me.cmdResetPlot.Name = "cmdResetPlot"
        Me.cmdResetPlot.Size = New System.Drawing.Size(48, 20)
        Me.cmdResetPlot.TabIndex = 16
        Me.cmdResetPlot.Text = "Reset"
        Me.cmdResetPlot.UseVisualStyleBackColor = True
        '
        'nobCursorXY
        '
        Me.nobCursorXY.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nobCursorXY.Caption = "Position Cursor"
        Me.nobCursorXY.CaptionVisible = False
        Me.nobCursorXY.Location = New System.Drawing.Point(1310, 562)
        Me.nobCursorXY.Name = "nobCursorXY"
        Me.nobCursorXY.Range = New NationalInstruments.UI.Range(-100.0R, 100.0R)
        Me.nobCursorXY.ScaleVisible = False
        Me.nobCursorXY.Size = New System.Drawing.Size(133, 133)
        Me.nobCursorXY.TabIndex = 17
        Me.nobCursorXY.Visible = False
        '
        'cmdXYCursor
        '
        Me.cmdXYCursor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdXYCursor.Location = New System.Drawing.Point(1444, 567)
        Me.cmdXYCursor.Name = "cmdXYCursor"
        Me.cmdXYCursor.Size = New System.Drawing.Size(48, 20)
        Me.cmdXYCursor.TabIndex = 18
        Me.cmdXYCursor.Text = "Cursor"
        Me.cmdXYCursor.UseVisualStyleBackColor = True
        Me.cmdXYCursor.Visible = False
        '
        'lstRTLStatistics
        '
        Me.lstRTLStatistics.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstRTLStatistics.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colAttribute, Me.colValue})
        Me.lstRTLStatistics.GridLines = True
        Me.lstRTLStatistics.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstRTLStatistics.Location = New System.Drawing.Point(1319, 173)
        Me.lstRTLStatistics.Name = "lstRTLStatistics"
        Me.lstRTLStatistics.Scrollable = False
        Me.lstRTLStatistics.Size = New System.Drawing.Size(176, 343)
        Me.lstRTLStatistics.TabIndex = 21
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
        'lblMouseStatus
        '
        Me.lblMouseStatus.AutoSize = True
        Me.lblMouseStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblMouseStatus.Location = New System.Drawing.Point(1463, 111)
        Me.lblMouseStatus.Name = "lblMouseStatus"
        Me.lblMouseStatus.Size = New System.Drawing.Size(10, 13)
        Me.lblMouseStatus.TabIndex = 22
        Me.lblMouseStatus.Text = "-"
        Me.lblMouseStatus.Visible = False
        '
        'lblPan
        '
        Me.lblPan.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPan.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblPan.Location = New System.Drawing.Point(1319, 6)
        Me.lblPan.Name = "lblPan"
        Me.lblPan.Size = New System.Drawing.Size(175, 15)
        Me.lblPan.TabIndex = 23
        Me.lblPan.Text = "Pan X Axis"
        Me.lblPan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCursor
        '
        Me.lblCursor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCursor.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblCursor.Location = New System.Drawing.Point(1319, 546)
        Me.lblCursor.Name = "lblCursor"
        Me.lblCursor.Size = New System.Drawing.Size(176, 15)
        Me.lblCursor.TabIndex = 24
        Me.lblCursor.Text = "Position Cursor"
        Me.lblCursor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCursor.Visible = False
        '
        'cmdDebug
        '
        Me.cmdDebug.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDebug.Location = New System.Drawing.Point(1417, 689)
        Me.cmdDebug.Name = "cmdDebug"
        Me.cmdDebug.Size = New System.Drawing.Size(75, 23)
        Me.cmdDebug.TabIndex = 25
        Me.cmdDebug.Text = "&Debug"
        Me.cmdDebug.UseVisualStyleBackColor = True
        Me.cmdDebug.Visible = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(1319, 158)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(176, 15)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Capture Statistics && Thresholds"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(5, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(33, 34)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Page View:"
        '
        'swi1Min
        '
        Me.swi1Min.Location = New System.Drawing.Point(36, 17)
        Me.swi1Min.Name = "swi1Min"
        Me.swi1Min.Size = New System.Drawing.Size(34, 38)
        Me.swi1Min.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton3D
        Me.swi1Min.TabIndex = 28
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(39, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(27, 15)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "60s"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'swi5Min
        '
        Me.swi5Min.Location = New System.Drawing.Point(67, 17)
        Me.swi5Min.Name = "swi5Min"
        Me.swi5Min.Size = New System.Drawing.Size(34, 38)
        Me.swi5Min.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton3D
        Me.swi5Min.TabIndex = 30
        Me.swi5Min.Value = True
        '
        'swi10Min
        '
        Me.swi10Min.Location = New System.Drawing.Point(98, 17)
        Me.swi10Min.Name = "swi10Min"
        Me.swi10Min.Size = New System.Drawing.Size(34, 38)
        Me.swi10Min.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton3D
        Me.swi10Min.TabIndex = 32
        '
        'swi15Min
        '
        Me.swi15Min.Location = New System.Drawing.Point(129, 17)
        Me.swi15Min.Name = "swi15Min"
        Me.swi15Min.Size = New System.Drawing.Size(34, 38)
        Me.swi15Min.SwitchStyle = NationalInstruments.UI.SwitchStyle.PushButton3D
        Me.swi15Min.TabIndex = 34
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(70, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 15)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "5m"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(101, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 15)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "10m"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(132, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(27, 15)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "15m"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdScopeNext
        '
        Me.cmdScopeNext.Location = New System.Drawing.Point(409, 24)
        Me.cmdScopeNext.Name = "cmdScopeNext"
        Me.cmdScopeNext.Size = New System.Drawing.Size(29, 23)
        Me.cmdScopeNext.TabIndex = 41
        Me.cmdScopeNext.Text = ">"
        Me.cmdScopeNext.UseVisualStyleBackColor = True
        '
        'cmdScopePrev
        '
        Me.cmdScopePrev.Location = New System.Drawing.Point(235, 24)
        Me.cmdScopePrev.Name = "cmdScopePrev"
        Me.cmdScopePrev.Size = New System.Drawing.Size(29, 23)
        Me.cmdScopePrev.TabIndex = 42
        Me.cmdScopePrev.Text = "<"
        Me.cmdScopePrev.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(200, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(273, 15)
        Me.Label8.TabIndex = 43
        Me.Label8.Text = "Navigation"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNavigationFeedback
        '
        Me.txtNavigationFeedback.Location = New System.Drawing.Point(270, 26)
        Me.txtNavigationFeedback.Name = "txtNavigationFeedback"
        Me.txtNavigationFeedback.Size = New System.Drawing.Size(133, 20)
        Me.txtNavigationFeedback.TabIndex = 44
        Me.txtNavigationFeedback.Text = "Page 1 of 1 / Block 1"
        Me.txtNavigationFeedback.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdTest
        '
        Me.cmdTest.Location = New System.Drawing.Point(730, 22)
        Me.cmdTest.Name = "cmdTest"
        Me.cmdTest.Size = New System.Drawing.Size(411, 23)
        Me.cmdTest.TabIndex = 47
        Me.cmdTest.Text = "Test Plot Using Scatter Graph"
        Me.cmdTest.UseVisualStyleBackColor = True
        '
        'cmdScopeNextBlock
        '
        Me.cmdScopeNextBlock.Location = New System.Drawing.Point(444, 24)
        Me.cmdScopeNextBlock.Name = "cmdScopeNextBlock"
        Me.cmdScopeNextBlock.Size = New System.Drawing.Size(29, 23)
        Me.cmdScopeNextBlock.TabIndex = 48
        Me.cmdScopeNextBlock.Text = ">>"
        Me.cmdScopeNextBlock.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(200, 24)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(29, 23)
        Me.Button2.TabIndex = 49
        Me.Button2.Text = "<<"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'cmdCustomEpoch
        '
        Me.cmdCustomEpoch.Location = New System.Drawing.Point(498, 23)
        Me.cmdCustomEpoch.Name = "cmdCustomEpoch"
        Me.cmdCustomEpoch.Size = New System.Drawing.Size(112, 23)
        Me.cmdCustomEpoch.TabIndex = 50
        Me.cmdCustomEpoch.Text = "Custom Epoch"
        Me.cmdCustomEpoch.UseVisualStyleBackColor = True
        '
        'ScatterGraph
        '
        Me.ScatterGraph.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ScatterGraph.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XyCursor1})
        Me.ScatterGraph.Location = New System.Drawing.Point(591, 52)
        Me.ScatterGraph.Name = "ScatterGraph"
        Me.ScatterGraph.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot1, Me.ScatterPlot2, Me.ScatterPlot3, Me.ScatterPlot4, Me.ScatterPlot5, Me.ScatterPlot6, Me.ScatterPlot7, Me.ScatterPlot8, Me.ScatterPlot9, Me.ScatterPlot10, Me.ScatterPlot11, Me.ScatterPlot12, Me.ScatterPlot13, Me.ScatterPlot14, Me.ScatterPlot15, Me.ScatterPlot16, Me.ScatterPlot17, Me.ScatterPlot18, Me.ScatterPlot19, Me.ScatterPlot20})
        Me.ScatterGraph.Size = New System.Drawing.Size(550, 777)
        Me.ScatterGraph.TabIndex = 51
        Me.ScatterGraph.UseColorGenerator = True
        Me.ScatterGraph.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis2})
        Me.ScatterGraph.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis2})
        '
        'XyCursor1
        '
        Me.XyCursor1.Plot = Me.ScatterPlot1
        Me.XyCursor1.SnapMode = NationalInstruments.UI.CursorSnapMode.NearestPoint
        Me.XyCursor1.Visible = False
        '
        'ScatterPlot1
        '
        Me.ScatterPlot1.XAxis = Me.XAxis2
        Me.ScatterPlot1.YAxis = Me.YAxis2
        '
        'XAxis2
        '
        Me.XAxis2.InteractionMode = NationalInstruments.UI.ScaleInteractionMode.None
        Me.XAxis2.MajorDivisions.LabelFormat = New NationalInstruments.UI.FormatString(NationalInstruments.UI.FormatStringMode.Generic, "#######")
        Me.XAxis2.Mode = NationalInstruments.UI.AxisMode.AutoScaleVisibleLoose
        Me.XAxis2.Range = New NationalInstruments.UI.Range(1.0R, 5000.0R)
        '
        'YAxis2
        '
        AxisCustomDivision21.Value = 2.0R
        AxisCustomDivision22.Value = 5.0R
        AxisCustomDivision23.Value = 8.0R
        AxisCustomDivision24.Value = 11.0R
        AxisCustomDivision25.Value = 14.0R
        AxisCustomDivision26.Value = 17.0R
        AxisCustomDivision27.Value = 20.0R
        AxisCustomDivision28.Value = 23.0R
        AxisCustomDivision29.Value = 26.0R
        AxisCustomDivision30.Value = 29.0R
        AxisCustomDivision31.Value = 32.0R
        AxisCustomDivision32.Value = 35.0R
        AxisCustomDivision33.Value = 38.0R
        AxisCustomDivision34.Value = 41.0R
        AxisCustomDivision35.Value = 44.0R
        AxisCustomDivision36.Value = 47.0R
        AxisCustomDivision37.Value = 50.0R
        AxisCustomDivision38.Value = 51.0R
        AxisCustomDivision39.Value = 54.0R
        AxisCustomDivision40.Value = 57.0R
        Me.YAxis2.CustomDivisions.AddRange(New NationalInstruments.UI.AxisCustomDivision() {AxisCustomDivision21, AxisCustomDivision22, AxisCustomDivision23, AxisCustomDivision24, AxisCustomDivision25, AxisCustomDivision26, AxisCustomDivision27, AxisCustomDivision28, AxisCustomDivision29, AxisCustomDivision30, AxisCustomDivision31, AxisCustomDivision32, AxisCustomDivision33, AxisCustomDivision34, AxisCustomDivision35, AxisCustomDivision36, AxisCustomDivision37, AxisCustomDivision38, AxisCustomDivision39, AxisCustomDivision40})
        Me.YAxis2.InteractionMode = NationalInstruments.UI.ScaleInteractionMode.None
        Me.YAxis2.MajorDivisions.LabelVisible = False
        Me.YAxis2.MajorDivisions.TickVisible = False
        Me.YAxis2.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.YAxis2.Range = New NationalInstruments.UI.Range(0.0R, 60.0R)
        '
        'ScatterPlot2
        '
        Me.ScatterPlot2.XAxis = Me.XAxis2
        Me.ScatterPlot2.YAxis = Me.YAxis2
        '
        'ScatterPlot3
        '
        Me.ScatterPlot3.XAxis = Me.XAxis2
        Me.ScatterPlot3.YAxis = Me.YAxis2
        '
        'ScatterPlot4
        '
        Me.ScatterPlot4.XAxis = Me.XAxis2
        Me.ScatterPlot4.YAxis = Me.YAxis2
        '
        'ScatterPlot5
        '
        Me.ScatterPlot5.XAxis = Me.XAxis2
        Me.ScatterPlot5.YAxis = Me.YAxis2
        '
        'ScatterPlot6
        '
        Me.ScatterPlot6.XAxis = Me.XAxis2
        Me.ScatterPlot6.YAxis = Me.YAxis2
        '
        'ScatterPlot7
        '
        Me.ScatterPlot7.XAxis = Me.XAxis2
        Me.ScatterPlot7.YAxis = Me.YAxis2
        '
        'ScatterPlot8
        '
        Me.ScatterPlot8.XAxis = Me.XAxis2
        Me.ScatterPlot8.YAxis = Me.YAxis2
        '
        'ScatterPlot9
        '
        Me.ScatterPlot9.XAxis = Me.XAxis2
        Me.ScatterPlot9.YAxis = Me.YAxis2
        '
        'ScatterPlot10
        '
        Me.ScatterPlot10.XAxis = Me.XAxis2
        Me.ScatterPlot10.YAxis = Me.YAxis2
        '
        'ScatterPlot11
        '
        Me.ScatterPlot11.XAxis = Me.XAxis2
        Me.ScatterPlot11.YAxis = Me.YAxis2
        '
        'ScatterPlot12
        '
        Me.ScatterPlot12.XAxis = Me.XAxis2
        Me.ScatterPlot12.YAxis = Me.YAxis2
        '
        'ScatterPlot13
        '
        Me.ScatterPlot13.XAxis = Me.XAxis2
        Me.ScatterPlot13.YAxis = Me.YAxis2
        '
        'ScatterPlot14
        '
        Me.ScatterPlot14.XAxis = Me.XAxis2
        Me.ScatterPlot14.YAxis = Me.YAxis2
        '
        'ScatterPlot15
        '
        Me.ScatterPlot15.XAxis = Me.XAxis2
        Me.ScatterPlot15.YAxis = Me.YAxis2
        '
        'ScatterPlot16
        '
        Me.ScatterPlot16.XAxis = Me.XAxis2
        Me.ScatterPlot16.YAxis = Me.YAxis2
        '
        'ScatterPlot17
        '
        Me.ScatterPlot17.XAxis = Me.XAxis2
        Me.ScatterPlot17.YAxis = Me.YAxis2
        '
        'ScatterPlot18
        '
        Me.ScatterPlot18.XAxis = Me.XAxis2
        Me.ScatterPlot18.YAxis = Me.YAxis2
        '
        'ScatterPlot19
        '
        Me.ScatterPlot19.XAxis = Me.XAxis2
        Me.ScatterPlot19.YAxis = Me.YAxis2
        '
        'ScatterPlot20
        '
        Me.ScatterPlot20.XAxis = Me.XAxis2
        Me.ScatterPlot20.YAxis = Me.YAxis2
        '
        'frmScope
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1502, 836)
        Me.Controls.Add(Me.ScatterGraph)
        Me.Controls.Add(Me.cmdCustomEpoch)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.cmdScopeNextBlock)
        Me.Controls.Add(Me.cmdTest)
        Me.Controls.Add(Me.txtNavigationFeedback)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmdScopePrev)
        Me.Controls.Add(Me.cmdScopeNext)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblPan)
        Me.Controls.Add(Me.lblMouseStatus)
        Me.Controls.Add(Me.lstRTLStatistics)
        Me.Controls.Add(Me.lblCursor)
        Me.Controls.Add(Me.cmdResetPlot)
        Me.Controls.Add(Me.cmdXYCursor)
        Me.Controls.Add(Me.cmdDebug)
        Me.Controls.Add(Me.sampleWaveformGraph)
        Me.Controls.Add(Me.nobPanX)
        Me.Controls.Add(Me.nobCursorXY)
        Me.Controls.Add(Me.swi1Min)
        Me.Controls.Add(Me.swi5Min)
        Me.Controls.Add(Me.swi10Min)
        Me.Controls.Add(Me.swi15Min)
        Me.DoubleBuffered = True
        Me.Icon = CType(componentResourceManager.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmScope"
        Me.Text = "20 Channel Logic Analyser"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.sampleWaveformGraph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctnFlyOutMenu.ResumeLayout(False)
        CType(Me.XYCursor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartCursor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StopCursor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nobPanX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nobCursorXY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swi1Min, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swi5Min, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swi10Min, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.swi15Min, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScatterGraph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
