Partial Class frmEG
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEG))
        Me.staStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tooStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.prgRunTime = New System.Windows.Forms.ToolStripProgressBar()
        Me.rtbReceived = New System.Windows.Forms.RichTextBox()
        Me.comPort = New System.IO.Ports.SerialPort(Me.components)
        Me.tmrRunTime = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblSoakRate = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblSamplesTaken = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblEventsDetected = New System.Windows.Forms.Label()
        Me.lblCaptureRuntime = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.rtfInstructions = New System.Windows.Forms.RichTextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblSecs = New System.Windows.Forms.Label()
        Me.lblMins = New System.Windows.Forms.Label()
        Me.lblHours = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblEventsToGenerate = New System.Windows.Forms.Label()
        Me.numRunTimeInSecs = New System.Windows.Forms.NumericUpDown()
        Me.cmdProgramJALROTEC = New System.Windows.Forms.Button()
        Me.cmdAbort = New System.Windows.Forms.Button()
        Me.cmdStart = New System.Windows.Forms.Button()
        Me.cmdDone = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.sprEG = New System.Windows.Forms.DataGridView()
        Me.cmdAutoSequenceGenerator = New System.Windows.Forms.Button()
        Me.cmdClearMemory = New System.Windows.Forms.Button()
        Me.grpASG = New System.Windows.Forms.GroupBox()
        Me.Led5 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led4 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led3 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led8 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led7 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led6 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledASC1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledASC2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ledASC3 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.numNoOfActiveEvents = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ledASC4 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledAud1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledAud2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.numOffEventDuration = New System.Windows.Forms.NumericUpDown()
        Me.ledTTL2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.numOnEventDuation = New System.Windows.Forms.NumericUpDown()
        Me.ledTTL1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdGenerate = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtPortValue = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ledMemoryFull = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledMemoryEmpty = New NationalInstruments.UI.WindowsForms.Led()
        Me.tmrCommandConf = New System.Windows.Forms.Timer(Me.components)
        Me.grpDebug = New System.Windows.Forms.GroupBox()
        Me.chkShowSerialStream = New System.Windows.Forms.CheckBox()
        Me.txtOffPortValue = New System.Windows.Forms.TextBox()
        Me.txtRunTimeInSecs = New System.Windows.Forms.TextBox()
        Me.cmdDebugInfo = New System.Windows.Forms.Button()
        Me.cmdCopyDebugInfo = New System.Windows.Forms.Button()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.VideoHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ASGToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.tmrSerialCheck = New System.Windows.Forms.Timer(Me.components)
        Me.tmrDone = New System.Windows.Forms.Timer(Me.components)
        Me.staStatusStrip.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.numRunTimeInSecs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.sprEG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpASG.SuspendLayout()
        CType(Me.Led5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledASC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledASC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledASC3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numNoOfActiveEvents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledASC4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledAud1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledAud2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numOffEventDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTL2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numOnEventDuation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledMemoryFull, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledMemoryEmpty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDebug.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'staStatusStrip
        '
        Me.staStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.tooStatus, Me.prgRunTime})
        Me.staStatusStrip.Location = New System.Drawing.Point(0, 520)
        Me.staStatusStrip.Name = "staStatusStrip"
        Me.staStatusStrip.Size = New System.Drawing.Size(988, 22)
        Me.staStatusStrip.TabIndex = 26
        Me.staStatusStrip.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel1.Text = "Status:"
        '
        'tooStatus
        '
        Me.tooStatus.Name = "tooStatus"
        Me.tooStatus.Size = New System.Drawing.Size(705, 17)
        Me.tooStatus.Spring = True
        Me.tooStatus.Text = "Ready"
        Me.tooStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'prgRunTime
        '
        Me.prgRunTime.MarqueeAnimationSpeed = 50
        Me.prgRunTime.Name = "prgRunTime"
        Me.prgRunTime.Size = New System.Drawing.Size(600, 16)
        '
        'rtbReceived
        '
        Me.rtbReceived.Location = New System.Drawing.Point(7, 73)
        Me.rtbReceived.Name = "rtbReceived"
        Me.rtbReceived.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.rtbReceived.Size = New System.Drawing.Size(257, 314)
        Me.rtbReceived.TabIndex = 27
        Me.rtbReceived.Text = ""
        '
        'comPort
        '
        Me.comPort.BaudRate = 19200
        '
        'tmrRunTime
        '
        Me.tmrRunTime.Interval = 1000
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblSoakRate)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.lblSamplesTaken)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.lblEventsDetected)
        Me.GroupBox2.Controls.Add(Me.lblCaptureRuntime)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Location = New System.Drawing.Point(600, 244)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(380, 67)
        Me.GroupBox2.TabIndex = 39
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Last response sequence statistics"
        '
        'lblSoakRate
        '
        Me.lblSoakRate.Location = New System.Drawing.Point(279, 44)
        Me.lblSoakRate.Name = "lblSoakRate"
        Me.lblSoakRate.Size = New System.Drawing.Size(84, 14)
        Me.lblSoakRate.TabIndex = 9
        Me.lblSoakRate.Text = "0"
        Me.lblSoakRate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(203, 44)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(53, 13)
        Me.Label15.TabIndex = 8
        Me.Label15.Text = "Soak rate"
        '
        'lblSamplesTaken
        '
        Me.lblSamplesTaken.Location = New System.Drawing.Point(120, 44)
        Me.lblSamplesTaken.Name = "lblSamplesTaken"
        Me.lblSamplesTaken.Size = New System.Drawing.Size(66, 13)
        Me.lblSamplesTaken.TabIndex = 7
        Me.lblSamplesTaken.Text = "0"
        Me.lblSamplesTaken.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 44)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 13)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Samples taken"
        '
        'lblEventsDetected
        '
        Me.lblEventsDetected.Location = New System.Drawing.Point(315, 22)
        Me.lblEventsDetected.Name = "lblEventsDetected"
        Me.lblEventsDetected.Size = New System.Drawing.Size(48, 13)
        Me.lblEventsDetected.TabIndex = 3
        Me.lblEventsDetected.Text = "0"
        Me.lblEventsDetected.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCaptureRuntime
        '
        Me.lblCaptureRuntime.Location = New System.Drawing.Point(130, 22)
        Me.lblCaptureRuntime.Name = "lblCaptureRuntime"
        Me.lblCaptureRuntime.Size = New System.Drawing.Size(56, 13)
        Me.lblCaptureRuntime.TabIndex = 2
        Me.lblCaptureRuntime.Text = "0"
        Me.lblCaptureRuntime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(203, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(91, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Events generated"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(126, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Sequence runtime (Secs)"
        '
        'rtfInstructions
        '
        Me.rtfInstructions.BackColor = System.Drawing.Color.White
        Me.rtfInstructions.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtfInstructions.Location = New System.Drawing.Point(600, 66)
        Me.rtfInstructions.Name = "rtfInstructions"
        Me.rtfInstructions.ReadOnly = True
        Me.rtfInstructions.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtfInstructions.Size = New System.Drawing.Size(380, 170)
        Me.rtfInstructions.TabIndex = 40
        Me.rtfInstructions.Text = resources.GetString("rtfInstructions.Text")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblSecs)
        Me.GroupBox3.Controls.Add(Me.lblMins)
        Me.GroupBox3.Controls.Add(Me.lblHours)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Location = New System.Drawing.Point(600, 418)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(380, 63)
        Me.GroupBox3.TabIndex = 41
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Settings for this sequence"
        '
        'lblSecs
        '
        Me.lblSecs.BackColor = System.Drawing.Color.White
        Me.lblSecs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSecs.Location = New System.Drawing.Point(235, 35)
        Me.lblSecs.Name = "lblSecs"
        Me.lblSecs.Size = New System.Drawing.Size(32, 18)
        Me.lblSecs.TabIndex = 54
        Me.lblSecs.Text = "0"
        Me.lblSecs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMins
        '
        Me.lblMins.BackColor = System.Drawing.Color.White
        Me.lblMins.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMins.Location = New System.Drawing.Point(181, 35)
        Me.lblMins.Name = "lblMins"
        Me.lblMins.Size = New System.Drawing.Size(32, 18)
        Me.lblMins.TabIndex = 53
        Me.lblMins.Text = "0"
        Me.lblMins.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHours
        '
        Me.lblHours.BackColor = System.Drawing.Color.White
        Me.lblHours.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHours.Location = New System.Drawing.Point(127, 35)
        Me.lblHours.Name = "lblHours"
        Me.lblHours.Size = New System.Drawing.Size(32, 18)
        Me.lblHours.TabIndex = 52
        Me.lblHours.Text = "0"
        Me.lblHours.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(232, 19)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(31, 13)
        Me.Label9.TabIndex = 51
        Me.Label9.Text = "Secs"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(181, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 50
        Me.Label4.Text = "Mins"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(124, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 13)
        Me.Label5.TabIndex = 49
        Me.Label5.Text = "Hrs"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(6, 34)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(115, 26)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "Generation time limit"
        '
        'lblEventsToGenerate
        '
        Me.lblEventsToGenerate.Location = New System.Drawing.Point(140, 21)
        Me.lblEventsToGenerate.Name = "lblEventsToGenerate"
        Me.lblEventsToGenerate.Size = New System.Drawing.Size(45, 13)
        Me.lblEventsToGenerate.TabIndex = 48
        Me.lblEventsToGenerate.Text = "0"
        Me.lblEventsToGenerate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'numRunTimeInSecs
        '
        Me.numRunTimeInSecs.Location = New System.Drawing.Point(122, 22)
        Me.numRunTimeInSecs.Maximum = New Decimal(New Integer() {86400, 0, 0, 0})
        Me.numRunTimeInSecs.Name = "numRunTimeInSecs"
        Me.numRunTimeInSecs.Size = New System.Drawing.Size(77, 20)
        Me.numRunTimeInSecs.TabIndex = 39
        Me.numRunTimeInSecs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdProgramJALROTEC
        '
        Me.cmdProgramJALROTEC.Enabled = False
        Me.cmdProgramJALROTEC.Location = New System.Drawing.Point(396, 490)
        Me.cmdProgramJALROTEC.Name = "cmdProgramJALROTEC"
        Me.cmdProgramJALROTEC.Size = New System.Drawing.Size(90, 23)
        Me.cmdProgramJALROTEC.TabIndex = 45
        Me.cmdProgramJALROTEC.Text = "&Program JALROTEC"
        Me.cmdProgramJALROTEC.UseVisualStyleBackColor = True
        '
        'cmdAbort
        '
        Me.cmdAbort.Enabled = False
        Me.cmdAbort.Location = New System.Drawing.Point(794, 490)
        Me.cmdAbort.Name = "cmdAbort"
        Me.cmdAbort.Size = New System.Drawing.Size(90, 23)
        Me.cmdAbort.TabIndex = 43
        Me.cmdAbort.Text = "&Abort"
        Me.cmdAbort.UseVisualStyleBackColor = True
        '
        'cmdStart
        '
        Me.cmdStart.Enabled = False
        Me.cmdStart.Location = New System.Drawing.Point(492, 490)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(90, 23)
        Me.cmdStart.TabIndex = 42
        Me.cmdStart.Text = "&Start"
        Me.cmdStart.UseVisualStyleBackColor = True
        '
        'cmdDone
        '
        Me.cmdDone.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdDone.Location = New System.Drawing.Point(890, 490)
        Me.cmdDone.Name = "cmdDone"
        Me.cmdDone.Size = New System.Drawing.Size(90, 23)
        Me.cmdDone.TabIndex = 0
        Me.cmdDone.Text = "&Done"
        Me.cmdDone.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.sprEG)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 63)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(585, 418)
        Me.GroupBox4.TabIndex = 42
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Response sequence to generate"
        '
        'sprEG
        '
        Me.sprEG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.sprEG.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.sprEG.Location = New System.Drawing.Point(6, 19)
        Me.sprEG.Name = "sprEG"
        Me.sprEG.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.sprEG.Size = New System.Drawing.Size(573, 389)
        Me.sprEG.TabIndex = 44
        '
        'cmdAutoSequenceGenerator
        '
        Me.cmdAutoSequenceGenerator.Location = New System.Drawing.Point(4, 489)
        Me.cmdAutoSequenceGenerator.Name = "cmdAutoSequenceGenerator"
        Me.cmdAutoSequenceGenerator.Size = New System.Drawing.Size(184, 23)
        Me.cmdAutoSequenceGenerator.TabIndex = 83
        Me.cmdAutoSequenceGenerator.Text = "Auto Sequence &Generator"
        Me.cmdAutoSequenceGenerator.UseVisualStyleBackColor = True
        '
        'cmdClearMemory
        '
        Me.cmdClearMemory.Location = New System.Drawing.Point(300, 490)
        Me.cmdClearMemory.Name = "cmdClearMemory"
        Me.cmdClearMemory.Size = New System.Drawing.Size(90, 23)
        Me.cmdClearMemory.TabIndex = 47
        Me.cmdClearMemory.Text = "&Clear JALROTEC"
        Me.cmdClearMemory.UseVisualStyleBackColor = True
        '
        'grpASG
        '
        Me.grpASG.Controls.Add(Me.Led5)
        Me.grpASG.Controls.Add(Me.Led4)
        Me.grpASG.Controls.Add(Me.Led3)
        Me.grpASG.Controls.Add(Me.Led1)
        Me.grpASG.Controls.Add(Me.Led8)
        Me.grpASG.Controls.Add(Me.Led7)
        Me.grpASG.Controls.Add(Me.Led6)
        Me.grpASG.Controls.Add(Me.Led2)
        Me.grpASG.Controls.Add(Me.ledASC1)
        Me.grpASG.Controls.Add(Me.ledASC2)
        Me.grpASG.Controls.Add(Me.Label12)
        Me.grpASG.Controls.Add(Me.ledASC3)
        Me.grpASG.Controls.Add(Me.Label3)
        Me.grpASG.Controls.Add(Me.Label13)
        Me.grpASG.Controls.Add(Me.numNoOfActiveEvents)
        Me.grpASG.Controls.Add(Me.Label1)
        Me.grpASG.Controls.Add(Me.ledASC4)
        Me.grpASG.Controls.Add(Me.ledAud1)
        Me.grpASG.Controls.Add(Me.ledAud2)
        Me.grpASG.Controls.Add(Me.numOffEventDuration)
        Me.grpASG.Controls.Add(Me.ledTTL2)
        Me.grpASG.Controls.Add(Me.numOnEventDuation)
        Me.grpASG.Controls.Add(Me.ledTTL1)
        Me.grpASG.Controls.Add(Me.cmdCancel)
        Me.grpASG.Controls.Add(Me.cmdGenerate)
        Me.grpASG.Controls.Add(Me.PictureBox1)
        Me.grpASG.Location = New System.Drawing.Point(6, 63)
        Me.grpASG.Name = "grpASG"
        Me.grpASG.Size = New System.Drawing.Size(585, 449)
        Me.grpASG.TabIndex = 43
        Me.grpASG.TabStop = False
        Me.grpASG.Text = "Auto sequence generator"
        Me.grpASG.Visible = False
        '
        'Led5
        '
        Me.Led5.BackColor = System.Drawing.Color.White
        Me.Led5.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led5.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led5.Location = New System.Drawing.Point(373, 331)
        Me.Led5.Name = "Led5"
        Me.Led5.OffColor = System.Drawing.Color.DarkRed
        Me.Led5.OnColor = System.Drawing.Color.Red
        Me.Led5.Size = New System.Drawing.Size(28, 28)
        Me.Led5.TabIndex = 58
        '
        'Led4
        '
        Me.Led4.BackColor = System.Drawing.Color.White
        Me.Led4.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led4.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led4.Location = New System.Drawing.Point(397, 331)
        Me.Led4.Name = "Led4"
        Me.Led4.OffColor = System.Drawing.Color.DarkRed
        Me.Led4.OnColor = System.Drawing.Color.Red
        Me.Led4.Size = New System.Drawing.Size(28, 28)
        Me.Led4.TabIndex = 57
        '
        'Led3
        '
        Me.Led3.BackColor = System.Drawing.Color.White
        Me.Led3.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led3.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led3.Location = New System.Drawing.Point(421, 331)
        Me.Led3.Name = "Led3"
        Me.Led3.OffColor = System.Drawing.Color.DarkRed
        Me.Led3.OnColor = System.Drawing.Color.Red
        Me.Led3.Size = New System.Drawing.Size(28, 28)
        Me.Led3.TabIndex = 56
        '
        'Led1
        '
        Me.Led1.BackColor = System.Drawing.Color.White
        Me.Led1.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led1.Location = New System.Drawing.Point(469, 331)
        Me.Led1.Name = "Led1"
        Me.Led1.OffColor = System.Drawing.Color.DarkRed
        Me.Led1.OnColor = System.Drawing.Color.Red
        Me.Led1.Size = New System.Drawing.Size(28, 28)
        Me.Led1.TabIndex = 54
        '
        'Led8
        '
        Me.Led8.BackColor = System.Drawing.Color.White
        Me.Led8.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led8.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led8.Location = New System.Drawing.Point(300, 331)
        Me.Led8.Name = "Led8"
        Me.Led8.OffColor = System.Drawing.Color.DarkRed
        Me.Led8.OnColor = System.Drawing.Color.Red
        Me.Led8.Size = New System.Drawing.Size(28, 28)
        Me.Led8.TabIndex = 61
        '
        'Led7
        '
        Me.Led7.BackColor = System.Drawing.Color.White
        Me.Led7.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led7.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led7.Location = New System.Drawing.Point(324, 331)
        Me.Led7.Name = "Led7"
        Me.Led7.OffColor = System.Drawing.Color.DarkRed
        Me.Led7.OnColor = System.Drawing.Color.Red
        Me.Led7.Size = New System.Drawing.Size(28, 28)
        Me.Led7.TabIndex = 60
        '
        'Led6
        '
        Me.Led6.BackColor = System.Drawing.Color.White
        Me.Led6.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led6.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led6.Location = New System.Drawing.Point(349, 331)
        Me.Led6.Name = "Led6"
        Me.Led6.OffColor = System.Drawing.Color.DarkRed
        Me.Led6.OnColor = System.Drawing.Color.Red
        Me.Led6.Size = New System.Drawing.Size(28, 28)
        Me.Led6.TabIndex = 59
        '
        'Led2
        '
        Me.Led2.BackColor = System.Drawing.Color.White
        Me.Led2.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.Led2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led2.Location = New System.Drawing.Point(445, 331)
        Me.Led2.Name = "Led2"
        Me.Led2.OffColor = System.Drawing.Color.DarkRed
        Me.Led2.OnColor = System.Drawing.Color.Red
        Me.Led2.Size = New System.Drawing.Size(28, 28)
        Me.Led2.TabIndex = 55
        '
        'ledASC1
        '
        Me.ledASC1.BackColor = System.Drawing.Color.White
        Me.ledASC1.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.ledASC1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledASC1.Location = New System.Drawing.Point(274, 125)
        Me.ledASC1.Name = "ledASC1"
        Me.ledASC1.OffColor = System.Drawing.Color.DarkRed
        Me.ledASC1.OnColor = System.Drawing.Color.Red
        Me.ledASC1.Size = New System.Drawing.Size(28, 28)
        Me.ledASC1.TabIndex = 21
        '
        'ledASC2
        '
        Me.ledASC2.BackColor = System.Drawing.Color.White
        Me.ledASC2.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.ledASC2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledASC2.Location = New System.Drawing.Point(251, 125)
        Me.ledASC2.Name = "ledASC2"
        Me.ledASC2.OffColor = System.Drawing.Color.DarkRed
        Me.ledASC2.OnColor = System.Drawing.Color.Red
        Me.ledASC2.Size = New System.Drawing.Size(28, 28)
        Me.ledASC2.TabIndex = 22
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(143, 81)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(126, 13)
        Me.Label12.TabIndex = 51
        Me.Label12.Text = "Max 600,000 mS | 10 min"
        '
        'ledASC3
        '
        Me.ledASC3.BackColor = System.Drawing.Color.White
        Me.ledASC3.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.ledASC3.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledASC3.Location = New System.Drawing.Point(227, 125)
        Me.ledASC3.Name = "ledASC3"
        Me.ledASC3.OffColor = System.Drawing.Color.DarkRed
        Me.ledASC3.OnColor = System.Drawing.Color.Red
        Me.ledASC3.Size = New System.Drawing.Size(28, 28)
        Me.ledASC3.TabIndex = 23
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(334, 209)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(126, 13)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "Max 600,000 mS | 10 min"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(517, 73)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 13)
        Me.Label13.TabIndex = 52
        Me.Label13.Text = "Max 100"
        '
        'numNoOfActiveEvents
        '
        Me.numNoOfActiveEvents.Location = New System.Drawing.Point(469, 50)
        Me.numNoOfActiveEvents.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.numNoOfActiveEvents.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numNoOfActiveEvents.Name = "numNoOfActiveEvents"
        Me.numNoOfActiveEvents.Size = New System.Drawing.Size(96, 20)
        Me.numNoOfActiveEvents.TabIndex = 39
        Me.numNoOfActiveEvents.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numNoOfActiveEvents.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(376, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 26)
        Me.Label1.TabIndex = 53
        Me.Label1.Text = "No. of response" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "pairs  to generate"
        '
        'ledASC4
        '
        Me.ledASC4.BackColor = System.Drawing.Color.White
        Me.ledASC4.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.ledASC4.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledASC4.Location = New System.Drawing.Point(203, 125)
        Me.ledASC4.Name = "ledASC4"
        Me.ledASC4.OffColor = System.Drawing.Color.DarkRed
        Me.ledASC4.OnColor = System.Drawing.Color.Red
        Me.ledASC4.Size = New System.Drawing.Size(28, 28)
        Me.ledASC4.TabIndex = 24
        '
        'ledAud1
        '
        Me.ledAud1.BackColor = System.Drawing.Color.White
        Me.ledAud1.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.ledAud1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledAud1.Location = New System.Drawing.Point(179, 125)
        Me.ledAud1.Name = "ledAud1"
        Me.ledAud1.OffColor = System.Drawing.Color.DarkRed
        Me.ledAud1.OnColor = System.Drawing.Color.Red
        Me.ledAud1.Size = New System.Drawing.Size(28, 28)
        Me.ledAud1.TabIndex = 25
        '
        'ledAud2
        '
        Me.ledAud2.BackColor = System.Drawing.Color.White
        Me.ledAud2.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.ledAud2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledAud2.Location = New System.Drawing.Point(156, 125)
        Me.ledAud2.Name = "ledAud2"
        Me.ledAud2.OffColor = System.Drawing.Color.DarkRed
        Me.ledAud2.OnColor = System.Drawing.Color.Red
        Me.ledAud2.Size = New System.Drawing.Size(28, 28)
        Me.ledAud2.TabIndex = 26
        '
        'numOffEventDuration
        '
        Me.numOffEventDuration.Location = New System.Drawing.Point(337, 186)
        Me.numOffEventDuration.Maximum = New Decimal(New Integer() {600000, 0, 0, 0})
        Me.numOffEventDuration.Name = "numOffEventDuration"
        Me.numOffEventDuration.Size = New System.Drawing.Size(120, 20)
        Me.numOffEventDuration.TabIndex = 41
        Me.numOffEventDuration.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numOffEventDuration.Value = New Decimal(New Integer() {300, 0, 0, 0})
        '
        'ledTTL2
        '
        Me.ledTTL2.BackColor = System.Drawing.Color.White
        Me.ledTTL2.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.ledTTL2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTL2.Location = New System.Drawing.Point(108, 125)
        Me.ledTTL2.Name = "ledTTL2"
        Me.ledTTL2.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTL2.OnColor = System.Drawing.Color.Red
        Me.ledTTL2.Size = New System.Drawing.Size(28, 28)
        Me.ledTTL2.TabIndex = 28
        '
        'numOnEventDuation
        '
        Me.numOnEventDuation.Location = New System.Drawing.Point(144, 58)
        Me.numOnEventDuation.Maximum = New Decimal(New Integer() {600000, 0, 0, 0})
        Me.numOnEventDuation.Name = "numOnEventDuation"
        Me.numOnEventDuation.Size = New System.Drawing.Size(120, 20)
        Me.numOnEventDuation.TabIndex = 40
        Me.numOnEventDuation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numOnEventDuation.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'ledTTL1
        '
        Me.ledTTL1.BackColor = System.Drawing.Color.White
        Me.ledTTL1.InteractionMode = CType(0, NationalInstruments.UI.BooleanInteractionMode)
        Me.ledTTL1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTL1.Location = New System.Drawing.Point(132, 125)
        Me.ledTTL1.Name = "ledTTL1"
        Me.ledTTL1.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTL1.OnColor = System.Drawing.Color.Red
        Me.ledTTL1.Size = New System.Drawing.Size(28, 28)
        Me.ledTTL1.TabIndex = 27
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(390, 417)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(90, 23)
        Me.cmdCancel.TabIndex = 42
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdGenerate
        '
        Me.cmdGenerate.Location = New System.Drawing.Point(486, 417)
        Me.cmdGenerate.Name = "cmdGenerate"
        Me.cmdGenerate.Size = New System.Drawing.Size(90, 23)
        Me.cmdGenerate.TabIndex = 37
        Me.cmdGenerate.Text = "Generate"
        Me.cmdGenerate.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(7, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(566, 364)
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        '
        'txtPortValue
        '
        Me.txtPortValue.Location = New System.Drawing.Point(7, 22)
        Me.txtPortValue.Name = "txtPortValue"
        Me.txtPortValue.Size = New System.Drawing.Size(109, 20)
        Me.txtPortValue.TabIndex = 30
        Me.txtPortValue.TabStop = False
        Me.txtPortValue.Text = "00000000"
        Me.txtPortValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.ledMemoryFull)
        Me.GroupBox1.Controls.Add(Me.ledMemoryEmpty)
        Me.GroupBox1.Location = New System.Drawing.Point(600, 366)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(381, 46)
        Me.GroupBox1.TabIndex = 43
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "JALROTEC internal memory status"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(9, 15)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(33, 26)
        Me.PictureBox2.TabIndex = 51
        Me.PictureBox2.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(146, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 13)
        Me.Label10.TabIndex = 46
        Me.Label10.Text = "Ready"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(77, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(23, 13)
        Me.Label11.TabIndex = 45
        Me.Label11.Text = "Full"
        '
        'ledMemoryFull
        '
        Me.ledMemoryFull.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledMemoryFull.Location = New System.Drawing.Point(54, 16)
        Me.ledMemoryFull.Name = "ledMemoryFull"
        Me.ledMemoryFull.OffColor = System.Drawing.Color.DarkRed
        Me.ledMemoryFull.OnColor = System.Drawing.Color.Red
        Me.ledMemoryFull.Size = New System.Drawing.Size(28, 28)
        Me.ledMemoryFull.TabIndex = 44
        Me.ledMemoryFull.Value = True
        '
        'ledMemoryEmpty
        '
        Me.ledMemoryEmpty.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledMemoryEmpty.Location = New System.Drawing.Point(122, 16)
        Me.ledMemoryEmpty.Name = "ledMemoryEmpty"
        Me.ledMemoryEmpty.Size = New System.Drawing.Size(28, 28)
        Me.ledMemoryEmpty.TabIndex = 43
        '
        'tmrCommandConf
        '
        Me.tmrCommandConf.Interval = 250
        '
        'grpDebug
        '
        Me.grpDebug.Controls.Add(Me.chkShowSerialStream)
        Me.grpDebug.Controls.Add(Me.txtOffPortValue)
        Me.grpDebug.Controls.Add(Me.txtRunTimeInSecs)
        Me.grpDebug.Controls.Add(Me.cmdDebugInfo)
        Me.grpDebug.Controls.Add(Me.cmdCopyDebugInfo)
        Me.grpDebug.Controls.Add(Me.rtbReceived)
        Me.grpDebug.Controls.Add(Me.numRunTimeInSecs)
        Me.grpDebug.Controls.Add(Me.txtPortValue)
        Me.grpDebug.Location = New System.Drawing.Point(996, 63)
        Me.grpDebug.Name = "grpDebug"
        Me.grpDebug.Size = New System.Drawing.Size(270, 450)
        Me.grpDebug.TabIndex = 48
        Me.grpDebug.TabStop = False
        Me.grpDebug.Text = "Debugging information"
        '
        'chkShowSerialStream
        '
        Me.chkShowSerialStream.AutoSize = True
        Me.chkShowSerialStream.Location = New System.Drawing.Point(7, 427)
        Me.chkShowSerialStream.Name = "chkShowSerialStream"
        Me.chkShowSerialStream.Size = New System.Drawing.Size(118, 17)
        Me.chkShowSerialStream.TabIndex = 84
        Me.chkShowSerialStream.Text = "Show Serial Stream"
        Me.chkShowSerialStream.UseVisualStyleBackColor = True
        '
        'txtOffPortValue
        '
        Me.txtOffPortValue.Location = New System.Drawing.Point(7, 47)
        Me.txtOffPortValue.Name = "txtOffPortValue"
        Me.txtOffPortValue.Size = New System.Drawing.Size(109, 20)
        Me.txtOffPortValue.TabIndex = 56
        Me.txtOffPortValue.Text = "00000000"
        Me.txtOffPortValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRunTimeInSecs
        '
        Me.txtRunTimeInSecs.Location = New System.Drawing.Point(205, 22)
        Me.txtRunTimeInSecs.Name = "txtRunTimeInSecs"
        Me.txtRunTimeInSecs.Size = New System.Drawing.Size(59, 20)
        Me.txtRunTimeInSecs.TabIndex = 55
        Me.txtRunTimeInSecs.Text = "0"
        Me.txtRunTimeInSecs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdDebugInfo
        '
        Me.cmdDebugInfo.Location = New System.Drawing.Point(6, 395)
        Me.cmdDebugInfo.Name = "cmdDebugInfo"
        Me.cmdDebugInfo.Size = New System.Drawing.Size(90, 23)
        Me.cmdDebugInfo.TabIndex = 36
        Me.cmdDebugInfo.TabStop = False
        Me.cmdDebugInfo.Text = "Debug"
        Me.cmdDebugInfo.UseVisualStyleBackColor = True
        Me.cmdDebugInfo.Visible = False
        '
        'cmdCopyDebugInfo
        '
        Me.cmdCopyDebugInfo.Location = New System.Drawing.Point(102, 395)
        Me.cmdCopyDebugInfo.Name = "cmdCopyDebugInfo"
        Me.cmdCopyDebugInfo.Size = New System.Drawing.Size(162, 23)
        Me.cmdCopyDebugInfo.TabIndex = 39
        Me.cmdCopyDebugInfo.TabStop = False
        Me.cmdCopyDebugInfo.Text = "Copy Debug Info To Clipboard"
        Me.cmdCopyDebugInfo.UseVisualStyleBackColor = True
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.EditMenu, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(988, 24)
        Me.MenuStrip.TabIndex = 49
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.ToolStripSeparator3, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator4, Me.PrintToolStripMenuItem, Me.ToolStripSeparator6, Me.CloseToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(37, 20)
        Me.FileMenu.Text = "&File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Image = CType(resources.GetObject("NewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(162, 38)
        Me.NewToolStripMenuItem.Text = "&New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OpenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(162, 38)
        Me.OpenToolStripMenuItem.Text = "&Open"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(159, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(162, 38)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Image = CType(resources.GetObject("SaveAsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveAsToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SaveAsToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(162, 38)
        Me.SaveAsToolStripMenuItem.Text = "Save &As"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(159, 6)
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Image = CType(resources.GetObject("PrintToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PrintToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(162, 38)
        Me.PrintToolStripMenuItem.Text = "&Print"
        Me.PrintToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(159, 6)
        Me.ToolStripSeparator6.Visible = False
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Image = CType(resources.GetObject("CloseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CloseToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(162, 38)
        Me.CloseToolStripMenuItem.Text = "&Close"
        '
        'EditMenu
        '
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToClipboardToolStripMenuItem, Me.ToolStripSeparator19, Me.PasteToolStripMenuItem})
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.Size = New System.Drawing.Size(39, 20)
        Me.EditMenu.Text = "&Edit"
        '
        'CopyToClipboardToolStripMenuItem
        '
        Me.CopyToClipboardToolStripMenuItem.Image = CType(resources.GetObject("CopyToClipboardToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyToClipboardToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CopyToClipboardToolStripMenuItem.Name = "CopyToClipboardToolStripMenuItem"
        Me.CopyToClipboardToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToClipboardToolStripMenuItem.Size = New System.Drawing.Size(353, 38)
        Me.CopyToClipboardToolStripMenuItem.Text = "Copy Sequence Spreadsheet To Clipboard"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(350, 6)
        Me.ToolStripSeparator19.Visible = False
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = CType(resources.GetObject("PasteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PasteToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PasteToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(353, 38)
        Me.PasteToolStripMenuItem.Text = "&Paste"
        Me.PasteToolStripMenuItem.Visible = False
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VideoHelpToolStripMenuItem, Me.ToolStripSeparator7, Me.IndexToolStripMenuItem, Me.SearchToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(44, 20)
        Me.HelpMenu.Text = "&Help"
        '
        'VideoHelpToolStripMenuItem
        '
        Me.VideoHelpToolStripMenuItem.Image = CType(resources.GetObject("VideoHelpToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VideoHelpToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.VideoHelpToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.VideoHelpToolStripMenuItem.Name = "VideoHelpToolStripMenuItem"
        Me.VideoHelpToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.VideoHelpToolStripMenuItem.Size = New System.Drawing.Size(233, 38)
        Me.VideoHelpToolStripMenuItem.Text = "Video Help"
        Me.VideoHelpToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(230, 6)
        Me.ToolStripSeparator7.Visible = False
        '
        'IndexToolStripMenuItem
        '
        Me.IndexToolStripMenuItem.Image = CType(resources.GetObject("IndexToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IndexToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.IndexToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        Me.IndexToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.IndexToolStripMenuItem.Size = New System.Drawing.Size(233, 38)
        Me.IndexToolStripMenuItem.Text = "Printed Documentation"
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.Image = CType(resources.GetObject("SearchToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SearchToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SearchToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(233, 38)
        Me.SearchToolStripMenuItem.Text = "Corvane Website"
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator1, Me.PrintToolStripButton, Me.ToolStripSeparator2, Me.ASGToolStripButton, Me.ToolStripSeparator5, Me.HelpToolStripButton})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(988, 39)
        Me.ToolStrip.TabIndex = 50
        Me.ToolStrip.Text = "ToolStrip"
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = CType(resources.GetObject("NewToolStripButton.Image"), System.Drawing.Image)
        Me.NewToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.NewToolStripButton.Text = "New (CTRL+N)"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.OpenToolStripButton.Text = "Open (CTRL+O)"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.SaveToolStripButton.Text = "Save (CTRL+S)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.PrintToolStripButton.Image = CType(resources.GetObject("PrintToolStripButton.Image"), System.Drawing.Image)
        Me.PrintToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.PrintToolStripButton.Text = "Print (CTRL+P)"
        Me.PrintToolStripButton.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        Me.ToolStripSeparator2.Visible = False
        '
        'ASGToolStripButton
        '
        Me.ASGToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ASGToolStripButton.Image = CType(resources.GetObject("ASGToolStripButton.Image"), System.Drawing.Image)
        Me.ASGToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ASGToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ASGToolStripButton.Name = "ASGToolStripButton"
        Me.ASGToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.ASGToolStripButton.Text = "Auto Sequence Generator"
        Me.ASGToolStripButton.ToolTipText = "Auto Sequence Generator"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 39)
        Me.ToolStripSeparator5.Visible = False
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripButton.Image = CType(resources.GetObject("HelpToolStripButton.Image"), System.Drawing.Image)
        Me.HelpToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.HelpToolStripButton.Text = "Video Help (F1)"
        Me.HelpToolStripButton.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.lblEventsToGenerate)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Location = New System.Drawing.Point(600, 317)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(380, 43)
        Me.GroupBox6.TabIndex = 54
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "This response sequence statistics"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "No of events"
        '
        'tmrDone
        '
        Me.tmrDone.Interval = 250
        '
        'frmEG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CancelButton = Me.cmdDone
        Me.ClientSize = New System.Drawing.Size(988, 542)
        Me.Controls.Add(Me.cmdClearMemory)
        Me.Controls.Add(Me.cmdStart)
        Me.Controls.Add(Me.cmdProgramJALROTEC)
        Me.Controls.Add(Me.cmdAutoSequenceGenerator)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.grpASG)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.grpDebug)
        Me.Controls.Add(Me.cmdAbort)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.rtfInstructions)
        Me.Controls.Add(Me.cmdDone)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.staStatusStrip)
        Me.Controls.Add(Me.GroupBox4)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEG"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Event Generator (EG) settings"
        Me.staStatusStrip.ResumeLayout(False)
        Me.staStatusStrip.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.numRunTimeInSecs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.sprEG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpASG.ResumeLayout(False)
        Me.grpASG.PerformLayout()
        CType(Me.Led5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledASC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledASC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledASC3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numNoOfActiveEvents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledASC4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledAud1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledAud2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numOffEventDuration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTL2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numOnEventDuation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledMemoryFull, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledMemoryEmpty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDebug.ResumeLayout(False)
        Me.grpDebug.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents staStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rtbReceived As System.Windows.Forms.RichTextBox
    Friend WithEvents comPort As System.IO.Ports.SerialPort
    Friend WithEvents tmrRunTime As System.Windows.Forms.Timer
    Friend WithEvents prgRunTime As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents tooStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblEventsDetected As System.Windows.Forms.Label
    Friend WithEvents lblCaptureRuntime As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents rtfInstructions As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdProgramJALROTEC As System.Windows.Forms.Button
    Friend WithEvents cmdDone As System.Windows.Forms.Button
    Friend WithEvents cmdAbort As System.Windows.Forms.Button
    Friend WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents numRunTimeInSecs As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents sprEG As System.Windows.Forms.DataGridView
    Friend WithEvents grpASG As System.Windows.Forms.GroupBox
    Friend WithEvents numOffEventDuration As System.Windows.Forms.NumericUpDown
    Friend WithEvents numOnEventDuation As System.Windows.Forms.NumericUpDown
    Friend WithEvents numNoOfActiveEvents As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdGenerate As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPortValue As System.Windows.Forms.TextBox
    Friend WithEvents ledASC1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledASC2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledASC3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledASC4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledAud1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledAud2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTL2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTL1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents lblEventsToGenerate As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdClearMemory As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ledMemoryFull As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledMemoryEmpty As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents tmrCommandConf As System.Windows.Forms.Timer
    Friend WithEvents grpDebug As System.Windows.Forms.GroupBox
    Friend WithEvents cmdDebugInfo As System.Windows.Forms.Button
    Friend WithEvents cmdCopyDebugInfo As System.Windows.Forms.Button
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ASGToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Led8 As NationalInstruments.UI.WindowsForms.Led
End Class
