Partial Class frmDSCAR
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDSCAR))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.tooStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.prgRunTime = New System.Windows.Forms.ToolStripProgressBar
        Me.comPort = New System.IO.Ports.SerialPort(Me.components)
        Me.cmdDebug = New System.Windows.Forms.Button
        Me.tmrRunTime = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblSoakRate = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblSamplesTaken = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.lblEventsDetected = New System.Windows.Forms.Label
        Me.lblCaptureRuntime = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.rtfInstructions = New System.Windows.Forms.RichTextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.chkLimitOnTrials = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.numSecs = New System.Windows.Forms.NumericUpDown
        Me.numMins = New System.Windows.Forms.NumericUpDown
        Me.numHours = New System.Windows.Forms.NumericUpDown
        Me.Label16 = New System.Windows.Forms.Label
        Me.lblEventsToGenerate = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.numRunTimeInSecs = New System.Windows.Forms.NumericUpDown
        Me.cmdAbort = New System.Windows.Forms.Button
        Me.cmdStart = New System.Windows.Forms.Button
        Me.cmdProgramJALROTEC = New System.Windows.Forms.Button
        Me.cmdDone = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.chkIndividualLine = New System.Windows.Forms.CheckBox
        Me.sprDSCAR = New System.Windows.Forms.DataGridView
        Me.cmdAutoResponseGenerator = New System.Windows.Forms.Button
        Me.cmdClearMemory = New System.Windows.Forms.Button
        Me.grpASG = New System.Windows.Forms.GroupBox
        Me.ledKeyPad4A = New NationalInstruments.UI.WindowsForms.Led
        Me.ledKeyPad3A = New NationalInstruments.UI.WindowsForms.Led
        Me.ledKeyPad2A = New NationalInstruments.UI.WindowsForms.Led
        Me.ledKeyPad1A = New NationalInstruments.UI.WindowsForms.Led
        Me.ledOpto4A = New NationalInstruments.UI.WindowsForms.Led
        Me.ledOpto3A = New NationalInstruments.UI.WindowsForms.Led
        Me.ledOpto2A = New NationalInstruments.UI.WindowsForms.Led
        Me.ledOpto1A = New NationalInstruments.UI.WindowsForms.Led
        Me.ledTTLIn2A = New NationalInstruments.UI.WindowsForms.Led
        Me.ledTTLIn1A = New NationalInstruments.UI.WindowsForms.Led
        Me.ledMic2A = New NationalInstruments.UI.WindowsForms.Led
        Me.ledMic1A = New NationalInstruments.UI.WindowsForms.Led
        Me.ledASC2 = New NationalInstruments.UI.WindowsForms.Led
        Me.Label4 = New System.Windows.Forms.Label
        Me.numNoOfActiveEvents = New System.Windows.Forms.NumericUpDown
        Me.ledTTL1 = New NationalInstruments.UI.WindowsForms.Led
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.numRTDuration = New System.Windows.Forms.NumericUpDown
        Me.ledTTL2 = New NationalInstruments.UI.WindowsForms.Led
        Me.ledMic1C = New NationalInstruments.UI.WindowsForms.Led
        Me.Label2 = New System.Windows.Forms.Label
        Me.ledMic2C = New NationalInstruments.UI.WindowsForms.Led
        Me.numRT = New System.Windows.Forms.NumericUpDown
        Me.ledTTLIn1C = New NationalInstruments.UI.WindowsForms.Led
        Me.ledTTLIn2C = New NationalInstruments.UI.WindowsForms.Led
        Me.ledOpto1C = New NationalInstruments.UI.WindowsForms.Led
        Me.ledOpto2C = New NationalInstruments.UI.WindowsForms.Led
        Me.ledOpto3C = New NationalInstruments.UI.WindowsForms.Led
        Me.ledOpto4C = New NationalInstruments.UI.WindowsForms.Led
        Me.ledKeyPad1C = New NationalInstruments.UI.WindowsForms.Led
        Me.ledKeyPad2C = New NationalInstruments.UI.WindowsForms.Led
        Me.ledKeyPad3C = New NationalInstruments.UI.WindowsForms.Led
        Me.ledKeyPad4C = New NationalInstruments.UI.WindowsForms.Led
        Me.ledMic1B = New NationalInstruments.UI.WindowsForms.Led
        Me.ledMic2B = New NationalInstruments.UI.WindowsForms.Led
        Me.ledTTLIn1B = New NationalInstruments.UI.WindowsForms.Led
        Me.ledTTLIn2B = New NationalInstruments.UI.WindowsForms.Led
        Me.ledOpto1B = New NationalInstruments.UI.WindowsForms.Led
        Me.ledOpto2B = New NationalInstruments.UI.WindowsForms.Led
        Me.ledOpto3B = New NationalInstruments.UI.WindowsForms.Led
        Me.ledOpto4B = New NationalInstruments.UI.WindowsForms.Led
        Me.ledKeyPad1B = New NationalInstruments.UI.WindowsForms.Led
        Me.ledKeyPad2B = New NationalInstruments.UI.WindowsForms.Led
        Me.ledKeyPad3B = New NationalInstruments.UI.WindowsForms.Led
        Me.ledKeyPad4B = New NationalInstruments.UI.WindowsForms.Led
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdGenerate = New System.Windows.Forms.Button
        Me.ledASC1 = New NationalInstruments.UI.WindowsForms.Led
        Me.ledASC3 = New NationalInstruments.UI.WindowsForms.Led
        Me.ledASC4 = New NationalInstruments.UI.WindowsForms.Led
        Me.ledAud1 = New NationalInstruments.UI.WindowsForms.Led
        Me.ledAud2 = New NationalInstruments.UI.WindowsForms.Led
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.txtInPortValueA = New System.Windows.Forms.TextBox
        Me.txtOutPortValue = New System.Windows.Forms.TextBox
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.VideoHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.ASGToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.ledMemoryFull = New NationalInstruments.UI.WindowsForms.Led
        Me.ledMemoryEmpty = New NationalInstruments.UI.WindowsForms.Led
        Me.cmdCopy = New System.Windows.Forms.Button
        Me.tmrCommandConf = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.chkShowSerialStream = New System.Windows.Forms.CheckBox
        Me.txtInPortValueC = New System.Windows.Forms.TextBox
        Me.txtInPortValueB = New System.Windows.Forms.TextBox
        Me.rtbReceived = New System.Windows.Forms.RichTextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.tmrSerialCheck = New System.Windows.Forms.Timer(Me.components)
        Me.tmrDone = New System.Windows.Forms.Timer(Me.components)
        Me.StatusStrip.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.numSecs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numMins, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numHours, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRunTimeInSecs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.sprDSCAR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpASG.SuspendLayout()
        CType(Me.ledKeyPad4A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledKeyPad3A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledKeyPad2A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledKeyPad1A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledOpto4A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledOpto3A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledOpto2A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledOpto1A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLIn2A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLIn1A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledMic2A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledMic1A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledASC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numNoOfActiveEvents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRTDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTL2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledMic1C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledMic2C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLIn1C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLIn2C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledOpto1C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledOpto2C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledOpto3C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledOpto4C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledKeyPad1C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledKeyPad2C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledKeyPad3C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledKeyPad4C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledMic1B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledMic2B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLIn1B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLIn2B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledOpto1B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledOpto2B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledOpto3B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledOpto4B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledKeyPad1B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledKeyPad2B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledKeyPad3B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledKeyPad4B, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledASC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledASC3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledASC4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledAud1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledAud2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledMemoryFull, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledMemoryEmpty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.tooStatus, Me.prgRunTime})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 520)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(988, 22)
        Me.StatusStrip.TabIndex = 26
        Me.StatusStrip.Text = "StatusStrip1"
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
        Me.tooStatus.Size = New System.Drawing.Size(977, 17)
        Me.tooStatus.Spring = True
        Me.tooStatus.Text = "Ready"
        Me.tooStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'prgRunTime
        '
        Me.prgRunTime.Name = "prgRunTime"
        Me.prgRunTime.Size = New System.Drawing.Size(600, 16)
        '
        'comPort
        '
        Me.comPort.BaudRate = 19200
        '
        'cmdDebug
        '
        Me.cmdDebug.Location = New System.Drawing.Point(6, 397)
        Me.cmdDebug.Name = "cmdDebug"
        Me.cmdDebug.Size = New System.Drawing.Size(90, 23)
        Me.cmdDebug.TabIndex = 30
        Me.cmdDebug.Text = "Debug"
        Me.cmdDebug.UseVisualStyleBackColor = True
        Me.cmdDebug.Visible = False
        '
        'tmrRunTime
        '
        Me.tmrRunTime.Interval = 1000
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblSoakRate)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.lblSamplesTaken)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.lblEventsDetected)
        Me.GroupBox2.Controls.Add(Me.lblCaptureRuntime)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Location = New System.Drawing.Point(600, 244)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(380, 67)
        Me.GroupBox2.TabIndex = 39
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Last stimulus-response sequence statistics"
        '
        'lblSoakRate
        '
        Me.lblSoakRate.Location = New System.Drawing.Point(288, 44)
        Me.lblSoakRate.Name = "lblSoakRate"
        Me.lblSoakRate.Size = New System.Drawing.Size(75, 13)
        Me.lblSoakRate.TabIndex = 9
        Me.lblSoakRate.Text = "0"
        Me.lblSoakRate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(203, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Soak rate"
        '
        'lblSamplesTaken
        '
        Me.lblSamplesTaken.Location = New System.Drawing.Point(90, 44)
        Me.lblSamplesTaken.Name = "lblSamplesTaken"
        Me.lblSamplesTaken.Size = New System.Drawing.Size(96, 13)
        Me.lblSamplesTaken.TabIndex = 7
        Me.lblSamplesTaken.Text = "0"
        Me.lblSamplesTaken.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 44)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 13)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Samples taken"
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
        Me.lblCaptureRuntime.Location = New System.Drawing.Point(138, 22)
        Me.lblCaptureRuntime.Name = "lblCaptureRuntime"
        Me.lblCaptureRuntime.Size = New System.Drawing.Size(48, 13)
        Me.lblCaptureRuntime.TabIndex = 2
        Me.lblCaptureRuntime.Text = "0"
        Me.lblCaptureRuntime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(203, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Events detected"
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
        Me.rtfInstructions.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.rtfInstructions.Size = New System.Drawing.Size(380, 170)
        Me.rtfInstructions.TabIndex = 40
        Me.rtfInstructions.Text = resources.GetString("rtfInstructions.Text")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.chkLimitOnTrials)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.numSecs)
        Me.GroupBox3.Controls.Add(Me.numMins)
        Me.GroupBox3.Controls.Add(Me.numHours)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Location = New System.Drawing.Point(600, 418)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(380, 63)
        Me.GroupBox3.TabIndex = 41
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Settings for this sequence"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(253, 37)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(12, 13)
        Me.Label6.TabIndex = 83
        Me.Label6.Text = "/"
        '
        'chkLimitOnTrials
        '
        Me.chkLimitOnTrials.Location = New System.Drawing.Point(271, 31)
        Me.chkLimitOnTrials.Name = "chkLimitOnTrials"
        Me.chkLimitOnTrials.Size = New System.Drawing.Size(107, 24)
        Me.chkLimitOnTrials.TabIndex = 83
        Me.chkLimitOnTrials.Text = "Run until trial limit"
        Me.chkLimitOnTrials.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(197, 19)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(31, 13)
        Me.Label13.TabIndex = 52
        Me.Label13.Text = "Secs"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(149, 19)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 13)
        Me.Label14.TabIndex = 51
        Me.Label14.Text = "Mins"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(95, 19)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(23, 13)
        Me.Label15.TabIndex = 50
        Me.Label15.Text = "Hrs"
        '
        'numSecs
        '
        Me.numSecs.Location = New System.Drawing.Point(200, 35)
        Me.numSecs.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.numSecs.Name = "numSecs"
        Me.numSecs.Size = New System.Drawing.Size(48, 20)
        Me.numSecs.TabIndex = 49
        Me.numSecs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numMins
        '
        Me.numMins.Location = New System.Drawing.Point(149, 35)
        Me.numMins.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.numMins.Name = "numMins"
        Me.numMins.Size = New System.Drawing.Size(48, 20)
        Me.numMins.TabIndex = 48
        Me.numMins.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'numHours
        '
        Me.numHours.Location = New System.Drawing.Point(98, 35)
        Me.numHours.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.numHours.Name = "numHours"
        Me.numHours.Size = New System.Drawing.Size(48, 20)
        Me.numHours.TabIndex = 47
        Me.numHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 34)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(86, 13)
        Me.Label16.TabIndex = 46
        Me.Label16.Text = "Capture time limit"
        '
        'lblEventsToGenerate
        '
        Me.lblEventsToGenerate.Location = New System.Drawing.Point(80, 21)
        Me.lblEventsToGenerate.Name = "lblEventsToGenerate"
        Me.lblEventsToGenerate.Size = New System.Drawing.Size(105, 13)
        Me.lblEventsToGenerate.TabIndex = 48
        Me.lblEventsToGenerate.Text = "0"
        Me.lblEventsToGenerate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(141, 13)
        Me.Label9.TabIndex = 47
        Me.Label9.Text = "No of responses to generate"
        '
        'numRunTimeInSecs
        '
        Me.numRunTimeInSecs.Location = New System.Drawing.Point(191, 100)
        Me.numRunTimeInSecs.Maximum = New Decimal(New Integer() {86400, 0, 0, 0})
        Me.numRunTimeInSecs.Name = "numRunTimeInSecs"
        Me.numRunTimeInSecs.Size = New System.Drawing.Size(75, 20)
        Me.numRunTimeInSecs.TabIndex = 39
        Me.numRunTimeInSecs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.GroupBox4.Controls.Add(Me.chkIndividualLine)
        Me.GroupBox4.Controls.Add(Me.sprDSCAR)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 63)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(585, 418)
        Me.GroupBox4.TabIndex = 42
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Stimulus-response sequence to generate"
        '
        'chkIndividualLine
        '
        Me.chkIndividualLine.AutoSize = True
        Me.chkIndividualLine.BackColor = System.Drawing.SystemColors.Control
        Me.chkIndividualLine.Location = New System.Drawing.Point(7, 394)
        Me.chkIndividualLine.Name = "chkIndividualLine"
        Me.chkIndividualLine.Size = New System.Drawing.Size(278, 17)
        Me.chkIndividualLine.TabIndex = 82
        Me.chkIndividualLine.Text = "Respond to individual lines within any stimulus &pattern"
        Me.chkIndividualLine.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIndividualLine.UseVisualStyleBackColor = False
        '
        'sprDSCAR
        '
        Me.sprDSCAR.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        Me.sprDSCAR.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.sprDSCAR.Location = New System.Drawing.Point(6, 19)
        Me.sprDSCAR.Name = "sprDSCAR"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.sprDSCAR.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.sprDSCAR.RowHeadersWidth = 75
        Me.sprDSCAR.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.sprDSCAR.Size = New System.Drawing.Size(573, 367)
        Me.sprDSCAR.TabIndex = 44
        '
        'cmdAutoResponseGenerator
        '
        Me.cmdAutoResponseGenerator.Location = New System.Drawing.Point(4, 489)
        Me.cmdAutoResponseGenerator.Name = "cmdAutoResponseGenerator"
        Me.cmdAutoResponseGenerator.Size = New System.Drawing.Size(184, 23)
        Me.cmdAutoResponseGenerator.TabIndex = 82
        Me.cmdAutoResponseGenerator.Text = "Auto &Response Generator"
        Me.cmdAutoResponseGenerator.UseVisualStyleBackColor = True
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
        Me.grpASG.Controls.Add(Me.ledKeyPad4A)
        Me.grpASG.Controls.Add(Me.ledKeyPad3A)
        Me.grpASG.Controls.Add(Me.ledKeyPad2A)
        Me.grpASG.Controls.Add(Me.ledKeyPad1A)
        Me.grpASG.Controls.Add(Me.ledOpto4A)
        Me.grpASG.Controls.Add(Me.ledOpto3A)
        Me.grpASG.Controls.Add(Me.ledOpto2A)
        Me.grpASG.Controls.Add(Me.ledOpto1A)
        Me.grpASG.Controls.Add(Me.ledTTLIn2A)
        Me.grpASG.Controls.Add(Me.ledTTLIn1A)
        Me.grpASG.Controls.Add(Me.ledMic2A)
        Me.grpASG.Controls.Add(Me.ledMic1A)
        Me.grpASG.Controls.Add(Me.ledASC2)
        Me.grpASG.Controls.Add(Me.Label4)
        Me.grpASG.Controls.Add(Me.numNoOfActiveEvents)
        Me.grpASG.Controls.Add(Me.ledTTL1)
        Me.grpASG.Controls.Add(Me.Label1)
        Me.grpASG.Controls.Add(Me.Label3)
        Me.grpASG.Controls.Add(Me.numRTDuration)
        Me.grpASG.Controls.Add(Me.ledTTL2)
        Me.grpASG.Controls.Add(Me.ledMic1C)
        Me.grpASG.Controls.Add(Me.Label2)
        Me.grpASG.Controls.Add(Me.ledMic2C)
        Me.grpASG.Controls.Add(Me.numRT)
        Me.grpASG.Controls.Add(Me.ledTTLIn1C)
        Me.grpASG.Controls.Add(Me.ledTTLIn2C)
        Me.grpASG.Controls.Add(Me.ledOpto1C)
        Me.grpASG.Controls.Add(Me.ledOpto2C)
        Me.grpASG.Controls.Add(Me.ledOpto3C)
        Me.grpASG.Controls.Add(Me.ledOpto4C)
        Me.grpASG.Controls.Add(Me.ledKeyPad1C)
        Me.grpASG.Controls.Add(Me.ledKeyPad2C)
        Me.grpASG.Controls.Add(Me.ledKeyPad3C)
        Me.grpASG.Controls.Add(Me.ledKeyPad4C)
        Me.grpASG.Controls.Add(Me.ledMic1B)
        Me.grpASG.Controls.Add(Me.ledMic2B)
        Me.grpASG.Controls.Add(Me.ledTTLIn1B)
        Me.grpASG.Controls.Add(Me.ledTTLIn2B)
        Me.grpASG.Controls.Add(Me.ledOpto1B)
        Me.grpASG.Controls.Add(Me.ledOpto2B)
        Me.grpASG.Controls.Add(Me.ledOpto3B)
        Me.grpASG.Controls.Add(Me.ledOpto4B)
        Me.grpASG.Controls.Add(Me.ledKeyPad1B)
        Me.grpASG.Controls.Add(Me.ledKeyPad2B)
        Me.grpASG.Controls.Add(Me.ledKeyPad3B)
        Me.grpASG.Controls.Add(Me.ledKeyPad4B)
        Me.grpASG.Controls.Add(Me.cmdCancel)
        Me.grpASG.Controls.Add(Me.cmdGenerate)
        Me.grpASG.Controls.Add(Me.ledASC1)
        Me.grpASG.Controls.Add(Me.ledASC3)
        Me.grpASG.Controls.Add(Me.ledASC4)
        Me.grpASG.Controls.Add(Me.ledAud1)
        Me.grpASG.Controls.Add(Me.ledAud2)
        Me.grpASG.Controls.Add(Me.PictureBox3)
        Me.grpASG.Location = New System.Drawing.Point(6, 63)
        Me.grpASG.Name = "grpASG"
        Me.grpASG.Size = New System.Drawing.Size(585, 449)
        Me.grpASG.TabIndex = 43
        Me.grpASG.TabStop = False
        Me.grpASG.Text = "Auto response generator"
        Me.grpASG.Visible = False
        '
        'ledKeyPad4A
        '
        Me.ledKeyPad4A.BackColor = System.Drawing.Color.White
        Me.ledKeyPad4A.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledKeyPad4A.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad4A.Location = New System.Drawing.Point(37, 80)
        Me.ledKeyPad4A.Name = "ledKeyPad4A"
        Me.ledKeyPad4A.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad4A.TabIndex = 49
        '
        'ledKeyPad3A
        '
        Me.ledKeyPad3A.BackColor = System.Drawing.Color.White
        Me.ledKeyPad3A.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledKeyPad3A.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad3A.Location = New System.Drawing.Point(61, 80)
        Me.ledKeyPad3A.Name = "ledKeyPad3A"
        Me.ledKeyPad3A.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad3A.TabIndex = 48
        '
        'ledKeyPad2A
        '
        Me.ledKeyPad2A.BackColor = System.Drawing.Color.White
        Me.ledKeyPad2A.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledKeyPad2A.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad2A.Location = New System.Drawing.Point(85, 80)
        Me.ledKeyPad2A.Name = "ledKeyPad2A"
        Me.ledKeyPad2A.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad2A.TabIndex = 47
        '
        'ledKeyPad1A
        '
        Me.ledKeyPad1A.BackColor = System.Drawing.Color.White
        Me.ledKeyPad1A.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledKeyPad1A.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad1A.Location = New System.Drawing.Point(108, 80)
        Me.ledKeyPad1A.Name = "ledKeyPad1A"
        Me.ledKeyPad1A.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad1A.TabIndex = 46
        '
        'ledOpto4A
        '
        Me.ledOpto4A.BackColor = System.Drawing.Color.White
        Me.ledOpto4A.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledOpto4A.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto4A.Location = New System.Drawing.Point(133, 80)
        Me.ledOpto4A.Name = "ledOpto4A"
        Me.ledOpto4A.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto4A.TabIndex = 52
        '
        'ledOpto3A
        '
        Me.ledOpto3A.BackColor = System.Drawing.Color.White
        Me.ledOpto3A.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledOpto3A.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto3A.Location = New System.Drawing.Point(157, 80)
        Me.ledOpto3A.Name = "ledOpto3A"
        Me.ledOpto3A.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto3A.TabIndex = 51
        '
        'ledOpto2A
        '
        Me.ledOpto2A.BackColor = System.Drawing.Color.White
        Me.ledOpto2A.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledOpto2A.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto2A.Location = New System.Drawing.Point(182, 80)
        Me.ledOpto2A.Name = "ledOpto2A"
        Me.ledOpto2A.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto2A.TabIndex = 45
        '
        'ledOpto1A
        '
        Me.ledOpto1A.BackColor = System.Drawing.Color.White
        Me.ledOpto1A.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledOpto1A.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto1A.Location = New System.Drawing.Point(206, 80)
        Me.ledOpto1A.Name = "ledOpto1A"
        Me.ledOpto1A.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto1A.TabIndex = 44
        '
        'ledTTLIn2A
        '
        Me.ledTTLIn2A.BackColor = System.Drawing.Color.White
        Me.ledTTLIn2A.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTLIn2A.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLIn2A.Location = New System.Drawing.Point(230, 80)
        Me.ledTTLIn2A.Name = "ledTTLIn2A"
        Me.ledTTLIn2A.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLIn2A.TabIndex = 53
        '
        'ledTTLIn1A
        '
        Me.ledTTLIn1A.BackColor = System.Drawing.Color.White
        Me.ledTTLIn1A.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTLIn1A.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLIn1A.Location = New System.Drawing.Point(253, 80)
        Me.ledTTLIn1A.Name = "ledTTLIn1A"
        Me.ledTTLIn1A.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLIn1A.TabIndex = 54
        '
        'ledMic2A
        '
        Me.ledMic2A.BackColor = System.Drawing.Color.White
        Me.ledMic2A.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledMic2A.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledMic2A.Location = New System.Drawing.Point(277, 80)
        Me.ledMic2A.Name = "ledMic2A"
        Me.ledMic2A.Size = New System.Drawing.Size(28, 28)
        Me.ledMic2A.TabIndex = 43
        '
        'ledMic1A
        '
        Me.ledMic1A.BackColor = System.Drawing.Color.White
        Me.ledMic1A.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledMic1A.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledMic1A.Location = New System.Drawing.Point(301, 80)
        Me.ledMic1A.Name = "ledMic1A"
        Me.ledMic1A.Size = New System.Drawing.Size(28, 28)
        Me.ledMic1A.TabIndex = 50
        '
        'ledASC2
        '
        Me.ledASC2.BackColor = System.Drawing.Color.White
        Me.ledASC2.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledASC2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledASC2.Location = New System.Drawing.Point(492, 268)
        Me.ledASC2.Name = "ledASC2"
        Me.ledASC2.OffColor = System.Drawing.Color.DarkRed
        Me.ledASC2.OnColor = System.Drawing.Color.Red
        Me.ledASC2.Size = New System.Drawing.Size(28, 28)
        Me.ledASC2.TabIndex = 22
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(517, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = "Max 200"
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
        Me.numNoOfActiveEvents.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'ledTTL1
        '
        Me.ledTTL1.BackColor = System.Drawing.Color.White
        Me.ledTTL1.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTL1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTL1.Location = New System.Drawing.Point(372, 268)
        Me.ledTTL1.Name = "ledTTL1"
        Me.ledTTL1.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTL1.OnColor = System.Drawing.Color.Red
        Me.ledTTL1.Size = New System.Drawing.Size(28, 28)
        Me.ledTTL1.TabIndex = 27
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(376, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 39)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "No. of stimulus-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "response pairs to" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "generate"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(382, 334)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(126, 13)
        Me.Label3.TabIndex = 56
        Me.Label3.Text = "Max 600,000 mS | 10 min"
        '
        'numRTDuration
        '
        Me.numRTDuration.Location = New System.Drawing.Point(384, 311)
        Me.numRTDuration.Maximum = New Decimal(New Integer() {600000, 0, 0, 0})
        Me.numRTDuration.Name = "numRTDuration"
        Me.numRTDuration.Size = New System.Drawing.Size(120, 20)
        Me.numRTDuration.TabIndex = 41
        Me.numRTDuration.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numRTDuration.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'ledTTL2
        '
        Me.ledTTL2.BackColor = System.Drawing.Color.White
        Me.ledTTL2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ledTTL2.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTL2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTL2.Location = New System.Drawing.Point(349, 268)
        Me.ledTTL2.Margin = New System.Windows.Forms.Padding(0)
        Me.ledTTL2.Name = "ledTTL2"
        Me.ledTTL2.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTL2.OnColor = System.Drawing.Color.Red
        Me.ledTTL2.Size = New System.Drawing.Size(28, 28)
        Me.ledTTL2.TabIndex = 28
        '
        'ledMic1C
        '
        Me.ledMic1C.BackColor = System.Drawing.Color.White
        Me.ledMic1C.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledMic1C.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledMic1C.Location = New System.Drawing.Point(301, 144)
        Me.ledMic1C.Name = "ledMic1C"
        Me.ledMic1C.Size = New System.Drawing.Size(28, 28)
        Me.ledMic1C.TabIndex = 81
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(127, 308)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(126, 13)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "Max 600,000 mS | 10 min"
        '
        'ledMic2C
        '
        Me.ledMic2C.BackColor = System.Drawing.Color.White
        Me.ledMic2C.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledMic2C.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledMic2C.Location = New System.Drawing.Point(277, 144)
        Me.ledMic2C.Name = "ledMic2C"
        Me.ledMic2C.Size = New System.Drawing.Size(28, 28)
        Me.ledMic2C.TabIndex = 80
        '
        'numRT
        '
        Me.numRT.Location = New System.Drawing.Point(130, 285)
        Me.numRT.Maximum = New Decimal(New Integer() {600000, 0, 0, 0})
        Me.numRT.Name = "numRT"
        Me.numRT.Size = New System.Drawing.Size(120, 20)
        Me.numRT.TabIndex = 40
        Me.numRT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numRT.Value = New Decimal(New Integer() {300, 0, 0, 0})
        '
        'ledTTLIn1C
        '
        Me.ledTTLIn1C.BackColor = System.Drawing.Color.White
        Me.ledTTLIn1C.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTLIn1C.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLIn1C.Location = New System.Drawing.Point(253, 144)
        Me.ledTTLIn1C.Name = "ledTTLIn1C"
        Me.ledTTLIn1C.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLIn1C.TabIndex = 79
        '
        'ledTTLIn2C
        '
        Me.ledTTLIn2C.BackColor = System.Drawing.Color.White
        Me.ledTTLIn2C.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTLIn2C.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLIn2C.Location = New System.Drawing.Point(230, 144)
        Me.ledTTLIn2C.Name = "ledTTLIn2C"
        Me.ledTTLIn2C.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLIn2C.TabIndex = 78
        '
        'ledOpto1C
        '
        Me.ledOpto1C.BackColor = System.Drawing.Color.White
        Me.ledOpto1C.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledOpto1C.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto1C.Location = New System.Drawing.Point(206, 144)
        Me.ledOpto1C.Name = "ledOpto1C"
        Me.ledOpto1C.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto1C.TabIndex = 77
        '
        'ledOpto2C
        '
        Me.ledOpto2C.BackColor = System.Drawing.Color.White
        Me.ledOpto2C.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledOpto2C.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto2C.Location = New System.Drawing.Point(182, 144)
        Me.ledOpto2C.Name = "ledOpto2C"
        Me.ledOpto2C.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto2C.TabIndex = 76
        '
        'ledOpto3C
        '
        Me.ledOpto3C.BackColor = System.Drawing.Color.White
        Me.ledOpto3C.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledOpto3C.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto3C.Location = New System.Drawing.Point(157, 144)
        Me.ledOpto3C.Name = "ledOpto3C"
        Me.ledOpto3C.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto3C.TabIndex = 75
        '
        'ledOpto4C
        '
        Me.ledOpto4C.BackColor = System.Drawing.Color.White
        Me.ledOpto4C.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledOpto4C.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto4C.Location = New System.Drawing.Point(133, 144)
        Me.ledOpto4C.Name = "ledOpto4C"
        Me.ledOpto4C.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto4C.TabIndex = 74
        '
        'ledKeyPad1C
        '
        Me.ledKeyPad1C.BackColor = System.Drawing.Color.White
        Me.ledKeyPad1C.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledKeyPad1C.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad1C.Location = New System.Drawing.Point(109, 144)
        Me.ledKeyPad1C.Name = "ledKeyPad1C"
        Me.ledKeyPad1C.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad1C.TabIndex = 73
        '
        'ledKeyPad2C
        '
        Me.ledKeyPad2C.BackColor = System.Drawing.Color.White
        Me.ledKeyPad2C.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledKeyPad2C.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad2C.Location = New System.Drawing.Point(85, 144)
        Me.ledKeyPad2C.Name = "ledKeyPad2C"
        Me.ledKeyPad2C.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad2C.TabIndex = 72
        '
        'ledKeyPad3C
        '
        Me.ledKeyPad3C.BackColor = System.Drawing.Color.White
        Me.ledKeyPad3C.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledKeyPad3C.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad3C.Location = New System.Drawing.Point(61, 144)
        Me.ledKeyPad3C.Name = "ledKeyPad3C"
        Me.ledKeyPad3C.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad3C.TabIndex = 71
        '
        'ledKeyPad4C
        '
        Me.ledKeyPad4C.BackColor = System.Drawing.Color.White
        Me.ledKeyPad4C.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledKeyPad4C.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad4C.Location = New System.Drawing.Point(36, 144)
        Me.ledKeyPad4C.Name = "ledKeyPad4C"
        Me.ledKeyPad4C.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad4C.TabIndex = 70
        '
        'ledMic1B
        '
        Me.ledMic1B.BackColor = System.Drawing.Color.White
        Me.ledMic1B.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledMic1B.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledMic1B.Location = New System.Drawing.Point(301, 113)
        Me.ledMic1B.Name = "ledMic1B"
        Me.ledMic1B.Size = New System.Drawing.Size(28, 28)
        Me.ledMic1B.TabIndex = 69
        '
        'ledMic2B
        '
        Me.ledMic2B.BackColor = System.Drawing.Color.White
        Me.ledMic2B.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledMic2B.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledMic2B.Location = New System.Drawing.Point(277, 113)
        Me.ledMic2B.Name = "ledMic2B"
        Me.ledMic2B.Size = New System.Drawing.Size(28, 28)
        Me.ledMic2B.TabIndex = 68
        '
        'ledTTLIn1B
        '
        Me.ledTTLIn1B.BackColor = System.Drawing.Color.White
        Me.ledTTLIn1B.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTLIn1B.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLIn1B.Location = New System.Drawing.Point(253, 113)
        Me.ledTTLIn1B.Name = "ledTTLIn1B"
        Me.ledTTLIn1B.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLIn1B.TabIndex = 67
        '
        'ledTTLIn2B
        '
        Me.ledTTLIn2B.BackColor = System.Drawing.Color.White
        Me.ledTTLIn2B.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTLIn2B.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLIn2B.Location = New System.Drawing.Point(230, 113)
        Me.ledTTLIn2B.Name = "ledTTLIn2B"
        Me.ledTTLIn2B.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLIn2B.TabIndex = 66
        '
        'ledOpto1B
        '
        Me.ledOpto1B.BackColor = System.Drawing.Color.White
        Me.ledOpto1B.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledOpto1B.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto1B.Location = New System.Drawing.Point(206, 113)
        Me.ledOpto1B.Name = "ledOpto1B"
        Me.ledOpto1B.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto1B.TabIndex = 65
        '
        'ledOpto2B
        '
        Me.ledOpto2B.BackColor = System.Drawing.Color.White
        Me.ledOpto2B.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledOpto2B.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto2B.Location = New System.Drawing.Point(182, 113)
        Me.ledOpto2B.Name = "ledOpto2B"
        Me.ledOpto2B.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto2B.TabIndex = 64
        '
        'ledOpto3B
        '
        Me.ledOpto3B.BackColor = System.Drawing.Color.White
        Me.ledOpto3B.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledOpto3B.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto3B.Location = New System.Drawing.Point(157, 113)
        Me.ledOpto3B.Name = "ledOpto3B"
        Me.ledOpto3B.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto3B.TabIndex = 63
        '
        'ledOpto4B
        '
        Me.ledOpto4B.BackColor = System.Drawing.Color.White
        Me.ledOpto4B.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledOpto4B.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto4B.Location = New System.Drawing.Point(133, 113)
        Me.ledOpto4B.Name = "ledOpto4B"
        Me.ledOpto4B.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto4B.TabIndex = 62
        '
        'ledKeyPad1B
        '
        Me.ledKeyPad1B.BackColor = System.Drawing.Color.White
        Me.ledKeyPad1B.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledKeyPad1B.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad1B.Location = New System.Drawing.Point(109, 113)
        Me.ledKeyPad1B.Name = "ledKeyPad1B"
        Me.ledKeyPad1B.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad1B.TabIndex = 61
        '
        'ledKeyPad2B
        '
        Me.ledKeyPad2B.BackColor = System.Drawing.Color.White
        Me.ledKeyPad2B.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledKeyPad2B.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad2B.Location = New System.Drawing.Point(85, 113)
        Me.ledKeyPad2B.Name = "ledKeyPad2B"
        Me.ledKeyPad2B.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad2B.TabIndex = 60
        '
        'ledKeyPad3B
        '
        Me.ledKeyPad3B.BackColor = System.Drawing.Color.White
        Me.ledKeyPad3B.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledKeyPad3B.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad3B.Location = New System.Drawing.Point(61, 113)
        Me.ledKeyPad3B.Name = "ledKeyPad3B"
        Me.ledKeyPad3B.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad3B.TabIndex = 59
        '
        'ledKeyPad4B
        '
        Me.ledKeyPad4B.BackColor = System.Drawing.Color.White
        Me.ledKeyPad4B.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledKeyPad4B.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad4B.Location = New System.Drawing.Point(36, 113)
        Me.ledKeyPad4B.Name = "ledKeyPad4B"
        Me.ledKeyPad4B.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad4B.TabIndex = 58
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(390, 417)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(90, 23)
        Me.cmdCancel.TabIndex = 42
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdGenerate
        '
        Me.cmdGenerate.Location = New System.Drawing.Point(486, 417)
        Me.cmdGenerate.Name = "cmdGenerate"
        Me.cmdGenerate.Size = New System.Drawing.Size(89, 23)
        Me.cmdGenerate.TabIndex = 37
        Me.cmdGenerate.Text = "&Generate"
        Me.cmdGenerate.UseVisualStyleBackColor = True
        '
        'ledASC1
        '
        Me.ledASC1.BackColor = System.Drawing.Color.White
        Me.ledASC1.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledASC1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledASC1.Location = New System.Drawing.Point(516, 268)
        Me.ledASC1.Name = "ledASC1"
        Me.ledASC1.OffColor = System.Drawing.Color.DarkRed
        Me.ledASC1.OnColor = System.Drawing.Color.Red
        Me.ledASC1.Size = New System.Drawing.Size(28, 28)
        Me.ledASC1.TabIndex = 21
        '
        'ledASC3
        '
        Me.ledASC3.BackColor = System.Drawing.Color.White
        Me.ledASC3.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledASC3.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledASC3.Location = New System.Drawing.Point(468, 268)
        Me.ledASC3.Name = "ledASC3"
        Me.ledASC3.OffColor = System.Drawing.Color.DarkRed
        Me.ledASC3.OnColor = System.Drawing.Color.Red
        Me.ledASC3.Size = New System.Drawing.Size(28, 28)
        Me.ledASC3.TabIndex = 23
        '
        'ledASC4
        '
        Me.ledASC4.BackColor = System.Drawing.Color.White
        Me.ledASC4.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledASC4.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledASC4.Location = New System.Drawing.Point(444, 268)
        Me.ledASC4.Name = "ledASC4"
        Me.ledASC4.OffColor = System.Drawing.Color.DarkRed
        Me.ledASC4.OnColor = System.Drawing.Color.Red
        Me.ledASC4.Size = New System.Drawing.Size(28, 28)
        Me.ledASC4.TabIndex = 24
        '
        'ledAud1
        '
        Me.ledAud1.BackColor = System.Drawing.Color.White
        Me.ledAud1.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledAud1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledAud1.Location = New System.Drawing.Point(420, 268)
        Me.ledAud1.Name = "ledAud1"
        Me.ledAud1.OffColor = System.Drawing.Color.DarkRed
        Me.ledAud1.OnColor = System.Drawing.Color.Red
        Me.ledAud1.Size = New System.Drawing.Size(28, 28)
        Me.ledAud1.TabIndex = 25
        '
        'ledAud2
        '
        Me.ledAud2.BackColor = System.Drawing.Color.White
        Me.ledAud2.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledAud2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledAud2.Location = New System.Drawing.Point(396, 268)
        Me.ledAud2.Name = "ledAud2"
        Me.ledAud2.OffColor = System.Drawing.Color.DarkRed
        Me.ledAud2.OnColor = System.Drawing.Color.Red
        Me.ledAud2.Size = New System.Drawing.Size(28, 28)
        Me.ledAud2.TabIndex = 26
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.White
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(7, 20)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(571, 371)
        Me.PictureBox3.TabIndex = 53
        Me.PictureBox3.TabStop = False
        '
        'txtInPortValueA
        '
        Me.txtInPortValueA.Location = New System.Drawing.Point(6, 22)
        Me.txtInPortValueA.Name = "txtInPortValueA"
        Me.txtInPortValueA.Size = New System.Drawing.Size(260, 20)
        Me.txtInPortValueA.TabIndex = 55
        Me.txtInPortValueA.Text = "000000000000"
        Me.txtInPortValueA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOutPortValue
        '
        Me.txtOutPortValue.Location = New System.Drawing.Point(6, 100)
        Me.txtOutPortValue.Name = "txtOutPortValue"
        Me.txtOutPortValue.Size = New System.Drawing.Size(179, 20)
        Me.txtOutPortValue.TabIndex = 30
        Me.txtOutPortValue.Text = "00000000"
        Me.txtOutPortValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.EditMenu, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(988, 24)
        Me.MenuStrip.TabIndex = 44
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.ToolStripSeparator3, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator4, Me.PrintToolStripMenuItem, Me.ToolStripSeparator5, Me.CloseToolStripMenuItem})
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
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(159, 6)
        Me.ToolStripSeparator5.Visible = False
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
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToClipboardToolStripMenuItem})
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
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VideoHelpToolStripMenuItem, Me.ToolStripSeparator6, Me.IndexToolStripMenuItem, Me.SearchToolStripMenuItem})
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
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(230, 6)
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
        Me.SearchToolStripMenuItem.Text = "Black Box Website"
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator1, Me.PrintToolStripButton, Me.ToolStripSeparator8, Me.ASGToolStripButton, Me.ToolStripSeparator2, Me.HelpToolStripButton})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(988, 39)
        Me.ToolStrip.TabIndex = 47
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
        Me.OpenToolStripButton.Text = "Open (CTRL+)"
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
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 39)
        Me.ToolStripSeparator8.Visible = False
        '
        'ASGToolStripButton
        '
        Me.ASGToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ASGToolStripButton.Image = CType(resources.GetObject("ASGToolStripButton.Image"), System.Drawing.Image)
        Me.ASGToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ASGToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ASGToolStripButton.Name = "ASGToolStripButton"
        Me.ASGToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.ASGToolStripButton.Text = "Auto Response Generator"
        Me.ASGToolStripButton.ToolTipText = "Auto Response Generator"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        Me.ToolStripSeparator2.Visible = False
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
        Me.GroupBox1.TabIndex = 48
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "JALROTEC internal memory status"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(9, 15)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(33, 26)
        Me.PictureBox2.TabIndex = 52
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
        'cmdCopy
        '
        Me.cmdCopy.Location = New System.Drawing.Point(102, 397)
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.Size = New System.Drawing.Size(164, 23)
        Me.cmdCopy.TabIndex = 50
        Me.cmdCopy.Text = "Copy Debug Info To clipboard"
        Me.cmdCopy.UseVisualStyleBackColor = True
        '
        'tmrCommandConf
        '
        Me.tmrCommandConf.Interval = 250
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.chkShowSerialStream)
        Me.GroupBox5.Controls.Add(Me.txtInPortValueC)
        Me.GroupBox5.Controls.Add(Me.txtInPortValueB)
        Me.GroupBox5.Controls.Add(Me.rtbReceived)
        Me.GroupBox5.Controls.Add(Me.cmdDebug)
        Me.GroupBox5.Controls.Add(Me.cmdCopy)
        Me.GroupBox5.Controls.Add(Me.txtInPortValueA)
        Me.GroupBox5.Controls.Add(Me.numRunTimeInSecs)
        Me.GroupBox5.Controls.Add(Me.txtOutPortValue)
        Me.GroupBox5.Location = New System.Drawing.Point(998, 63)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(273, 449)
        Me.GroupBox5.TabIndex = 52
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Debugging information"
        '
        'chkShowSerialStream
        '
        Me.chkShowSerialStream.AutoSize = True
        Me.chkShowSerialStream.Location = New System.Drawing.Point(6, 427)
        Me.chkShowSerialStream.Name = "chkShowSerialStream"
        Me.chkShowSerialStream.Size = New System.Drawing.Size(118, 17)
        Me.chkShowSerialStream.TabIndex = 58
        Me.chkShowSerialStream.Text = "Show Serial Stream"
        Me.chkShowSerialStream.UseVisualStyleBackColor = True
        '
        'txtInPortValueC
        '
        Me.txtInPortValueC.Location = New System.Drawing.Point(6, 74)
        Me.txtInPortValueC.Name = "txtInPortValueC"
        Me.txtInPortValueC.Size = New System.Drawing.Size(260, 20)
        Me.txtInPortValueC.TabIndex = 57
        Me.txtInPortValueC.Text = "000000000000"
        Me.txtInPortValueC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtInPortValueB
        '
        Me.txtInPortValueB.Location = New System.Drawing.Point(6, 48)
        Me.txtInPortValueB.Name = "txtInPortValueB"
        Me.txtInPortValueB.Size = New System.Drawing.Size(260, 20)
        Me.txtInPortValueB.TabIndex = 56
        Me.txtInPortValueB.Text = "000000000000"
        Me.txtInPortValueB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rtbReceived
        '
        Me.rtbReceived.Location = New System.Drawing.Point(6, 126)
        Me.rtbReceived.Name = "rtbReceived"
        Me.rtbReceived.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.rtbReceived.Size = New System.Drawing.Size(260, 265)
        Me.rtbReceived.TabIndex = 28
        Me.rtbReceived.Text = ""
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.lblEventsToGenerate)
        Me.GroupBox6.Location = New System.Drawing.Point(600, 317)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(380, 43)
        Me.GroupBox6.TabIndex = 53
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "This stimilus-response sequence statistics"
        '
        'tmrDone
        '
        Me.tmrDone.Interval = 250
        '
        'frmDSCAR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CancelButton = Me.cmdDone
        Me.ClientSize = New System.Drawing.Size(988, 542)
        Me.Controls.Add(Me.cmdClearMemory)
        Me.Controls.Add(Me.cmdAutoResponseGenerator)
        Me.Controls.Add(Me.cmdStart)
        Me.Controls.Add(Me.cmdProgramJALROTEC)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.grpASG)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.cmdAbort)
        Me.Controls.Add(Me.cmdDone)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.rtfInstructions)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.GroupBox4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDSCAR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Digital Stimulus Capture And Response (DSCAR) settings"
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.numSecs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numMins, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numHours, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRunTimeInSecs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.sprDSCAR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpASG.ResumeLayout(False)
        Me.grpASG.PerformLayout()
        CType(Me.ledKeyPad4A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledKeyPad3A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledKeyPad2A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledKeyPad1A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledOpto4A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledOpto3A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledOpto2A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledOpto1A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLIn2A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLIn1A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledMic2A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledMic1A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledASC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numNoOfActiveEvents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRTDuration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTL2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledMic1C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledMic2C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLIn1C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLIn2C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledOpto1C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledOpto2C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledOpto3C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledOpto4C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledKeyPad1C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledKeyPad2C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledKeyPad3C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledKeyPad4C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledMic1B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledMic2B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLIn1B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLIn2B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledOpto1B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledOpto2B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledOpto3B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledOpto4B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledKeyPad1B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledKeyPad2B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledKeyPad3B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledKeyPad4B, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledASC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledASC3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledASC4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledAud1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledAud2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledMemoryFull, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledMemoryEmpty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents comPort As System.IO.Ports.SerialPort
    Friend WithEvents cmdDebug As System.Windows.Forms.Button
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
    Friend WithEvents cmdProgramBBTK As System.Windows.Forms.Button
    Friend WithEvents cmdDone As System.Windows.Forms.Button
    Friend WithEvents cmdAbort As System.Windows.Forms.Button
    Friend WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents numRunTimeInSecs As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents sprDSCAR As System.Windows.Forms.DataGridView
    Friend WithEvents grpASG As System.Windows.Forms.GroupBox
    Friend WithEvents numRTDuration As System.Windows.Forms.NumericUpDown
    Friend WithEvents numRT As System.Windows.Forms.NumericUpDown
    Friend WithEvents numNoOfActiveEvents As System.Windows.Forms.NumericUpDown
    Friend WithEvents cmdGenerate As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtOutPortValue As System.Windows.Forms.TextBox
    Friend WithEvents ledASC1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledASC2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledASC3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledASC4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledAud1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledAud2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTL2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTL1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents lblEventsToGenerate As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ledKeyPad4A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad3A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLIn1A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLIn2A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto4A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto3A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledMic1A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad2A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad1A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto2A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto1A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledMic2A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents txtInPortValueA As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdClearMemory As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ledMemoryFull As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledMemoryEmpty As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents cmdCopy As System.Windows.Forms.Button
    Friend WithEvents tmrCommandConf As System.Windows.Forms.Timer
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rtbReceived As System.Windows.Forms.RichTextBox
    Friend WithEvents ASGToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ledMic1B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledMic2B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLIn1B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLIn2B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto1B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto2B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto3B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto4B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad1B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad2B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad3B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad4B As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledMic1C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledMic2C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLIn1C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLIn2C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto1C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto2C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto3C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto4C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad1C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad2C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad3C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad4C As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents txtInPortValueC As System.Windows.Forms.TextBox
    Friend WithEvents txtInPortValueB As System.Windows.Forms.TextBox
    Friend WithEvents chkIndividualLine As System.Windows.Forms.CheckBox
    Friend WithEvents lblSamplesTaken As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
End Class
