Partial Class frmLineArranger
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLineArranger))
        Dim AxisCustomDivision18 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision21 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision23 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision24 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision25 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision26 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision27 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision28 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision29 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision19 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision20 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision22 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision30 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision31 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision32 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision33 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision34 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision35 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision36 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Dim AxisCustomDivision37 As NationalInstruments.UI.AxisCustomDivision = New NationalInstruments.UI.AxisCustomDivision
        Me.cboCustomDiv19 = New System.Windows.Forms.ComboBox
        Me.cboCustomDiv18 = New System.Windows.Forms.ComboBox
        Me.cboCustomDiv17 = New System.Windows.Forms.ComboBox
        Me.cboCustomDiv16 = New System.Windows.Forms.ComboBox
        Me.cboCustomDiv15 = New System.Windows.Forms.ComboBox
        Me.cboCustomDiv14 = New System.Windows.Forms.ComboBox
        Me.cboCustomDiv13 = New System.Windows.Forms.ComboBox
        Me.cboCustomDiv12 = New System.Windows.Forms.ComboBox
        Me.cboCustomDiv11 = New System.Windows.Forms.ComboBox
        Me.cboCustomDiv10 = New System.Windows.Forms.ComboBox
        Me.cboCustomDiv9 = New System.Windows.Forms.ComboBox
        Me.cboCustomDiv8 = New System.Windows.Forms.ComboBox
        Me.cboCustomDiv7 = New System.Windows.Forms.ComboBox
        Me.cboCustomDiv6 = New System.Windows.Forms.ComboBox
        Me.cboCustomDiv5 = New System.Windows.Forms.ComboBox
        Me.cboCustomDiv4 = New System.Windows.Forms.ComboBox
        Me.cboCustomDiv3 = New System.Windows.Forms.ComboBox
        Me.cboCustomDiv2 = New System.Windows.Forms.ComboBox
        Me.cboCustomDiv1 = New System.Windows.Forms.ComboBox
        Me.cboCustomDiv0 = New System.Windows.Forms.ComboBox
        Me.rtfInstructions = New System.Windows.Forms.RichTextBox
        Me.cmdPreview = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdDone = New System.Windows.Forms.Button
        Me.ScatterGraph = New NationalInstruments.UI.WindowsForms.ScatterGraph
        Me.XyCursor1 = New NationalInstruments.UI.XYCursor
        Me.ScatterPlot1 = New NationalInstruments.UI.ScatterPlot
        Me.XAxis2 = New NationalInstruments.UI.XAxis
        Me.YAxis1 = New NationalInstruments.UI.YAxis
        Me.XyCursor2 = New NationalInstruments.UI.XYCursor
        Me.XyCursor3 = New NationalInstruments.UI.XYCursor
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
        Me.tmrScopePreview = New System.Windows.Forms.Timer(Me.components)
        CType(Me.ScatterGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XyCursor3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboCustomDiv19
        '
        Me.cboCustomDiv19.FormattingEnabled = True
        Me.cboCustomDiv19.Location = New System.Drawing.Point(5, 10)
        Me.cboCustomDiv19.Name = "cboCustomDiv19"
        Me.cboCustomDiv19.Size = New System.Drawing.Size(79, 21)
        Me.cboCustomDiv19.TabIndex = 2
        '
        'cboCustomDiv18
        '
        Me.cboCustomDiv18.FormattingEnabled = True
        Me.cboCustomDiv18.Location = New System.Drawing.Point(5, 34)
        Me.cboCustomDiv18.Name = "cboCustomDiv18"
        Me.cboCustomDiv18.Size = New System.Drawing.Size(79, 21)
        Me.cboCustomDiv18.TabIndex = 3
        '
        'cboCustomDiv17
        '
        Me.cboCustomDiv17.FormattingEnabled = True
        Me.cboCustomDiv17.Location = New System.Drawing.Point(5, 58)
        Me.cboCustomDiv17.Name = "cboCustomDiv17"
        Me.cboCustomDiv17.Size = New System.Drawing.Size(79, 21)
        Me.cboCustomDiv17.TabIndex = 4
        '
        'cboCustomDiv16
        '
        Me.cboCustomDiv16.FormattingEnabled = True
        Me.cboCustomDiv16.Location = New System.Drawing.Point(5, 82)
        Me.cboCustomDiv16.Name = "cboCustomDiv16"
        Me.cboCustomDiv16.Size = New System.Drawing.Size(79, 21)
        Me.cboCustomDiv16.TabIndex = 5
        '
        'cboCustomDiv15
        '
        Me.cboCustomDiv15.FormattingEnabled = True
        Me.cboCustomDiv15.Location = New System.Drawing.Point(5, 106)
        Me.cboCustomDiv15.Name = "cboCustomDiv15"
        Me.cboCustomDiv15.Size = New System.Drawing.Size(79, 21)
        Me.cboCustomDiv15.TabIndex = 6
        '
        'cboCustomDiv14
        '
        Me.cboCustomDiv14.FormattingEnabled = True
        Me.cboCustomDiv14.Location = New System.Drawing.Point(5, 130)
        Me.cboCustomDiv14.Name = "cboCustomDiv14"
        Me.cboCustomDiv14.Size = New System.Drawing.Size(79, 21)
        Me.cboCustomDiv14.TabIndex = 7
        '
        'cboCustomDiv13
        '
        Me.cboCustomDiv13.FormattingEnabled = True
        Me.cboCustomDiv13.Location = New System.Drawing.Point(5, 154)
        Me.cboCustomDiv13.Name = "cboCustomDiv13"
        Me.cboCustomDiv13.Size = New System.Drawing.Size(79, 21)
        Me.cboCustomDiv13.TabIndex = 8
        '
        'cboCustomDiv12
        '
        Me.cboCustomDiv12.FormattingEnabled = True
        Me.cboCustomDiv12.Location = New System.Drawing.Point(5, 178)
        Me.cboCustomDiv12.Name = "cboCustomDiv12"
        Me.cboCustomDiv12.Size = New System.Drawing.Size(79, 21)
        Me.cboCustomDiv12.TabIndex = 9
        '
        'cboCustomDiv11
        '
        Me.cboCustomDiv11.FormattingEnabled = True
        Me.cboCustomDiv11.Location = New System.Drawing.Point(5, 202)
        Me.cboCustomDiv11.Name = "cboCustomDiv11"
        Me.cboCustomDiv11.Size = New System.Drawing.Size(79, 21)
        Me.cboCustomDiv11.TabIndex = 10
        '
        'cboCustomDiv10
        '
        Me.cboCustomDiv10.FormattingEnabled = True
        Me.cboCustomDiv10.Location = New System.Drawing.Point(5, 226)
        Me.cboCustomDiv10.Name = "cboCustomDiv10"
        Me.cboCustomDiv10.Size = New System.Drawing.Size(79, 21)
        Me.cboCustomDiv10.TabIndex = 11
        '
        'cboCustomDiv9
        '
        Me.cboCustomDiv9.FormattingEnabled = True
        Me.cboCustomDiv9.Location = New System.Drawing.Point(5, 250)
        Me.cboCustomDiv9.Name = "cboCustomDiv9"
        Me.cboCustomDiv9.Size = New System.Drawing.Size(79, 21)
        Me.cboCustomDiv9.TabIndex = 12
        '
        'cboCustomDiv8
        '
        Me.cboCustomDiv8.FormattingEnabled = True
        Me.cboCustomDiv8.Location = New System.Drawing.Point(5, 274)
        Me.cboCustomDiv8.Name = "cboCustomDiv8"
        Me.cboCustomDiv8.Size = New System.Drawing.Size(79, 21)
        Me.cboCustomDiv8.TabIndex = 13
        '
        'cboCustomDiv7
        '
        Me.cboCustomDiv7.FormattingEnabled = True
        Me.cboCustomDiv7.Location = New System.Drawing.Point(5, 298)
        Me.cboCustomDiv7.Name = "cboCustomDiv7"
        Me.cboCustomDiv7.Size = New System.Drawing.Size(79, 21)
        Me.cboCustomDiv7.TabIndex = 14
        '
        'cboCustomDiv6
        '
        Me.cboCustomDiv6.FormattingEnabled = True
        Me.cboCustomDiv6.Location = New System.Drawing.Point(5, 322)
        Me.cboCustomDiv6.Name = "cboCustomDiv6"
        Me.cboCustomDiv6.Size = New System.Drawing.Size(79, 21)
        Me.cboCustomDiv6.TabIndex = 15
        '
        'cboCustomDiv5
        '
        Me.cboCustomDiv5.FormattingEnabled = True
        Me.cboCustomDiv5.Location = New System.Drawing.Point(5, 346)
        Me.cboCustomDiv5.Name = "cboCustomDiv5"
        Me.cboCustomDiv5.Size = New System.Drawing.Size(79, 21)
        Me.cboCustomDiv5.TabIndex = 16
        '
        'cboCustomDiv4
        '
        Me.cboCustomDiv4.FormattingEnabled = True
        Me.cboCustomDiv4.Location = New System.Drawing.Point(5, 370)
        Me.cboCustomDiv4.Name = "cboCustomDiv4"
        Me.cboCustomDiv4.Size = New System.Drawing.Size(79, 21)
        Me.cboCustomDiv4.TabIndex = 17
        '
        'cboCustomDiv3
        '
        Me.cboCustomDiv3.FormattingEnabled = True
        Me.cboCustomDiv3.Location = New System.Drawing.Point(5, 394)
        Me.cboCustomDiv3.Name = "cboCustomDiv3"
        Me.cboCustomDiv3.Size = New System.Drawing.Size(79, 21)
        Me.cboCustomDiv3.TabIndex = 18
        '
        'cboCustomDiv2
        '
        Me.cboCustomDiv2.FormattingEnabled = True
        Me.cboCustomDiv2.Location = New System.Drawing.Point(5, 418)
        Me.cboCustomDiv2.Name = "cboCustomDiv2"
        Me.cboCustomDiv2.Size = New System.Drawing.Size(79, 21)
        Me.cboCustomDiv2.TabIndex = 19
        '
        'cboCustomDiv1
        '
        Me.cboCustomDiv1.FormattingEnabled = True
        Me.cboCustomDiv1.Location = New System.Drawing.Point(5, 442)
        Me.cboCustomDiv1.Name = "cboCustomDiv1"
        Me.cboCustomDiv1.Size = New System.Drawing.Size(79, 21)
        Me.cboCustomDiv1.TabIndex = 20
        '
        'cboCustomDiv0
        '
        Me.cboCustomDiv0.FormattingEnabled = True
        Me.cboCustomDiv0.Location = New System.Drawing.Point(5, 466)
        Me.cboCustomDiv0.Name = "cboCustomDiv0"
        Me.cboCustomDiv0.Size = New System.Drawing.Size(79, 21)
        Me.cboCustomDiv0.TabIndex = 25
        '
        'rtfInstructions
        '
        Me.rtfInstructions.BackColor = System.Drawing.Color.White
        Me.rtfInstructions.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtfInstructions.Location = New System.Drawing.Point(743, 8)
        Me.rtfInstructions.Name = "rtfInstructions"
        Me.rtfInstructions.ReadOnly = True
        Me.rtfInstructions.Size = New System.Drawing.Size(238, 479)
        Me.rtfInstructions.TabIndex = 78
        Me.rtfInstructions.Text = resources.GetString("rtfInstructions.Text")
        '
        'cmdPreview
        '
        Me.cmdPreview.Location = New System.Drawing.Point(828, 497)
        Me.cmdPreview.Name = "cmdPreview"
        Me.cmdPreview.Size = New System.Drawing.Size(75, 23)
        Me.cmdPreview.TabIndex = 79
        Me.cmdPreview.Text = "&Apply"
        Me.cmdPreview.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(743, 497)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 80
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdDone
        '
        Me.cmdDone.Location = New System.Drawing.Point(906, 497)
        Me.cmdDone.Name = "cmdDone"
        Me.cmdDone.Size = New System.Drawing.Size(75, 23)
        Me.cmdDone.TabIndex = 81
        Me.cmdDone.Text = "&Done"
        Me.cmdDone.UseVisualStyleBackColor = True
        '
        'ScatterGraph
        '
        Me.ScatterGraph.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ScatterGraph.Cursors.AddRange(New NationalInstruments.UI.XYCursor() {Me.XyCursor1, Me.XyCursor2, Me.XyCursor3})
        Me.ScatterGraph.Location = New System.Drawing.Point(91, 7)
        Me.ScatterGraph.Name = "ScatterGraph"
        Me.ScatterGraph.Plots.AddRange(New NationalInstruments.UI.ScatterPlot() {Me.ScatterPlot1, Me.ScatterPlot2, Me.ScatterPlot3, Me.ScatterPlot4, Me.ScatterPlot5, Me.ScatterPlot6, Me.ScatterPlot7, Me.ScatterPlot8, Me.ScatterPlot9, Me.ScatterPlot10, Me.ScatterPlot11, Me.ScatterPlot12, Me.ScatterPlot13, Me.ScatterPlot14, Me.ScatterPlot15, Me.ScatterPlot16, Me.ScatterPlot17, Me.ScatterPlot18, Me.ScatterPlot19, Me.ScatterPlot20})
        Me.ScatterGraph.Size = New System.Drawing.Size(646, 512)
        Me.ScatterGraph.TabIndex = 82
        Me.ScatterGraph.UseColorGenerator = True
        Me.ScatterGraph.XAxes.AddRange(New NationalInstruments.UI.XAxis() {Me.XAxis2})
        Me.ScatterGraph.YAxes.AddRange(New NationalInstruments.UI.YAxis() {Me.YAxis1})
        Me.ScatterGraph.ZoomAnimation = False
        '
        'XyCursor1
        '
        Me.XyCursor1.Color = System.Drawing.Color.White
        Me.XyCursor1.Plot = Me.ScatterPlot1
        Me.XyCursor1.SnapMode = NationalInstruments.UI.CursorSnapMode.NearestPoint
        Me.XyCursor1.Visible = False
        '
        'ScatterPlot1
        '
        Me.ScatterPlot1.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot1.XAxis = Me.XAxis2
        Me.ScatterPlot1.YAxis = Me.YAxis1
        '
        'XAxis2
        '
        Me.XAxis2.InteractionMode = NationalInstruments.UI.ScaleInteractionMode.None
        CType(Me.XAxis2.MajorDivisions, NationalInstruments.UI.ScaleLabeledDivisions).LabelFormat = New NationalInstruments.UI.FormatString(NationalInstruments.UI.FormatStringMode.Numeric, "########")
        Me.XAxis2.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.XAxis2.Range = New NationalInstruments.UI.Range(0, 30000)
        '
        'YAxis1
        '
        AxisCustomDivision18.Value = 2
        AxisCustomDivision21.Value = 5
        AxisCustomDivision23.Value = 8
        AxisCustomDivision24.Value = 11
        AxisCustomDivision25.Value = 14
        AxisCustomDivision26.Value = 17
        AxisCustomDivision27.Value = 20
        AxisCustomDivision28.Value = 23
        AxisCustomDivision29.Value = 26
        AxisCustomDivision19.Value = 29
        AxisCustomDivision20.Value = 32
        AxisCustomDivision22.Value = 35
        AxisCustomDivision30.Value = 38
        AxisCustomDivision31.Value = 41
        AxisCustomDivision32.Value = 44
        AxisCustomDivision33.Value = 47
        AxisCustomDivision34.Value = 50
        AxisCustomDivision35.Value = 53
        AxisCustomDivision36.Value = 56
        AxisCustomDivision37.Value = 59
        Me.YAxis1.CustomDivisions.AddRange(New NationalInstruments.UI.AxisCustomDivision() {AxisCustomDivision18, AxisCustomDivision21, AxisCustomDivision23, AxisCustomDivision24, AxisCustomDivision25, AxisCustomDivision26, AxisCustomDivision27, AxisCustomDivision28, AxisCustomDivision29, AxisCustomDivision19, AxisCustomDivision20, AxisCustomDivision22, AxisCustomDivision30, AxisCustomDivision31, AxisCustomDivision32, AxisCustomDivision33, AxisCustomDivision34, AxisCustomDivision35, AxisCustomDivision36, AxisCustomDivision37})
        Me.YAxis1.InteractionMode = NationalInstruments.UI.ScaleInteractionMode.None
        CType(Me.YAxis1.MajorDivisions, NationalInstruments.UI.ScaleLabeledDivisions).LabelVisible = False
        CType(Me.YAxis1.MajorDivisions, NationalInstruments.UI.ScaleDivisions).TickVisible = False
        Me.YAxis1.Mode = NationalInstruments.UI.AxisMode.Fixed
        Me.YAxis1.Range = New NationalInstruments.UI.Range(0, 60)
        '
        'XyCursor2
        '
        Me.XyCursor2.Color = System.Drawing.Color.White
        Me.XyCursor2.Plot = Me.ScatterPlot1
        Me.XyCursor2.SnapMode = NationalInstruments.UI.CursorSnapMode.NearestPoint
        Me.XyCursor2.Visible = False
        '
        'XyCursor3
        '
        Me.XyCursor3.Color = System.Drawing.Color.White
        Me.XyCursor3.Plot = Me.ScatterPlot1
        Me.XyCursor3.SnapMode = NationalInstruments.UI.CursorSnapMode.NearestPoint
        Me.XyCursor3.Visible = False
        Me.XyCursor3.XPosition = 10
        Me.XyCursor3.YPosition = 10
        '
        'ScatterPlot2
        '
        Me.ScatterPlot2.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot2.XAxis = Me.XAxis2
        Me.ScatterPlot2.YAxis = Me.YAxis1
        '
        'ScatterPlot3
        '
        Me.ScatterPlot3.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot3.XAxis = Me.XAxis2
        Me.ScatterPlot3.YAxis = Me.YAxis1
        '
        'ScatterPlot4
        '
        Me.ScatterPlot4.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot4.XAxis = Me.XAxis2
        Me.ScatterPlot4.YAxis = Me.YAxis1
        '
        'ScatterPlot5
        '
        Me.ScatterPlot5.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot5.XAxis = Me.XAxis2
        Me.ScatterPlot5.YAxis = Me.YAxis1
        '
        'ScatterPlot6
        '
        Me.ScatterPlot6.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot6.XAxis = Me.XAxis2
        Me.ScatterPlot6.YAxis = Me.YAxis1
        '
        'ScatterPlot7
        '
        Me.ScatterPlot7.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot7.XAxis = Me.XAxis2
        Me.ScatterPlot7.YAxis = Me.YAxis1
        '
        'ScatterPlot8
        '
        Me.ScatterPlot8.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot8.XAxis = Me.XAxis2
        Me.ScatterPlot8.YAxis = Me.YAxis1
        '
        'ScatterPlot9
        '
        Me.ScatterPlot9.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot9.XAxis = Me.XAxis2
        Me.ScatterPlot9.YAxis = Me.YAxis1
        '
        'ScatterPlot10
        '
        Me.ScatterPlot10.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot10.XAxis = Me.XAxis2
        Me.ScatterPlot10.YAxis = Me.YAxis1
        '
        'ScatterPlot11
        '
        Me.ScatterPlot11.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot11.XAxis = Me.XAxis2
        Me.ScatterPlot11.YAxis = Me.YAxis1
        '
        'ScatterPlot12
        '
        Me.ScatterPlot12.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot12.XAxis = Me.XAxis2
        Me.ScatterPlot12.YAxis = Me.YAxis1
        '
        'ScatterPlot13
        '
        Me.ScatterPlot13.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot13.XAxis = Me.XAxis2
        Me.ScatterPlot13.YAxis = Me.YAxis1
        '
        'ScatterPlot14
        '
        Me.ScatterPlot14.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot14.XAxis = Me.XAxis2
        Me.ScatterPlot14.YAxis = Me.YAxis1
        '
        'ScatterPlot15
        '
        Me.ScatterPlot15.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot15.XAxis = Me.XAxis2
        Me.ScatterPlot15.YAxis = Me.YAxis1
        '
        'ScatterPlot16
        '
        Me.ScatterPlot16.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot16.XAxis = Me.XAxis2
        Me.ScatterPlot16.YAxis = Me.YAxis1
        '
        'ScatterPlot17
        '
        Me.ScatterPlot17.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot17.XAxis = Me.XAxis2
        Me.ScatterPlot17.YAxis = Me.YAxis1
        '
        'ScatterPlot18
        '
        Me.ScatterPlot18.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot18.XAxis = Me.XAxis2
        Me.ScatterPlot18.YAxis = Me.YAxis1
        '
        'ScatterPlot19
        '
        Me.ScatterPlot19.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot19.XAxis = Me.XAxis2
        Me.ScatterPlot19.YAxis = Me.YAxis1
        '
        'ScatterPlot20
        '
        Me.ScatterPlot20.LineStep = NationalInstruments.UI.LineStep.XYStep
        Me.ScatterPlot20.XAxis = Me.XAxis2
        Me.ScatterPlot20.YAxis = Me.YAxis1
        '
        'tmrScopePreview
        '
        Me.tmrScopePreview.Interval = 250
        '
        'frmLineArranger
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(988, 532)
        Me.Controls.Add(Me.cmdDone)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdPreview)
        Me.Controls.Add(Me.rtfInstructions)
        Me.Controls.Add(Me.cboCustomDiv0)
        Me.Controls.Add(Me.cboCustomDiv1)
        Me.Controls.Add(Me.cboCustomDiv2)
        Me.Controls.Add(Me.cboCustomDiv3)
        Me.Controls.Add(Me.cboCustomDiv4)
        Me.Controls.Add(Me.cboCustomDiv5)
        Me.Controls.Add(Me.cboCustomDiv6)
        Me.Controls.Add(Me.cboCustomDiv7)
        Me.Controls.Add(Me.cboCustomDiv8)
        Me.Controls.Add(Me.cboCustomDiv9)
        Me.Controls.Add(Me.cboCustomDiv10)
        Me.Controls.Add(Me.cboCustomDiv11)
        Me.Controls.Add(Me.cboCustomDiv12)
        Me.Controls.Add(Me.cboCustomDiv13)
        Me.Controls.Add(Me.cboCustomDiv14)
        Me.Controls.Add(Me.cboCustomDiv15)
        Me.Controls.Add(Me.cboCustomDiv16)
        Me.Controls.Add(Me.cboCustomDiv17)
        Me.Controls.Add(Me.cboCustomDiv18)
        Me.Controls.Add(Me.cboCustomDiv19)
        Me.Controls.Add(Me.ScatterGraph)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLineArranger"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Line Arranger"
        CType(Me.ScatterGraph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XyCursor3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
