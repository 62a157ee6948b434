Partial Class frmRKACalibration
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRKACalibration))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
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
        Me.TriggerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Keypad4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Keypad3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Keypad2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Keypad1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Opto4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Opto3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Opto2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Opto1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TTLIn2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TTLIn1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Mic2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Mic1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RKAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RKA2TTLOut2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RKA1TTLOut1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RKA12ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.VideoHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.tooStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.prgRunTime = New System.Windows.Forms.ToolStripProgressBar
        Me.cmdClearMemory = New System.Windows.Forms.Button
        Me.cmdStart = New System.Windows.Forms.Button
        Me.cmdProgramJALROTEC = New System.Windows.Forms.Button
        Me.cmdAbort = New System.Windows.Forms.Button
        Me.cmdDone = New System.Windows.Forms.Button
        Me.sprDSCAR = New System.Windows.Forms.DataGridView
        Me.panOpto = New System.Windows.Forms.Panel
        Me.numISI = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.numRT = New System.Windows.Forms.NumericUpDown
        Me.numDuration = New System.Windows.Forms.NumericUpDown
        Me.numTrials = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.tmrISI = New System.Windows.Forms.Timer(Me.components)
        Me.cmdTest = New System.Windows.Forms.Button
        Me.cmdGenerate = New System.Windows.Forms.Button
        Me.comPort = New System.IO.Ports.SerialPort(Me.components)
        Me.numRunTimeInSecs = New System.Windows.Forms.NumericUpDown
        Me.tmrCommandConf = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.ledMemoryFull = New NationalInstruments.UI.WindowsForms.Led
        Me.ledMemoryEmpty = New NationalInstruments.UI.WindowsForms.Led
        Me.rtbReceived = New System.Windows.Forms.RichTextBox
        Me.tmrRunTime = New System.Windows.Forms.Timer(Me.components)
        Me.tmrSerialCheck = New System.Windows.Forms.Timer(Me.components)
        Me.tmrDone = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblEventsToGenerate = New System.Windows.Forms.Label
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
        Me.sprAnalysis = New System.Windows.Forms.DataGridView
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.lblRKADurationError = New System.Windows.Forms.Label
        Me.lblRKALatency = New System.Windows.Forms.Label
        Me.lblCorrectedDuration = New System.Windows.Forms.Label
        Me.lblCorrectedRT = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.cmdTryAgain = New System.Windows.Forms.Button
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        CType(Me.sprDSCAR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numISI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numTrials, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRunTimeInSecs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledMemoryFull, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledMemoryEmpty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.sprAnalysis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.EditMenu, Me.TriggerToolStripMenuItem, Me.RKAToolStripMenuItem, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(988, 24)
        Me.MenuStrip.TabIndex = 45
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
        Me.CopyToClipboardToolStripMenuItem.Size = New System.Drawing.Size(318, 38)
        Me.CopyToClipboardToolStripMenuItem.Text = "Copy Calibration Spreadsheet To Clipboard"
        '
        'TriggerToolStripMenuItem
        '
        Me.TriggerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Keypad4ToolStripMenuItem, Me.Keypad3ToolStripMenuItem, Me.Keypad2ToolStripMenuItem, Me.Keypad1ToolStripMenuItem, Me.Opto4ToolStripMenuItem, Me.Opto3ToolStripMenuItem, Me.Opto2ToolStripMenuItem, Me.Opto1ToolStripMenuItem, Me.TTLIn2ToolStripMenuItem, Me.TTLIn1ToolStripMenuItem, Me.Mic2ToolStripMenuItem, Me.Mic1ToolStripMenuItem})
        Me.TriggerToolStripMenuItem.Name = "TriggerToolStripMenuItem"
        Me.TriggerToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.TriggerToolStripMenuItem.Text = "Trigger"
        '
        'Keypad4ToolStripMenuItem
        '
        Me.Keypad4ToolStripMenuItem.CheckOnClick = True
        Me.Keypad4ToolStripMenuItem.Name = "Keypad4ToolStripMenuItem"
        Me.Keypad4ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.Keypad4ToolStripMenuItem.Text = "Keypad 4"
        '
        'Keypad3ToolStripMenuItem
        '
        Me.Keypad3ToolStripMenuItem.CheckOnClick = True
        Me.Keypad3ToolStripMenuItem.Name = "Keypad3ToolStripMenuItem"
        Me.Keypad3ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.Keypad3ToolStripMenuItem.Text = "Keypad 3"
        '
        'Keypad2ToolStripMenuItem
        '
        Me.Keypad2ToolStripMenuItem.CheckOnClick = True
        Me.Keypad2ToolStripMenuItem.Name = "Keypad2ToolStripMenuItem"
        Me.Keypad2ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.Keypad2ToolStripMenuItem.Text = "Keypad 2"
        '
        'Keypad1ToolStripMenuItem
        '
        Me.Keypad1ToolStripMenuItem.CheckOnClick = True
        Me.Keypad1ToolStripMenuItem.Name = "Keypad1ToolStripMenuItem"
        Me.Keypad1ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.Keypad1ToolStripMenuItem.Text = "Keypad 1"
        '
        'Opto4ToolStripMenuItem
        '
        Me.Opto4ToolStripMenuItem.CheckOnClick = True
        Me.Opto4ToolStripMenuItem.Name = "Opto4ToolStripMenuItem"
        Me.Opto4ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.Opto4ToolStripMenuItem.Text = "Opto 4"
        '
        'Opto3ToolStripMenuItem
        '
        Me.Opto3ToolStripMenuItem.CheckOnClick = True
        Me.Opto3ToolStripMenuItem.Name = "Opto3ToolStripMenuItem"
        Me.Opto3ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.Opto3ToolStripMenuItem.Text = "Opto 3"
        '
        'Opto2ToolStripMenuItem
        '
        Me.Opto2ToolStripMenuItem.CheckOnClick = True
        Me.Opto2ToolStripMenuItem.Name = "Opto2ToolStripMenuItem"
        Me.Opto2ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.Opto2ToolStripMenuItem.Text = "Opto 2"
        '
        'Opto1ToolStripMenuItem
        '
        Me.Opto1ToolStripMenuItem.Checked = True
        Me.Opto1ToolStripMenuItem.CheckOnClick = True
        Me.Opto1ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Opto1ToolStripMenuItem.Name = "Opto1ToolStripMenuItem"
        Me.Opto1ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.Opto1ToolStripMenuItem.Text = "Opto 1"
        '
        'TTLIn2ToolStripMenuItem
        '
        Me.TTLIn2ToolStripMenuItem.CheckOnClick = True
        Me.TTLIn2ToolStripMenuItem.Name = "TTLIn2ToolStripMenuItem"
        Me.TTLIn2ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.TTLIn2ToolStripMenuItem.Text = "TTL in 2"
        '
        'TTLIn1ToolStripMenuItem
        '
        Me.TTLIn1ToolStripMenuItem.CheckOnClick = True
        Me.TTLIn1ToolStripMenuItem.Name = "TTLIn1ToolStripMenuItem"
        Me.TTLIn1ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.TTLIn1ToolStripMenuItem.Text = "TTL in 1"
        '
        'Mic2ToolStripMenuItem
        '
        Me.Mic2ToolStripMenuItem.CheckOnClick = True
        Me.Mic2ToolStripMenuItem.Name = "Mic2ToolStripMenuItem"
        Me.Mic2ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.Mic2ToolStripMenuItem.Text = "Mic 2"
        '
        'Mic1ToolStripMenuItem
        '
        Me.Mic1ToolStripMenuItem.CheckOnClick = True
        Me.Mic1ToolStripMenuItem.Name = "Mic1ToolStripMenuItem"
        Me.Mic1ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.Mic1ToolStripMenuItem.Text = "Mic 1"
        '
        'RKAToolStripMenuItem
        '
        Me.RKAToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RKA2TTLOut2ToolStripMenuItem, Me.RKA1TTLOut1ToolStripMenuItem, Me.RKA12ToolStripMenuItem})
        Me.RKAToolStripMenuItem.Name = "RKAToolStripMenuItem"
        Me.RKAToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.RKAToolStripMenuItem.Text = "RKA"
        '
        'RKA2TTLOut2ToolStripMenuItem
        '
        Me.RKA2TTLOut2ToolStripMenuItem.CheckOnClick = True
        Me.RKA2TTLOut2ToolStripMenuItem.Name = "RKA2TTLOut2ToolStripMenuItem"
        Me.RKA2TTLOut2ToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.RKA2TTLOut2ToolStripMenuItem.Text = "RKA 2 (TTL out 2)"
        '
        'RKA1TTLOut1ToolStripMenuItem
        '
        Me.RKA1TTLOut1ToolStripMenuItem.Checked = True
        Me.RKA1TTLOut1ToolStripMenuItem.CheckOnClick = True
        Me.RKA1TTLOut1ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.RKA1TTLOut1ToolStripMenuItem.Name = "RKA1TTLOut1ToolStripMenuItem"
        Me.RKA1TTLOut1ToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.RKA1TTLOut1ToolStripMenuItem.Text = "RKA 1 (TTL out 1)"
        '
        'RKA12ToolStripMenuItem
        '
        Me.RKA12ToolStripMenuItem.CheckOnClick = True
        Me.RKA12ToolStripMenuItem.Name = "RKA12ToolStripMenuItem"
        Me.RKA12ToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.RKA12ToolStripMenuItem.Text = "RKA 1 && 2"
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
        Me.ToolStripSeparator6.Visible = False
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
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator1, Me.PrintToolStripButton, Me.ToolStripSeparator2, Me.HelpToolStripButton})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(988, 39)
        Me.ToolStrip.TabIndex = 48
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
        Me.ToolStripSeparator1.Visible = False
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
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.tooStatus, Me.prgRunTime})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 520)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(988, 22)
        Me.StatusStrip.TabIndex = 49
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
        Me.tooStatus.Size = New System.Drawing.Size(329, 17)
        Me.tooStatus.Spring = True
        Me.tooStatus.Text = "Ready"
        Me.tooStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'prgRunTime
        '
        Me.prgRunTime.Name = "prgRunTime"
        Me.prgRunTime.Size = New System.Drawing.Size(600, 16)
        '
        'cmdClearMemory
        '
        Me.cmdClearMemory.Location = New System.Drawing.Point(488, 490)
        Me.cmdClearMemory.Name = "cmdClearMemory"
        Me.cmdClearMemory.Size = New System.Drawing.Size(90, 23)
        Me.cmdClearMemory.TabIndex = 54
        Me.cmdClearMemory.Text = "Clear JALROTEC"
        Me.cmdClearMemory.UseVisualStyleBackColor = True
        '
        'cmdStart
        '
        Me.cmdStart.Enabled = False
        Me.cmdStart.Location = New System.Drawing.Point(680, 490)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(90, 23)
        Me.cmdStart.TabIndex = 50
        Me.cmdStart.Text = "&Start"
        Me.cmdStart.UseVisualStyleBackColor = True
        '
        'cmdProgramJALROTEC
        '
        Me.cmdProgramJALROTEC.Enabled = False
        Me.cmdProgramJALROTEC.Location = New System.Drawing.Point(584, 490)
        Me.cmdProgramJALROTEC.Name = "cmdProgramJALROTEC"
        Me.cmdProgramJALROTEC.Size = New System.Drawing.Size(90, 23)
        Me.cmdProgramJALROTEC.TabIndex = 53
        Me.cmdProgramJALROTEC.Text = "Program JALROTEC"
        Me.cmdProgramJALROTEC.UseVisualStyleBackColor = True
        '
        'cmdAbort
        '
        Me.cmdAbort.Enabled = False
        Me.cmdAbort.Location = New System.Drawing.Point(794, 490)
        Me.cmdAbort.Name = "cmdAbort"
        Me.cmdAbort.Size = New System.Drawing.Size(90, 23)
        Me.cmdAbort.TabIndex = 51
        Me.cmdAbort.Text = "&Abort"
        Me.cmdAbort.UseVisualStyleBackColor = True
        '
        'cmdDone
        '
        Me.cmdDone.Location = New System.Drawing.Point(890, 490)
        Me.cmdDone.Name = "cmdDone"
        Me.cmdDone.Size = New System.Drawing.Size(90, 23)
        Me.cmdDone.TabIndex = 52
        Me.cmdDone.Text = "Done"
        Me.cmdDone.UseVisualStyleBackColor = True
        '
        'sprDSCAR
        '
        Me.sprDSCAR.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.sprDSCAR.Location = New System.Drawing.Point(1004, 360)
        Me.sprDSCAR.Name = "sprDSCAR"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.sprDSCAR.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.sprDSCAR.RowHeadersWidth = 75
        Me.sprDSCAR.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.sprDSCAR.Size = New System.Drawing.Size(260, 153)
        Me.sprDSCAR.TabIndex = 56
        '
        'panOpto
        '
        Me.panOpto.BackColor = System.Drawing.Color.Black
        Me.panOpto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panOpto.Location = New System.Drawing.Point(21, 42)
        Me.panOpto.Name = "panOpto"
        Me.panOpto.Size = New System.Drawing.Size(96, 96)
        Me.panOpto.TabIndex = 65
        '
        'numISI
        '
        Me.numISI.Location = New System.Drawing.Point(10, 132)
        Me.numISI.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.numISI.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.numISI.Name = "numISI"
        Me.numISI.Size = New System.Drawing.Size(96, 20)
        Me.numISI.TabIndex = 66
        Me.numISI.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numISI.Value = New Decimal(New Integer() {1000, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 116)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 13)
        Me.Label1.TabIndex = 67
        Me.Label1.Text = "Opto Trigger ISI"
        '
        'numRT
        '
        Me.numRT.Location = New System.Drawing.Point(10, 42)
        Me.numRT.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.numRT.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numRT.Name = "numRT"
        Me.numRT.Size = New System.Drawing.Size(96, 20)
        Me.numRT.TabIndex = 68
        Me.numRT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numRT.Value = New Decimal(New Integer() {300, 0, 0, 0})
        '
        'numDuration
        '
        Me.numDuration.Location = New System.Drawing.Point(10, 87)
        Me.numDuration.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numDuration.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.numDuration.Name = "numDuration"
        Me.numDuration.Size = New System.Drawing.Size(96, 20)
        Me.numDuration.TabIndex = 69
        Me.numDuration.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numDuration.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'numTrials
        '
        Me.numTrials.Location = New System.Drawing.Point(10, 178)
        Me.numTrials.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numTrials.Name = "numTrials"
        Me.numTrials.Size = New System.Drawing.Size(96, 20)
        Me.numTrials.TabIndex = 70
        Me.numTrials.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numTrials.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 163)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 13)
        Me.Label2.TabIndex = 71
        Me.Label2.Text = "RKA Key Presses"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 72
        Me.Label3.Text = "Target RT"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 13)
        Me.Label4.TabIndex = 73
        Me.Label4.Text = "Target Duration"
        '
        'cmdTest
        '
        Me.cmdTest.Location = New System.Drawing.Point(21, 167)
        Me.cmdTest.Name = "cmdTest"
        Me.cmdTest.Size = New System.Drawing.Size(96, 23)
        Me.cmdTest.TabIndex = 74
        Me.cmdTest.Text = "Flash"
        Me.cmdTest.UseVisualStyleBackColor = True
        '
        'cmdGenerate
        '
        Me.cmdGenerate.Location = New System.Drawing.Point(1183, 652)
        Me.cmdGenerate.Name = "cmdGenerate"
        Me.cmdGenerate.Size = New System.Drawing.Size(75, 23)
        Me.cmdGenerate.TabIndex = 75
        Me.cmdGenerate.Text = "Generate"
        Me.cmdGenerate.UseVisualStyleBackColor = True
        '
        'comPort
        '
        Me.comPort.BaudRate = 19200
        '
        'numRunTimeInSecs
        '
        Me.numRunTimeInSecs.Location = New System.Drawing.Point(175, 19)
        Me.numRunTimeInSecs.Maximum = New Decimal(New Integer() {86400, 0, 0, 0})
        Me.numRunTimeInSecs.Name = "numRunTimeInSecs"
        Me.numRunTimeInSecs.Size = New System.Drawing.Size(75, 20)
        Me.numRunTimeInSecs.TabIndex = 76
        Me.numRunTimeInSecs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tmrCommandConf
        '
        Me.tmrCommandConf.Interval = 250
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.ledMemoryFull)
        Me.GroupBox1.Controls.Add(Me.ledMemoryEmpty)
        Me.GroupBox1.Location = New System.Drawing.Point(600, 232)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(381, 46)
        Me.GroupBox1.TabIndex = 77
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
        'rtbReceived
        '
        Me.rtbReceived.Location = New System.Drawing.Point(1004, 205)
        Me.rtbReceived.Name = "rtbReceived"
        Me.rtbReceived.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.rtbReceived.Size = New System.Drawing.Size(258, 149)
        Me.rtbReceived.TabIndex = 78
        Me.rtbReceived.Text = ""
        '
        'tmrRunTime
        '
        Me.tmrRunTime.Interval = 1000
        '
        'tmrDone
        '
        Me.tmrDone.Interval = 250
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.lblEventsToGenerate)
        Me.GroupBox6.Controls.Add(Me.numRunTimeInSecs)
        Me.GroupBox6.Location = New System.Drawing.Point(1004, 156)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(256, 43)
        Me.GroupBox6.TabIndex = 80
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "This stimilus-response sequence statistics"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 13)
        Me.Label9.TabIndex = 47
        Me.Label9.Text = "No of events"
        '
        'lblEventsToGenerate
        '
        Me.lblEventsToGenerate.Location = New System.Drawing.Point(80, 21)
        Me.lblEventsToGenerate.Name = "lblEventsToGenerate"
        Me.lblEventsToGenerate.Size = New System.Drawing.Size(61, 13)
        Me.lblEventsToGenerate.TabIndex = 48
        Me.lblEventsToGenerate.Text = "0"
        Me.lblEventsToGenerate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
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
        Me.GroupBox2.Location = New System.Drawing.Point(1004, 69)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(258, 84)
        Me.GroupBox2.TabIndex = 79
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Last RKA calibraton statistics"
        '
        'lblSoakRate
        '
        Me.lblSoakRate.Location = New System.Drawing.Point(177, 64)
        Me.lblSoakRate.Name = "lblSoakRate"
        Me.lblSoakRate.Size = New System.Drawing.Size(75, 13)
        Me.lblSoakRate.TabIndex = 9
        Me.lblSoakRate.Text = "0"
        Me.lblSoakRate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Soak rate"
        '
        'lblSamplesTaken
        '
        Me.lblSamplesTaken.Location = New System.Drawing.Point(156, 33)
        Me.lblSamplesTaken.Name = "lblSamplesTaken"
        Me.lblSamplesTaken.Size = New System.Drawing.Size(96, 13)
        Me.lblSamplesTaken.TabIndex = 7
        Me.lblSamplesTaken.Text = "0"
        Me.lblSamplesTaken.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 33)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(77, 13)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Samples taken"
        '
        'lblEventsDetected
        '
        Me.lblEventsDetected.Location = New System.Drawing.Point(204, 48)
        Me.lblEventsDetected.Name = "lblEventsDetected"
        Me.lblEventsDetected.Size = New System.Drawing.Size(48, 13)
        Me.lblEventsDetected.TabIndex = 3
        Me.lblEventsDetected.Text = "0"
        Me.lblEventsDetected.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCaptureRuntime
        '
        Me.lblCaptureRuntime.Location = New System.Drawing.Point(204, 17)
        Me.lblCaptureRuntime.Name = "lblCaptureRuntime"
        Me.lblCaptureRuntime.Size = New System.Drawing.Size(48, 13)
        Me.lblCaptureRuntime.TabIndex = 2
        Me.lblCaptureRuntime.Text = "0"
        Me.lblCaptureRuntime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(6, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Events"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 17)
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
        Me.rtfInstructions.Size = New System.Drawing.Size(380, 155)
        Me.rtfInstructions.TabIndex = 82
        Me.rtfInstructions.Text = resources.GetString("rtfInstructions.Text")
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.sprAnalysis)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 284)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(974, 196)
        Me.GroupBox3.TabIndex = 83
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Last RKA calibration results"
        '
        'sprAnalysis
        '
        Me.sprAnalysis.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.sprAnalysis.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.sprAnalysis.Location = New System.Drawing.Point(9, 19)
        Me.sprAnalysis.Name = "sprAnalysis"
        Me.sprAnalysis.ReadOnly = True
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.sprAnalysis.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.sprAnalysis.RowHeadersWidth = 75
        Me.sprAnalysis.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.sprAnalysis.Size = New System.Drawing.Size(955, 165)
        Me.sprAnalysis.TabIndex = 82
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.panOpto)
        Me.GroupBox4.Controls.Add(Me.cmdTest)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 69)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(142, 208)
        Me.GroupBox4.TabIndex = 84
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Opto trigger block"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lblRKADurationError)
        Me.GroupBox5.Controls.Add(Me.lblRKALatency)
        Me.GroupBox5.Controls.Add(Me.lblCorrectedDuration)
        Me.GroupBox5.Controls.Add(Me.lblCorrectedRT)
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.Label17)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.cmdTryAgain)
        Me.GroupBox5.Location = New System.Drawing.Point(361, 69)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(228, 209)
        Me.GroupBox5.TabIndex = 85
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Estimated RKA correction factors for start-up and duration latency"
        '
        'lblRKADurationError
        '
        Me.lblRKADurationError.Location = New System.Drawing.Point(141, 151)
        Me.lblRKADurationError.Name = "lblRKADurationError"
        Me.lblRKADurationError.Size = New System.Drawing.Size(76, 13)
        Me.lblRKADurationError.TabIndex = 93
        Me.lblRKADurationError.Text = "N/A"
        Me.lblRKADurationError.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblRKALatency
        '
        Me.lblRKALatency.Location = New System.Drawing.Point(141, 117)
        Me.lblRKALatency.Name = "lblRKALatency"
        Me.lblRKALatency.Size = New System.Drawing.Size(76, 13)
        Me.lblRKALatency.TabIndex = 92
        Me.lblRKALatency.Text = "N/A"
        Me.lblRKALatency.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCorrectedDuration
        '
        Me.lblCorrectedDuration.Location = New System.Drawing.Point(141, 80)
        Me.lblCorrectedDuration.Name = "lblCorrectedDuration"
        Me.lblCorrectedDuration.Size = New System.Drawing.Size(76, 13)
        Me.lblCorrectedDuration.TabIndex = 91
        Me.lblCorrectedDuration.Text = "N/A"
        Me.lblCorrectedDuration.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCorrectedRT
        '
        Me.lblCorrectedRT.Location = New System.Drawing.Point(141, 42)
        Me.lblCorrectedRT.Name = "lblCorrectedRT"
        Me.lblCorrectedRT.Size = New System.Drawing.Size(76, 13)
        Me.lblCorrectedRT.TabIndex = 90
        Me.lblCorrectedRT.Text = "N/A"
        Me.lblCorrectedRT.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(8, 80)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(140, 27)
        Me.Label19.TabIndex = 89
        Me.Label19.Text = "Corrected RKA duration to achieve target duration"
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(8, 42)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(140, 35)
        Me.Label18.TabIndex = 87
        Me.Label18.Text = "Corrected RKA RT to achieve target RT"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(8, 151)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(84, 13)
        Me.Label17.TabIndex = 88
        Me.Label17.Text = "Duration latency"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 117)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(104, 13)
        Me.Label16.TabIndex = 87
        Me.Label16.Text = "RKA start-up latency"
        '
        'cmdTryAgain
        '
        Me.cmdTryAgain.Enabled = False
        Me.cmdTryAgain.Location = New System.Drawing.Point(11, 176)
        Me.cmdTryAgain.Name = "cmdTryAgain"
        Me.cmdTryAgain.Size = New System.Drawing.Size(206, 23)
        Me.cmdTryAgain.TabIndex = 86
        Me.cmdTryAgain.Text = "Set As RT Characteristics To Test"
        Me.cmdTryAgain.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.Label6)
        Me.GroupBox7.Controls.Add(Me.Label3)
        Me.GroupBox7.Controls.Add(Me.numISI)
        Me.GroupBox7.Controls.Add(Me.Label1)
        Me.GroupBox7.Controls.Add(Me.numRT)
        Me.GroupBox7.Controls.Add(Me.numDuration)
        Me.GroupBox7.Controls.Add(Me.numTrials)
        Me.GroupBox7.Controls.Add(Me.Label2)
        Me.GroupBox7.Controls.Add(Me.Label4)
        Me.GroupBox7.Location = New System.Drawing.Point(160, 69)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(191, 209)
        Me.GroupBox7.TabIndex = 86
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "RT characteristics to test"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(112, 180)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 13)
        Me.Label15.TabIndex = 78
        Me.Label15.Text = "10-100"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(111, 134)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(79, 13)
        Me.Label14.TabIndex = 77
        Me.Label14.Text = "100-10,000 mS"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(111, 90)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(67, 13)
        Me.Label13.TabIndex = 76
        Me.Label13.Text = "50-1,000 mS"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(111, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(73, 13)
        Me.Label6.TabIndex = 75
        Me.Label6.Text = "50-10,000 mS"
        '
        'frmRKACalibration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(988, 542)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.rtfInstructions)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.rtbReceived)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdGenerate)
        Me.Controls.Add(Me.sprDSCAR)
        Me.Controls.Add(Me.cmdClearMemory)
        Me.Controls.Add(Me.cmdStart)
        Me.Controls.Add(Me.cmdProgramJALROTEC)
        Me.Controls.Add(Me.cmdAbort)
        Me.Controls.Add(Me.cmdDone)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRKACalibration"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Robotic Key Actuator Calibration"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        CType(Me.sprDSCAR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numISI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDuration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numTrials, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRunTimeInSecs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledMemoryFull, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledMemoryEmpty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.sprAnalysis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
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
    Friend WithEvents EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VideoHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents IndexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tooStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents prgRunTime As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents cmdClearMemory As System.Windows.Forms.Button
    Friend WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents cmdProgramJALROTEC As System.Windows.Forms.Button
    Friend WithEvents cmdAbort As System.Windows.Forms.Button
    Friend WithEvents cmdDone As System.Windows.Forms.Button
    Friend WithEvents sprDSCAR As System.Windows.Forms.DataGridView
    Friend WithEvents panOpto As System.Windows.Forms.Panel
    Friend WithEvents numISI As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents numRT As System.Windows.Forms.NumericUpDown
    Friend WithEvents numDuration As System.Windows.Forms.NumericUpDown
    Friend WithEvents numTrials As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tmrISI As System.Windows.Forms.Timer
    Friend WithEvents cmdTest As System.Windows.Forms.Button
    Friend WithEvents cmdGenerate As System.Windows.Forms.Button
    Friend WithEvents comPort As System.IO.Ports.SerialPort
    Friend WithEvents numRunTimeInSecs As System.Windows.Forms.NumericUpDown
    Friend WithEvents tmrCommandConf As System.Windows.Forms.Timer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ledMemoryFull As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledMemoryEmpty As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents rtbReceived As System.Windows.Forms.RichTextBox
    Friend WithEvents tmrRunTime As System.Windows.Forms.Timer
    Friend WithEvents tmrSerialCheck As System.Windows.Forms.Timer
    Friend WithEvents tmrDone As System.Windows.Forms.Timer
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblEventsToGenerate As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblSoakRate As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblSamplesTaken As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblEventsDetected As System.Windows.Forms.Label
    Friend WithEvents lblCaptureRuntime As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents rtfInstructions As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents sprAnalysis As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdTryAgain As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
End Class
