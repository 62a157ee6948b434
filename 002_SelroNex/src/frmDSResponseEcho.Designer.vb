Partial Class frmDSResponseEcho
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDSResponseEcho))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ledKeyPad4A = New NationalInstruments.UI.WindowsForms.Led()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tooStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.prgRunTime = New System.Windows.Forms.ToolStripProgressBar()
        Me.txtInPortValueA = New System.Windows.Forms.TextBox()
        Me.ledKeyPad3A = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLIn1A = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLIn2A = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledOpto4A = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledOpto3A = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledMic1A = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledKeyPad2A = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledKeyPad1A = New NationalInstruments.UI.WindowsForms.Led()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmdClearMemory = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ledMemoryFull = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledMemoryEmpty = New NationalInstruments.UI.WindowsForms.Led()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ledOpto2A = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledOpto1A = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledMic2A = New NationalInstruments.UI.WindowsForms.Led()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.numRTDuration = New System.Windows.Forms.NumericUpDown()
        Me.numRT = New System.Windows.Forms.NumericUpDown()
        Me.numNoOfActiveEvents = New System.Windows.Forms.NumericUpDown()
        Me.txtOutPortValue = New System.Windows.Forms.TextBox()
        Me.cmdGenerate = New System.Windows.Forms.Button()
        Me.ledASC1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledASC2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledASC3 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ledASC4 = New NationalInstruments.UI.WindowsForms.Led()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblEventsToGenerate = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmdShowASG = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.numRunTimeInSecs = New System.Windows.Forms.NumericUpDown()
        Me.cmdProgramJALROTEC = New System.Windows.Forms.Button()
        Me.cmdDone = New System.Windows.Forms.Button()
        Me.cmdAbort = New System.Windows.Forms.Button()
        Me.cmdStart = New System.Windows.Forms.Button()
        Me.rtfInstructions = New System.Windows.Forms.RichTextBox()
        Me.lblCaptureRuntime = New System.Windows.Forms.Label()
        Me.lblEventsDetected = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.rtbReceived = New System.Windows.Forms.RichTextBox()
        Me.comPort = New System.IO.Ports.SerialPort(Me.components)
        Me.cmdDebug = New System.Windows.Forms.Button()
        Me.tmrRunTime = New System.Windows.Forms.Timer(Me.components)
        Me.ledAud1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledAud2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTL2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.cmdCopy = New System.Windows.Forms.Button()
        Me.grpASG = New System.Windows.Forms.GroupBox()
        Me.ledTTL1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.chkIndividualLine = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ledMic1C = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledMic2C = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLIn1C = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLIn2C = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledOpto1C = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledOpto2C = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledOpto3C = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledOpto4C = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledKeyPad1C = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledKeyPad2C = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledKeyPad3C = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledKeyPad4C = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledMic1B = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledMic2B = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLIn1B = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLIn2B = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledOpto1B = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledOpto2B = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledOpto3B = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledOpto4B = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledKeyPad1B = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledKeyPad2B = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledKeyPad3B = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledKeyPad4B = New NationalInstruments.UI.WindowsForms.Led()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.sprDSCAR = New System.Windows.Forms.DataGridView()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.chkShowSerialStream = New System.Windows.Forms.CheckBox()
        Me.txtInPortValueC = New System.Windows.Forms.TextBox()
        Me.txtInPortValueB = New System.Windows.Forms.TextBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.VideoHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        CType(Me.ledKeyPad4A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip.SuspendLayout()
        CType(Me.ledKeyPad3A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLIn1A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLIn2A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledOpto4A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledOpto3A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledMic1A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledKeyPad2A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledKeyPad1A, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ledMemoryFull, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledMemoryEmpty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledOpto2A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledOpto1A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledMic2A, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRTDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numRT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numNoOfActiveEvents, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledASC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledASC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledASC3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledASC4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.numRunTimeInSecs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.ledAud1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledAud2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTL2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpASG.SuspendLayout()
        CType(Me.ledTTL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledMic1C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledMic2C, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.sprDSCAR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'ledKeyPad4A
        '
        Me.ledKeyPad4A.BackColor = System.Drawing.Color.White
        Me.ledKeyPad4A.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledKeyPad4A.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad4A.Location = New System.Drawing.Point(37, 80)
        Me.ledKeyPad4A.Name = "ledKeyPad4A"
        Me.ledKeyPad4A.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad4A.TabIndex = 49
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.tooStatus, Me.prgRunTime})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 520)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(988, 22)
        Me.StatusStrip.TabIndex = 51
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
        Me.tooStatus.Size = New System.Drawing.Size(766, 17)
        Me.tooStatus.Spring = True
        Me.tooStatus.Text = "Ready"
        Me.tooStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'prgRunTime
        '
        Me.prgRunTime.Name = "prgRunTime"
        Me.prgRunTime.Size = New System.Drawing.Size(600, 16)
        '
        'txtInPortValueA
        '
        Me.txtInPortValueA.Location = New System.Drawing.Point(6, 18)
        Me.txtInPortValueA.Name = "txtInPortValueA"
        Me.txtInPortValueA.Size = New System.Drawing.Size(253, 20)
        Me.txtInPortValueA.TabIndex = 55
        Me.txtInPortValueA.Text = "000000000000"
        Me.txtInPortValueA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ledKeyPad3A
        '
        Me.ledKeyPad3A.BackColor = System.Drawing.Color.White
        Me.ledKeyPad3A.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledKeyPad3A.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad3A.Location = New System.Drawing.Point(61, 80)
        Me.ledKeyPad3A.Name = "ledKeyPad3A"
        Me.ledKeyPad3A.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad3A.TabIndex = 48
        '
        'ledTTLIn1A
        '
        Me.ledTTLIn1A.BackColor = System.Drawing.Color.White
        Me.ledTTLIn1A.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledTTLIn1A.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLIn1A.Location = New System.Drawing.Point(254, 80)
        Me.ledTTLIn1A.Name = "ledTTLIn1A"
        Me.ledTTLIn1A.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLIn1A.TabIndex = 54
        '
        'ledTTLIn2A
        '
        Me.ledTTLIn2A.BackColor = System.Drawing.Color.White
        Me.ledTTLIn2A.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledTTLIn2A.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLIn2A.Location = New System.Drawing.Point(231, 80)
        Me.ledTTLIn2A.Name = "ledTTLIn2A"
        Me.ledTTLIn2A.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLIn2A.TabIndex = 53
        '
        'ledOpto4A
        '
        Me.ledOpto4A.BackColor = System.Drawing.Color.White
        Me.ledOpto4A.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledOpto4A.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto4A.Location = New System.Drawing.Point(133, 80)
        Me.ledOpto4A.Name = "ledOpto4A"
        Me.ledOpto4A.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto4A.TabIndex = 52
        '
        'ledOpto3A
        '
        Me.ledOpto3A.BackColor = System.Drawing.Color.White
        Me.ledOpto3A.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledOpto3A.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto3A.Location = New System.Drawing.Point(157, 80)
        Me.ledOpto3A.Name = "ledOpto3A"
        Me.ledOpto3A.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto3A.TabIndex = 51
        '
        'ledMic1A
        '
        Me.ledMic1A.BackColor = System.Drawing.Color.White
        Me.ledMic1A.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledMic1A.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledMic1A.Location = New System.Drawing.Point(302, 80)
        Me.ledMic1A.Name = "ledMic1A"
        Me.ledMic1A.Size = New System.Drawing.Size(28, 28)
        Me.ledMic1A.TabIndex = 50
        '
        'ledKeyPad2A
        '
        Me.ledKeyPad2A.BackColor = System.Drawing.Color.White
        Me.ledKeyPad2A.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledKeyPad2A.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad2A.Location = New System.Drawing.Point(84, 80)
        Me.ledKeyPad2A.Name = "ledKeyPad2A"
        Me.ledKeyPad2A.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad2A.TabIndex = 47
        '
        'ledKeyPad1A
        '
        Me.ledKeyPad1A.BackColor = System.Drawing.Color.White
        Me.ledKeyPad1A.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledKeyPad1A.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad1A.Location = New System.Drawing.Point(109, 80)
        Me.ledKeyPad1A.Name = "ledKeyPad1A"
        Me.ledKeyPad1A.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad1A.TabIndex = 46
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdClearMemory)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.ledMemoryFull)
        Me.GroupBox1.Controls.Add(Me.ledMemoryEmpty)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Location = New System.Drawing.Point(1380, 427)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(479, 57)
        Me.GroupBox1.TabIndex = 61
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "JALROTEC internal memory status"
        '
        'cmdClearMemory
        '
        Me.cmdClearMemory.Location = New System.Drawing.Point(384, 19)
        Me.cmdClearMemory.Name = "cmdClearMemory"
        Me.cmdClearMemory.Size = New System.Drawing.Size(90, 23)
        Me.cmdClearMemory.TabIndex = 47
        Me.cmdClearMemory.Text = "Clear"
        Me.cmdClearMemory.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(215, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(38, 13)
        Me.Label10.TabIndex = 46
        Me.Label10.Text = "Ready"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(153, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(23, 13)
        Me.Label11.TabIndex = 45
        Me.Label11.Text = "Full"
        '
        'ledMemoryFull
        '
        Me.ledMemoryFull.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledMemoryFull.Location = New System.Drawing.Point(126, 16)
        Me.ledMemoryFull.Name = "ledMemoryFull"
        Me.ledMemoryFull.OffColor = System.Drawing.Color.DarkRed
        Me.ledMemoryFull.OnColor = System.Drawing.Color.Red
        Me.ledMemoryFull.Size = New System.Drawing.Size(30, 30)
        Me.ledMemoryFull.TabIndex = 44
        Me.ledMemoryFull.Value = True
        '
        'ledMemoryEmpty
        '
        Me.ledMemoryEmpty.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledMemoryEmpty.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledMemoryEmpty.Location = New System.Drawing.Point(189, 16)
        Me.ledMemoryEmpty.Name = "ledMemoryEmpty"
        Me.ledMemoryEmpty.Size = New System.Drawing.Size(30, 30)
        Me.ledMemoryEmpty.TabIndex = 43
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(7, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 13)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "Memory"
        '
        'ledOpto2A
        '
        Me.ledOpto2A.BackColor = System.Drawing.Color.White
        Me.ledOpto2A.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledOpto2A.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto2A.Location = New System.Drawing.Point(182, 80)
        Me.ledOpto2A.Name = "ledOpto2A"
        Me.ledOpto2A.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto2A.TabIndex = 45
        '
        'ledOpto1A
        '
        Me.ledOpto1A.BackColor = System.Drawing.Color.White
        Me.ledOpto1A.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledOpto1A.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto1A.Location = New System.Drawing.Point(207, 80)
        Me.ledOpto1A.Name = "ledOpto1A"
        Me.ledOpto1A.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto1A.TabIndex = 44
        '
        'ledMic2A
        '
        Me.ledMic2A.BackColor = System.Drawing.Color.White
        Me.ledMic2A.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledMic2A.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledMic2A.Location = New System.Drawing.Point(278, 80)
        Me.ledMic2A.Name = "ledMic2A"
        Me.ledMic2A.Size = New System.Drawing.Size(28, 28)
        Me.ledMic2A.TabIndex = 43
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(14, 115)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 42
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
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
        'numNoOfActiveEvents
        '
        Me.numNoOfActiveEvents.Location = New System.Drawing.Point(356, 19)
        Me.numNoOfActiveEvents.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numNoOfActiveEvents.Name = "numNoOfActiveEvents"
        Me.numNoOfActiveEvents.Size = New System.Drawing.Size(120, 20)
        Me.numNoOfActiveEvents.TabIndex = 39
        Me.numNoOfActiveEvents.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOutPortValue
        '
        Me.txtOutPortValue.Location = New System.Drawing.Point(6, 104)
        Me.txtOutPortValue.Name = "txtOutPortValue"
        Me.txtOutPortValue.Size = New System.Drawing.Size(253, 20)
        Me.txtOutPortValue.TabIndex = 30
        Me.txtOutPortValue.Text = "00000000"
        Me.txtOutPortValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdGenerate
        '
        Me.cmdGenerate.Location = New System.Drawing.Point(14, 86)
        Me.cmdGenerate.Name = "cmdGenerate"
        Me.cmdGenerate.Size = New System.Drawing.Size(75, 23)
        Me.cmdGenerate.TabIndex = 37
        Me.cmdGenerate.Text = "Generate"
        Me.cmdGenerate.UseVisualStyleBackColor = True
        '
        'ledASC1
        '
        Me.ledASC1.BackColor = System.Drawing.Color.White
        Me.ledASC1.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledASC1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledASC1.Location = New System.Drawing.Point(516, 268)
        Me.ledASC1.Name = "ledASC1"
        Me.ledASC1.OffColor = System.Drawing.Color.DarkRed
        Me.ledASC1.OnColor = System.Drawing.Color.Red
        Me.ledASC1.Size = New System.Drawing.Size(28, 28)
        Me.ledASC1.TabIndex = 21
        '
        'ledASC2
        '
        Me.ledASC2.BackColor = System.Drawing.Color.White
        Me.ledASC2.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledASC2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledASC2.Location = New System.Drawing.Point(493, 268)
        Me.ledASC2.Name = "ledASC2"
        Me.ledASC2.OffColor = System.Drawing.Color.DarkRed
        Me.ledASC2.OnColor = System.Drawing.Color.Red
        Me.ledASC2.Size = New System.Drawing.Size(28, 28)
        Me.ledASC2.TabIndex = 22
        '
        'ledASC3
        '
        Me.ledASC3.BackColor = System.Drawing.Color.White
        Me.ledASC3.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledASC3.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledASC3.Location = New System.Drawing.Point(469, 268)
        Me.ledASC3.Name = "ledASC3"
        Me.ledASC3.OffColor = System.Drawing.Color.DarkRed
        Me.ledASC3.OnColor = System.Drawing.Color.Red
        Me.ledASC3.Size = New System.Drawing.Size(28, 28)
        Me.ledASC3.TabIndex = 23
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(320, 13)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "How many response events would you like to generate? (max 250)"
        '
        'ledASC4
        '
        Me.ledASC4.BackColor = System.Drawing.Color.White
        Me.ledASC4.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledASC4.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledASC4.Location = New System.Drawing.Point(445, 268)
        Me.ledASC4.Name = "ledASC4"
        Me.ledASC4.OffColor = System.Drawing.Color.DarkRed
        Me.ledASC4.OnColor = System.Drawing.Color.Red
        Me.ledASC4.Size = New System.Drawing.Size(28, 28)
        Me.ledASC4.TabIndex = 24
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblEventsToGenerate)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.cmdShowASG)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.numRunTimeInSecs)
        Me.GroupBox3.Location = New System.Drawing.Point(1380, 260)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(500, 161)
        Me.GroupBox3.TabIndex = 56
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Settings for this sequence"
        '
        'lblEventsToGenerate
        '
        Me.lblEventsToGenerate.AutoSize = True
        Me.lblEventsToGenerate.Location = New System.Drawing.Point(233, 72)
        Me.lblEventsToGenerate.Name = "lblEventsToGenerate"
        Me.lblEventsToGenerate.Size = New System.Drawing.Size(13, 13)
        Me.lblEventsToGenerate.TabIndex = 48
        Me.lblEventsToGenerate.Text = "0"
        Me.lblEventsToGenerate.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 72)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 13)
        Me.Label9.TabIndex = 47
        Me.Label9.Text = "No of events"
        '
        'cmdShowASG
        '
        Me.cmdShowASG.Location = New System.Drawing.Point(9, 132)
        Me.cmdShowASG.Name = "cmdShowASG"
        Me.cmdShowASG.Size = New System.Drawing.Size(186, 23)
        Me.cmdShowASG.TabIndex = 46
        Me.cmdShowASG.Text = "Auto Response Generator"
        Me.cmdShowASG.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(268, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(103, 13)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "86400 Secs | 24 Hrs"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 26)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "Run time limit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Secs)"
        '
        'numRunTimeInSecs
        '
        Me.numRunTimeInSecs.Location = New System.Drawing.Point(129, 28)
        Me.numRunTimeInSecs.Maximum = New Decimal(New Integer() {86400, 0, 0, 0})
        Me.numRunTimeInSecs.Name = "numRunTimeInSecs"
        Me.numRunTimeInSecs.Size = New System.Drawing.Size(120, 20)
        Me.numRunTimeInSecs.TabIndex = 39
        Me.numRunTimeInSecs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdProgramJALROTEC
        '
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
        Me.cmdDone.Location = New System.Drawing.Point(890, 489)
        Me.cmdDone.Name = "cmdDone"
        Me.cmdDone.Size = New System.Drawing.Size(90, 23)
        Me.cmdDone.TabIndex = 0
        Me.cmdDone.Text = "&Done"
        Me.cmdDone.UseVisualStyleBackColor = True
        '
        'cmdAbort
        '
        Me.cmdAbort.Enabled = False
        Me.cmdAbort.Location = New System.Drawing.Point(794, 489)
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
        'rtfInstructions
        '
        Me.rtfInstructions.BackColor = System.Drawing.Color.White
        Me.rtfInstructions.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtfInstructions.Location = New System.Drawing.Point(600, 66)
        Me.rtfInstructions.Name = "rtfInstructions"
        Me.rtfInstructions.ReadOnly = True
        Me.rtfInstructions.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtfInstructions.Size = New System.Drawing.Size(380, 177)
        Me.rtfInstructions.TabIndex = 55
        Me.rtfInstructions.Text = resources.GetString("rtfInstructions.Text")
        '
        'lblCaptureRuntime
        '
        Me.lblCaptureRuntime.Location = New System.Drawing.Point(126, 26)
        Me.lblCaptureRuntime.Name = "lblCaptureRuntime"
        Me.lblCaptureRuntime.Size = New System.Drawing.Size(120, 13)
        Me.lblCaptureRuntime.TabIndex = 2
        Me.lblCaptureRuntime.Text = "0"
        Me.lblCaptureRuntime.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblEventsDetected
        '
        Me.lblEventsDetected.Location = New System.Drawing.Point(348, 26)
        Me.lblEventsDetected.Name = "lblEventsDetected"
        Me.lblEventsDetected.Size = New System.Drawing.Size(93, 13)
        Me.lblEventsDetected.TabIndex = 3
        Me.lblEventsDetected.Text = "0"
        Me.lblEventsDetected.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblEventsDetected)
        Me.GroupBox2.Controls.Add(Me.lblCaptureRuntime)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Location = New System.Drawing.Point(1375, 204)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(500, 50)
        Me.GroupBox2.TabIndex = 54
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Last response sequence statistics"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(257, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(91, 13)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Events generated"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(115, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Sequence runtime (uS)"
        '
        'rtbReceived
        '
        Me.rtbReceived.Location = New System.Drawing.Point(6, 134)
        Me.rtbReceived.Name = "rtbReceived"
        Me.rtbReceived.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.rtbReceived.Size = New System.Drawing.Size(253, 254)
        Me.rtbReceived.TabIndex = 52
        Me.rtbReceived.Text = ""
        '
        'comPort
        '
        Me.comPort.BaudRate = 19200
        '
        'cmdDebug
        '
        Me.cmdDebug.Location = New System.Drawing.Point(14, 57)
        Me.cmdDebug.Name = "cmdDebug"
        Me.cmdDebug.Size = New System.Drawing.Size(186, 23)
        Me.cmdDebug.TabIndex = 53
        Me.cmdDebug.Text = "Debug"
        Me.cmdDebug.UseVisualStyleBackColor = True
        '
        'tmrRunTime
        '
        Me.tmrRunTime.Interval = 1000
        '
        'ledAud1
        '
        Me.ledAud1.BackColor = System.Drawing.Color.White
        Me.ledAud1.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledAud1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledAud1.Location = New System.Drawing.Point(421, 268)
        Me.ledAud1.Name = "ledAud1"
        Me.ledAud1.OffColor = System.Drawing.Color.DarkRed
        Me.ledAud1.OnColor = System.Drawing.Color.Red
        Me.ledAud1.Size = New System.Drawing.Size(28, 28)
        Me.ledAud1.TabIndex = 25
        '
        'ledAud2
        '
        Me.ledAud2.BackColor = System.Drawing.Color.White
        Me.ledAud2.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledAud2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledAud2.Location = New System.Drawing.Point(397, 268)
        Me.ledAud2.Name = "ledAud2"
        Me.ledAud2.OffColor = System.Drawing.Color.DarkRed
        Me.ledAud2.OnColor = System.Drawing.Color.Red
        Me.ledAud2.Size = New System.Drawing.Size(28, 28)
        Me.ledAud2.TabIndex = 26
        '
        'ledTTL2
        '
        Me.ledTTL2.BackColor = System.Drawing.Color.White
        Me.ledTTL2.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledTTL2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTL2.Location = New System.Drawing.Point(349, 268)
        Me.ledTTL2.Name = "ledTTL2"
        Me.ledTTL2.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTL2.OnColor = System.Drawing.Color.Red
        Me.ledTTL2.Size = New System.Drawing.Size(28, 28)
        Me.ledTTL2.TabIndex = 28
        '
        'cmdCopy
        '
        Me.cmdCopy.Location = New System.Drawing.Point(102, 394)
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.Size = New System.Drawing.Size(157, 23)
        Me.cmdCopy.TabIndex = 62
        Me.cmdCopy.Text = "Copy Debug Info To clipboard"
        Me.cmdCopy.UseVisualStyleBackColor = True
        '
        'grpASG
        '
        Me.grpASG.Controls.Add(Me.ledTTL1)
        Me.grpASG.Controls.Add(Me.chkIndividualLine)
        Me.grpASG.Controls.Add(Me.ledTTL2)
        Me.grpASG.Controls.Add(Me.ledAud2)
        Me.grpASG.Controls.Add(Me.ledAud1)
        Me.grpASG.Controls.Add(Me.ledASC4)
        Me.grpASG.Controls.Add(Me.ledASC3)
        Me.grpASG.Controls.Add(Me.ledASC2)
        Me.grpASG.Controls.Add(Me.ledASC1)
        Me.grpASG.Controls.Add(Me.ledKeyPad4A)
        Me.grpASG.Controls.Add(Me.ledKeyPad3A)
        Me.grpASG.Controls.Add(Me.ledKeyPad2A)
        Me.grpASG.Controls.Add(Me.ledKeyPad1A)
        Me.grpASG.Controls.Add(Me.ledOpto4A)
        Me.grpASG.Controls.Add(Me.ledOpto3A)
        Me.grpASG.Controls.Add(Me.ledOpto2A)
        Me.grpASG.Controls.Add(Me.Label3)
        Me.grpASG.Controls.Add(Me.numRTDuration)
        Me.grpASG.Controls.Add(Me.ledOpto1A)
        Me.grpASG.Controls.Add(Me.Label2)
        Me.grpASG.Controls.Add(Me.numRT)
        Me.grpASG.Controls.Add(Me.ledTTLIn2A)
        Me.grpASG.Controls.Add(Me.ledTTLIn1A)
        Me.grpASG.Controls.Add(Me.ledMic2A)
        Me.grpASG.Controls.Add(Me.ledMic1A)
        Me.grpASG.Controls.Add(Me.ledMic1C)
        Me.grpASG.Controls.Add(Me.ledMic2C)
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
        Me.grpASG.Controls.Add(Me.PictureBox1)
        Me.grpASG.Location = New System.Drawing.Point(6, 63)
        Me.grpASG.Name = "grpASG"
        Me.grpASG.Size = New System.Drawing.Size(585, 418)
        Me.grpASG.TabIndex = 58
        Me.grpASG.TabStop = False
        Me.grpASG.Text = "Stimulus to generate a response echo to"
        '
        'ledTTL1
        '
        Me.ledTTL1.BackColor = System.Drawing.Color.White
        Me.ledTTL1.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledTTL1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTL1.Location = New System.Drawing.Point(373, 268)
        Me.ledTTL1.Name = "ledTTL1"
        Me.ledTTL1.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTL1.OnColor = System.Drawing.Color.Red
        Me.ledTTL1.Size = New System.Drawing.Size(28, 28)
        Me.ledTTL1.TabIndex = 27
        '
        'chkIndividualLine
        '
        Me.chkIndividualLine.AutoSize = True
        Me.chkIndividualLine.BackColor = System.Drawing.SystemColors.Control
        Me.chkIndividualLine.Location = New System.Drawing.Point(7, 394)
        Me.chkIndividualLine.Name = "chkIndividualLine"
        Me.chkIndividualLine.Size = New System.Drawing.Size(278, 17)
        Me.chkIndividualLine.TabIndex = 83
        Me.chkIndividualLine.Text = "Respond to individual stimulus lines within any &pattern"
        Me.chkIndividualLine.UseVisualStyleBackColor = False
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(127, 308)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(126, 13)
        Me.Label2.TabIndex = 55
        Me.Label2.Text = "Max 600,000 mS | 10 min"
        '
        'ledMic1C
        '
        Me.ledMic1C.BackColor = System.Drawing.Color.White
        Me.ledMic1C.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledMic1C.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledMic1C.Location = New System.Drawing.Point(302, 144)
        Me.ledMic1C.Name = "ledMic1C"
        Me.ledMic1C.Size = New System.Drawing.Size(28, 28)
        Me.ledMic1C.TabIndex = 105
        '
        'ledMic2C
        '
        Me.ledMic2C.BackColor = System.Drawing.Color.White
        Me.ledMic2C.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledMic2C.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledMic2C.Location = New System.Drawing.Point(278, 144)
        Me.ledMic2C.Name = "ledMic2C"
        Me.ledMic2C.Size = New System.Drawing.Size(28, 28)
        Me.ledMic2C.TabIndex = 104
        '
        'ledTTLIn1C
        '
        Me.ledTTLIn1C.BackColor = System.Drawing.Color.White
        Me.ledTTLIn1C.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledTTLIn1C.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLIn1C.Location = New System.Drawing.Point(254, 144)
        Me.ledTTLIn1C.Name = "ledTTLIn1C"
        Me.ledTTLIn1C.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLIn1C.TabIndex = 103
        '
        'ledTTLIn2C
        '
        Me.ledTTLIn2C.BackColor = System.Drawing.Color.White
        Me.ledTTLIn2C.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledTTLIn2C.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLIn2C.Location = New System.Drawing.Point(230, 144)
        Me.ledTTLIn2C.Name = "ledTTLIn2C"
        Me.ledTTLIn2C.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLIn2C.TabIndex = 102
        '
        'ledOpto1C
        '
        Me.ledOpto1C.BackColor = System.Drawing.Color.White
        Me.ledOpto1C.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledOpto1C.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto1C.Location = New System.Drawing.Point(206, 144)
        Me.ledOpto1C.Name = "ledOpto1C"
        Me.ledOpto1C.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto1C.TabIndex = 101
        '
        'ledOpto2C
        '
        Me.ledOpto2C.BackColor = System.Drawing.Color.White
        Me.ledOpto2C.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledOpto2C.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto2C.Location = New System.Drawing.Point(182, 144)
        Me.ledOpto2C.Name = "ledOpto2C"
        Me.ledOpto2C.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto2C.TabIndex = 100
        '
        'ledOpto3C
        '
        Me.ledOpto3C.BackColor = System.Drawing.Color.White
        Me.ledOpto3C.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledOpto3C.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto3C.Location = New System.Drawing.Point(157, 144)
        Me.ledOpto3C.Name = "ledOpto3C"
        Me.ledOpto3C.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto3C.TabIndex = 99
        '
        'ledOpto4C
        '
        Me.ledOpto4C.BackColor = System.Drawing.Color.White
        Me.ledOpto4C.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledOpto4C.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto4C.Location = New System.Drawing.Point(133, 144)
        Me.ledOpto4C.Name = "ledOpto4C"
        Me.ledOpto4C.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto4C.TabIndex = 98
        '
        'ledKeyPad1C
        '
        Me.ledKeyPad1C.BackColor = System.Drawing.Color.White
        Me.ledKeyPad1C.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledKeyPad1C.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad1C.Location = New System.Drawing.Point(109, 144)
        Me.ledKeyPad1C.Name = "ledKeyPad1C"
        Me.ledKeyPad1C.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad1C.TabIndex = 97
        '
        'ledKeyPad2C
        '
        Me.ledKeyPad2C.BackColor = System.Drawing.Color.White
        Me.ledKeyPad2C.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledKeyPad2C.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad2C.Location = New System.Drawing.Point(85, 144)
        Me.ledKeyPad2C.Name = "ledKeyPad2C"
        Me.ledKeyPad2C.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad2C.TabIndex = 96
        '
        'ledKeyPad3C
        '
        Me.ledKeyPad3C.BackColor = System.Drawing.Color.White
        Me.ledKeyPad3C.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledKeyPad3C.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad3C.Location = New System.Drawing.Point(61, 144)
        Me.ledKeyPad3C.Name = "ledKeyPad3C"
        Me.ledKeyPad3C.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad3C.TabIndex = 95
        '
        'ledKeyPad4C
        '
        Me.ledKeyPad4C.BackColor = System.Drawing.Color.White
        Me.ledKeyPad4C.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledKeyPad4C.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad4C.Location = New System.Drawing.Point(37, 144)
        Me.ledKeyPad4C.Name = "ledKeyPad4C"
        Me.ledKeyPad4C.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad4C.TabIndex = 94
        '
        'ledMic1B
        '
        Me.ledMic1B.BackColor = System.Drawing.Color.White
        Me.ledMic1B.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledMic1B.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledMic1B.Location = New System.Drawing.Point(302, 113)
        Me.ledMic1B.Name = "ledMic1B"
        Me.ledMic1B.Size = New System.Drawing.Size(28, 28)
        Me.ledMic1B.TabIndex = 93
        '
        'ledMic2B
        '
        Me.ledMic2B.BackColor = System.Drawing.Color.White
        Me.ledMic2B.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledMic2B.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledMic2B.Location = New System.Drawing.Point(278, 113)
        Me.ledMic2B.Name = "ledMic2B"
        Me.ledMic2B.Size = New System.Drawing.Size(28, 28)
        Me.ledMic2B.TabIndex = 92
        '
        'ledTTLIn1B
        '
        Me.ledTTLIn1B.BackColor = System.Drawing.Color.White
        Me.ledTTLIn1B.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledTTLIn1B.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLIn1B.Location = New System.Drawing.Point(254, 113)
        Me.ledTTLIn1B.Name = "ledTTLIn1B"
        Me.ledTTLIn1B.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLIn1B.TabIndex = 91
        '
        'ledTTLIn2B
        '
        Me.ledTTLIn2B.BackColor = System.Drawing.Color.White
        Me.ledTTLIn2B.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledTTLIn2B.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLIn2B.Location = New System.Drawing.Point(230, 113)
        Me.ledTTLIn2B.Name = "ledTTLIn2B"
        Me.ledTTLIn2B.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLIn2B.TabIndex = 90
        '
        'ledOpto1B
        '
        Me.ledOpto1B.BackColor = System.Drawing.Color.White
        Me.ledOpto1B.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledOpto1B.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto1B.Location = New System.Drawing.Point(206, 113)
        Me.ledOpto1B.Name = "ledOpto1B"
        Me.ledOpto1B.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto1B.TabIndex = 89
        '
        'ledOpto2B
        '
        Me.ledOpto2B.BackColor = System.Drawing.Color.White
        Me.ledOpto2B.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledOpto2B.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto2B.Location = New System.Drawing.Point(182, 113)
        Me.ledOpto2B.Name = "ledOpto2B"
        Me.ledOpto2B.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto2B.TabIndex = 88
        '
        'ledOpto3B
        '
        Me.ledOpto3B.BackColor = System.Drawing.Color.White
        Me.ledOpto3B.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledOpto3B.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto3B.Location = New System.Drawing.Point(157, 113)
        Me.ledOpto3B.Name = "ledOpto3B"
        Me.ledOpto3B.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto3B.TabIndex = 87
        '
        'ledOpto4B
        '
        Me.ledOpto4B.BackColor = System.Drawing.Color.White
        Me.ledOpto4B.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledOpto4B.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledOpto4B.Location = New System.Drawing.Point(133, 113)
        Me.ledOpto4B.Name = "ledOpto4B"
        Me.ledOpto4B.Size = New System.Drawing.Size(28, 28)
        Me.ledOpto4B.TabIndex = 86
        '
        'ledKeyPad1B
        '
        Me.ledKeyPad1B.BackColor = System.Drawing.Color.White
        Me.ledKeyPad1B.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledKeyPad1B.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad1B.Location = New System.Drawing.Point(109, 113)
        Me.ledKeyPad1B.Name = "ledKeyPad1B"
        Me.ledKeyPad1B.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad1B.TabIndex = 85
        '
        'ledKeyPad2B
        '
        Me.ledKeyPad2B.BackColor = System.Drawing.Color.White
        Me.ledKeyPad2B.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledKeyPad2B.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad2B.Location = New System.Drawing.Point(84, 113)
        Me.ledKeyPad2B.Name = "ledKeyPad2B"
        Me.ledKeyPad2B.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad2B.TabIndex = 84
        '
        'ledKeyPad3B
        '
        Me.ledKeyPad3B.BackColor = System.Drawing.Color.White
        Me.ledKeyPad3B.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledKeyPad3B.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad3B.Location = New System.Drawing.Point(61, 113)
        Me.ledKeyPad3B.Name = "ledKeyPad3B"
        Me.ledKeyPad3B.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad3B.TabIndex = 83
        '
        'ledKeyPad4B
        '
        Me.ledKeyPad4B.BackColor = System.Drawing.Color.White
        Me.ledKeyPad4B.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.Indicator
        Me.ledKeyPad4B.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledKeyPad4B.Location = New System.Drawing.Point(37, 113)
        Me.ledKeyPad4B.Name = "ledKeyPad4B"
        Me.ledKeyPad4B.Size = New System.Drawing.Size(28, 28)
        Me.ledKeyPad4B.TabIndex = 82
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(7, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(569, 368)
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.sprDSCAR)
        Me.GroupBox4.Location = New System.Drawing.Point(1380, 490)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(733, 321)
        Me.GroupBox4.TabIndex = 57
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Response sequence to generate"
        '
        'sprDSCAR
        '
        Me.sprDSCAR.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.sprDSCAR.Location = New System.Drawing.Point(6, 21)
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
        Me.sprDSCAR.Size = New System.Drawing.Size(717, 294)
        Me.sprDSCAR.TabIndex = 44
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.numNoOfActiveEvents)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.cmdDebug)
        Me.GroupBox5.Controls.Add(Me.cmdGenerate)
        Me.GroupBox5.Controls.Add(Me.cmdCancel)
        Me.GroupBox5.Location = New System.Drawing.Point(1375, 52)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(493, 146)
        Me.GroupBox5.TabIndex = 63
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Stuff to hide"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 394)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(90, 23)
        Me.Button1.TabIndex = 64
        Me.Button1.Text = "Debug"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.chkShowSerialStream)
        Me.GroupBox6.Controls.Add(Me.txtInPortValueC)
        Me.GroupBox6.Controls.Add(Me.txtInPortValueB)
        Me.GroupBox6.Controls.Add(Me.txtInPortValueA)
        Me.GroupBox6.Controls.Add(Me.rtbReceived)
        Me.GroupBox6.Controls.Add(Me.Button1)
        Me.GroupBox6.Controls.Add(Me.cmdCopy)
        Me.GroupBox6.Controls.Add(Me.txtOutPortValue)
        Me.GroupBox6.Location = New System.Drawing.Point(997, 66)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(265, 446)
        Me.GroupBox6.TabIndex = 65
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Debugging information"
        '
        'chkShowSerialStream
        '
        Me.chkShowSerialStream.AutoSize = True
        Me.chkShowSerialStream.Location = New System.Drawing.Point(6, 423)
        Me.chkShowSerialStream.Name = "chkShowSerialStream"
        Me.chkShowSerialStream.Size = New System.Drawing.Size(118, 17)
        Me.chkShowSerialStream.TabIndex = 67
        Me.chkShowSerialStream.Text = "Show Serial Stream"
        Me.chkShowSerialStream.UseVisualStyleBackColor = True
        '
        'txtInPortValueC
        '
        Me.txtInPortValueC.Location = New System.Drawing.Point(6, 70)
        Me.txtInPortValueC.Name = "txtInPortValueC"
        Me.txtInPortValueC.Size = New System.Drawing.Size(253, 20)
        Me.txtInPortValueC.TabIndex = 66
        Me.txtInPortValueC.Text = "000000000000"
        Me.txtInPortValueC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtInPortValueB
        '
        Me.txtInPortValueB.Location = New System.Drawing.Point(6, 44)
        Me.txtInPortValueB.Name = "txtInPortValueB"
        Me.txtInPortValueB.Size = New System.Drawing.Size(253, 20)
        Me.txtInPortValueB.TabIndex = 65
        Me.txtInPortValueB.Text = "000000000000"
        Me.txtInPortValueB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Location = New System.Drawing.Point(600, 457)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(380, 28)
        Me.RichTextBox1.TabIndex = 84
        Me.RichTextBox1.Text = "*Note: When you use DSRE no timing data will be recorded. If you wish to record t" &
    "iming data please use DSCAR instead."
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(988, 24)
        Me.MenuStrip.TabIndex = 85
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
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VideoHelpToolStripMenuItem, Me.ToolStripSeparator2, Me.IndexToolStripMenuItem, Me.SearchToolStripMenuItem})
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
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(230, 6)
        Me.ToolStripSeparator2.Visible = False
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
        Me.SearchToolStripMenuItem.Text = "Product Website"
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripButton, Me.NewToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator1, Me.HelpToolStripButton})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(988, 39)
        Me.ToolStrip.TabIndex = 86
        Me.ToolStrip.Text = "ToolStrip"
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
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.HelpToolStripButton.Image = CType(resources.GetObject("HelpToolStripButton.Image"), System.Drawing.Image)
        Me.HelpToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.HelpToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        Me.HelpToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.HelpToolStripButton.Text = "Video Help (F1)"
        Me.HelpToolStripButton.Visible = False
        '
        'frmDSResponseEcho
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CancelButton = Me.cmdDone
        Me.ClientSize = New System.Drawing.Size(988, 542)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.cmdDone)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdAbort)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.rtfInstructions)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.grpASG)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.cmdStart)
        Me.Controls.Add(Me.cmdProgramJALROTEC)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDSResponseEcho"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Digital Stimulus Response Echo (DSRE) settings"
        CType(Me.ledKeyPad4A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        CType(Me.ledKeyPad3A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLIn1A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLIn2A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledOpto4A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledOpto3A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledMic1A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledKeyPad2A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledKeyPad1A, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.ledMemoryFull, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledMemoryEmpty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledOpto2A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledOpto1A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledMic2A, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRTDuration, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numRT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numNoOfActiveEvents, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledASC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledASC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledASC3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledASC4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.numRunTimeInSecs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.ledAud1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledAud2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTL2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpASG.ResumeLayout(False)
        Me.grpASG.PerformLayout()
        CType(Me.ledTTL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledMic1C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledMic2C, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.sprDSCAR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ledKeyPad4A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents prgRunTime As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents tooStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents txtInPortValueA As System.Windows.Forms.TextBox
    Friend WithEvents ledKeyPad3A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLIn1A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTLIn2A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto4A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto3A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledMic1A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad2A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledKeyPad1A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdClearMemory As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ledMemoryFull As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledMemoryEmpty As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ledOpto2A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledOpto1A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledMic2A As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents numRTDuration As System.Windows.Forms.NumericUpDown
    Friend WithEvents numRT As System.Windows.Forms.NumericUpDown
    Friend WithEvents numNoOfActiveEvents As System.Windows.Forms.NumericUpDown
    Friend WithEvents txtOutPortValue As System.Windows.Forms.TextBox
    Friend WithEvents cmdGenerate As System.Windows.Forms.Button
    Friend WithEvents ledASC1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledASC2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledASC3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ledASC4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblEventsToGenerate As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmdShowASG As System.Windows.Forms.Button
    Friend WithEvents cmdProgramBBTK As System.Windows.Forms.Button
    Friend WithEvents cmdDone As System.Windows.Forms.Button
    Friend WithEvents cmdAbort As System.Windows.Forms.Button
    Friend WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents numRunTimeInSecs As System.Windows.Forms.NumericUpDown
    Friend WithEvents rtfInstructions As System.Windows.Forms.RichTextBox
    Friend WithEvents lblCaptureRuntime As System.Windows.Forms.Label
    Friend WithEvents lblEventsDetected As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents rtbReceived As System.Windows.Forms.RichTextBox
    Friend WithEvents comPort As System.IO.Ports.SerialPort
    Friend WithEvents cmdDebug As System.Windows.Forms.Button
    Friend WithEvents tmrRunTime As System.Windows.Forms.Timer
    Friend WithEvents ledAud1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledAud2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTL2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents cmdCopy As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents grpASG As System.Windows.Forms.GroupBox
    Friend WithEvents ledTTL1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
End Class
