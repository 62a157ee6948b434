Partial Class frmEGPluseTrainTTLe
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEGPluseTrainTTLe))
        Me.lblEventsToGenerate = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmdProgramJALROTEC = New System.Windows.Forms.Button()
        Me.cmdShowASG = New System.Windows.Forms.Button()
        Me.cmdDone = New System.Windows.Forms.Button()
        Me.cmdAbort = New System.Windows.Forms.Button()
        Me.cmdStart = New System.Windows.Forms.Button()
        Me.cmdGenerate = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtPortValue = New System.Windows.Forms.TextBox()
        Me.sprEG = New System.Windows.Forms.DataGridView()
        Me.ledASC1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledASC2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledASC3 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledASC4 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledAud1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledAud2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTL2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTL1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.numOnEventDuation = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.grpASG = New System.Windows.Forms.GroupBox()
        Me.rtfInstructions = New System.Windows.Forms.RichTextBox()
        Me.ledTTLe8Off = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLe7Off = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLe6Off = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLe5Off = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLe4Off = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLe8 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLe3Off = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLe2Off = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led7 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLe1Off = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLe7 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led8 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLe6 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLe5 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led6 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLe4 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led5 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLe3 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led4 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLe2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led3 = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledTTLe1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led2 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Led1 = New NationalInstruments.UI.WindowsForms.Led()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.numOffEventDuration = New System.Windows.Forms.NumericUpDown()
        Me.tooStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.prgRunTime = New System.Windows.Forms.ToolStripProgressBar()
        Me.comPort = New System.IO.Ports.SerialPort(Me.components)
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.numRunTimeInSecs = New System.Windows.Forms.NumericUpDown()
        Me.tmrRunTime = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblEventsDetected = New System.Windows.Forms.Label()
        Me.lblCaptureRuntime = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.staStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.cmdDebug = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmdClearMemory = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ledMemoryFull = New NationalInstruments.UI.WindowsForms.Led()
        Me.ledMemoryEmpty = New NationalInstruments.UI.WindowsForms.Led()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.numNoOfActiveEvents = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.txtTTLeOffPortValue = New System.Windows.Forms.TextBox()
        Me.txtTTLePortValue = New System.Windows.Forms.TextBox()
        Me.txtOffPortValue = New System.Windows.Forms.TextBox()
        Me.cmdDebugInfo = New System.Windows.Forms.Button()
        Me.cmdCopyDebugInfo = New System.Windows.Forms.Button()
        Me.rtbReceived = New System.Windows.Forms.RichTextBox()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.VideoHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.sprEG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledASC1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledASC2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledASC3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledASC4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledAud1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledAud2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTL2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numOnEventDuation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.grpASG.SuspendLayout()
        CType(Me.ledTTLe8Off, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLe7Off, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLe6Off, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLe5Off, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLe4Off, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLe8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLe3Off, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLe2Off, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLe1Off, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLe7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLe6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLe5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLe4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLe3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLe2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledTTLe1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Led1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numOffEventDuration, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.numRunTimeInSecs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.staStatusStrip.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.ledMemoryFull, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledMemoryEmpty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numNoOfActiveEvents, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox6.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.SuspendLayout()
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
        'cmdProgramJALROTEC
        '
        Me.cmdProgramJALROTEC.Location = New System.Drawing.Point(589, 490)
        Me.cmdProgramJALROTEC.Name = "cmdProgramJALROTEC"
        Me.cmdProgramJALROTEC.Size = New System.Drawing.Size(90, 23)
        Me.cmdProgramJALROTEC.TabIndex = 45
        Me.cmdProgramJALROTEC.Text = "Program JALROTEC"
        Me.cmdProgramJALROTEC.UseVisualStyleBackColor = True
        '
        'cmdShowASG
        '
        Me.cmdShowASG.Location = New System.Drawing.Point(9, 132)
        Me.cmdShowASG.Name = "cmdShowASG"
        Me.cmdShowASG.Size = New System.Drawing.Size(186, 23)
        Me.cmdShowASG.TabIndex = 46
        Me.cmdShowASG.Text = "Auto Sequence Generator"
        Me.cmdShowASG.UseVisualStyleBackColor = True
        '
        'cmdDone
        '
        Me.cmdDone.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdDone.Location = New System.Drawing.Point(890, 490)
        Me.cmdDone.Name = "cmdDone"
        Me.cmdDone.Size = New System.Drawing.Size(90, 23)
        Me.cmdDone.TabIndex = 44
        Me.cmdDone.Text = "Done"
        Me.cmdDone.UseVisualStyleBackColor = True
        '
        'cmdAbort
        '
        Me.cmdAbort.Enabled = False
        Me.cmdAbort.Location = New System.Drawing.Point(794, 490)
        Me.cmdAbort.Name = "cmdAbort"
        Me.cmdAbort.Size = New System.Drawing.Size(90, 23)
        Me.cmdAbort.TabIndex = 43
        Me.cmdAbort.Text = "Abort"
        Me.cmdAbort.UseVisualStyleBackColor = True
        '
        'cmdStart
        '
        Me.cmdStart.Enabled = False
        Me.cmdStart.Location = New System.Drawing.Point(685, 490)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(90, 23)
        Me.cmdStart.TabIndex = 42
        Me.cmdStart.Text = "Start"
        Me.cmdStart.UseVisualStyleBackColor = True
        '
        'cmdGenerate
        '
        Me.cmdGenerate.Location = New System.Drawing.Point(429, 138)
        Me.cmdGenerate.Name = "cmdGenerate"
        Me.cmdGenerate.Size = New System.Drawing.Size(89, 23)
        Me.cmdGenerate.TabIndex = 37
        Me.cmdGenerate.Text = "Gen Seq"
        Me.cmdGenerate.UseVisualStyleBackColor = True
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
        Me.Label6.Size = New System.Drawing.Size(101, 26)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "Generation time limit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Secs)"
        '
        'txtPortValue
        '
        Me.txtPortValue.Location = New System.Drawing.Point(6, 19)
        Me.txtPortValue.Name = "txtPortValue"
        Me.txtPortValue.Size = New System.Drawing.Size(258, 20)
        Me.txtPortValue.TabIndex = 30
        Me.txtPortValue.Text = "00000000"
        Me.txtPortValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'sprEG
        '
        Me.sprEG.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.sprEG.Location = New System.Drawing.Point(10, 19)
        Me.sprEG.Name = "sprEG"
        Me.sprEG.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.sprEG.Size = New System.Drawing.Size(501, 130)
        Me.sprEG.TabIndex = 44
        '
        'ledASC1
        '
        Me.ledASC1.BackColor = System.Drawing.Color.White
        Me.ledASC1.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledASC1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledASC1.Location = New System.Drawing.Point(200, 125)
        Me.ledASC1.Name = "ledASC1"
        Me.ledASC1.OffColor = System.Drawing.Color.DarkRed
        Me.ledASC1.OnColor = System.Drawing.Color.Red
        Me.ledASC1.Size = New System.Drawing.Size(28, 28)
        Me.ledASC1.TabIndex = 21
        '
        'ledASC2
        '
        Me.ledASC2.BackColor = System.Drawing.Color.White
        Me.ledASC2.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledASC2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledASC2.Location = New System.Drawing.Point(177, 125)
        Me.ledASC2.Name = "ledASC2"
        Me.ledASC2.OffColor = System.Drawing.Color.DarkRed
        Me.ledASC2.OnColor = System.Drawing.Color.Red
        Me.ledASC2.Size = New System.Drawing.Size(28, 28)
        Me.ledASC2.TabIndex = 22
        '
        'ledASC3
        '
        Me.ledASC3.BackColor = System.Drawing.Color.White
        Me.ledASC3.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledASC3.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledASC3.Location = New System.Drawing.Point(153, 125)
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
        Me.ledASC4.Location = New System.Drawing.Point(128, 125)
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
        Me.ledAud1.Location = New System.Drawing.Point(105, 125)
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
        Me.ledAud2.Location = New System.Drawing.Point(80, 125)
        Me.ledAud2.Name = "ledAud2"
        Me.ledAud2.OffColor = System.Drawing.Color.DarkRed
        Me.ledAud2.OnColor = System.Drawing.Color.Red
        Me.ledAud2.Size = New System.Drawing.Size(28, 28)
        Me.ledAud2.TabIndex = 26
        '
        'ledTTL2
        '
        Me.ledTTL2.BackColor = System.Drawing.Color.White
        Me.ledTTL2.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTL2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTL2.Location = New System.Drawing.Point(33, 125)
        Me.ledTTL2.Name = "ledTTL2"
        Me.ledTTL2.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTL2.OnColor = System.Drawing.Color.Red
        Me.ledTTL2.Size = New System.Drawing.Size(28, 28)
        Me.ledTTL2.TabIndex = 28
        '
        'ledTTL1
        '
        Me.ledTTL1.BackColor = System.Drawing.Color.White
        Me.ledTTL1.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTL1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTL1.Location = New System.Drawing.Point(56, 125)
        Me.ledTTL1.Name = "ledTTL1"
        Me.ledTTL1.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTL1.OnColor = System.Drawing.Color.Red
        Me.ledTTL1.Size = New System.Drawing.Size(28, 28)
        Me.ledTTL1.TabIndex = 27
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(7, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(832, 371)
        Me.PictureBox1.TabIndex = 29
        Me.PictureBox1.TabStop = False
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
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.sprEG)
        Me.GroupBox4.Controls.Add(Me.cmdGenerate)
        Me.GroupBox4.Location = New System.Drawing.Point(536, 751)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(526, 167)
        Me.GroupBox4.TabIndex = 52
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Response sequence to generate"
        Me.GroupBox4.Visible = False
        '
        'grpASG
        '
        Me.grpASG.Controls.Add(Me.rtfInstructions)
        Me.grpASG.Controls.Add(Me.ledTTLe8Off)
        Me.grpASG.Controls.Add(Me.ledTTLe7Off)
        Me.grpASG.Controls.Add(Me.ledTTLe6Off)
        Me.grpASG.Controls.Add(Me.ledTTLe5Off)
        Me.grpASG.Controls.Add(Me.ledTTLe4Off)
        Me.grpASG.Controls.Add(Me.ledTTLe8)
        Me.grpASG.Controls.Add(Me.ledTTLe3Off)
        Me.grpASG.Controls.Add(Me.ledTTLe2Off)
        Me.grpASG.Controls.Add(Me.Led7)
        Me.grpASG.Controls.Add(Me.ledTTLe1Off)
        Me.grpASG.Controls.Add(Me.ledTTLe7)
        Me.grpASG.Controls.Add(Me.Led8)
        Me.grpASG.Controls.Add(Me.ledTTLe6)
        Me.grpASG.Controls.Add(Me.ledTTLe5)
        Me.grpASG.Controls.Add(Me.Led6)
        Me.grpASG.Controls.Add(Me.ledTTLe4)
        Me.grpASG.Controls.Add(Me.Led5)
        Me.grpASG.Controls.Add(Me.ledTTLe3)
        Me.grpASG.Controls.Add(Me.Led4)
        Me.grpASG.Controls.Add(Me.ledTTLe2)
        Me.grpASG.Controls.Add(Me.Led3)
        Me.grpASG.Controls.Add(Me.ledTTLe1)
        Me.grpASG.Controls.Add(Me.Led2)
        Me.grpASG.Controls.Add(Me.Led1)
        Me.grpASG.Controls.Add(Me.ledASC4)
        Me.grpASG.Controls.Add(Me.ledAud1)
        Me.grpASG.Controls.Add(Me.ledASC3)
        Me.grpASG.Controls.Add(Me.ledASC1)
        Me.grpASG.Controls.Add(Me.ledTTL2)
        Me.grpASG.Controls.Add(Me.ledAud2)
        Me.grpASG.Controls.Add(Me.ledTTL1)
        Me.grpASG.Controls.Add(Me.ledASC2)
        Me.grpASG.Controls.Add(Me.Label2)
        Me.grpASG.Controls.Add(Me.Label3)
        Me.grpASG.Controls.Add(Me.numOffEventDuration)
        Me.grpASG.Controls.Add(Me.numOnEventDuation)
        Me.grpASG.Controls.Add(Me.PictureBox1)
        Me.grpASG.Location = New System.Drawing.Point(6, 63)
        Me.grpASG.Name = "grpASG"
        Me.grpASG.Size = New System.Drawing.Size(974, 401)
        Me.grpASG.TabIndex = 43
        Me.grpASG.TabStop = False
        Me.grpASG.Text = "Pulse train sequence details"
        '
        'rtfInstructions
        '
        Me.rtfInstructions.BackColor = System.Drawing.Color.White
        Me.rtfInstructions.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtfInstructions.Location = New System.Drawing.Point(845, 19)
        Me.rtfInstructions.Name = "rtfInstructions"
        Me.rtfInstructions.ReadOnly = True
        Me.rtfInstructions.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtfInstructions.Size = New System.Drawing.Size(123, 372)
        Me.rtfInstructions.TabIndex = 50
        Me.rtfInstructions.Text = resources.GetString("rtfInstructions.Text")
        '
        'ledTTLe8Off
        '
        Me.ledTTLe8Off.BackColor = System.Drawing.Color.White
        Me.ledTTLe8Off.Enabled = False
        Me.ledTTLe8Off.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTLe8Off.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe8Off.Location = New System.Drawing.Point(611, 331)
        Me.ledTTLe8Off.Name = "ledTTLe8Off"
        Me.ledTTLe8Off.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTLe8Off.OnColor = System.Drawing.Color.Red
        Me.ledTTLe8Off.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe8Off.TabIndex = 81
        '
        'ledTTLe7Off
        '
        Me.ledTTLe7Off.BackColor = System.Drawing.Color.White
        Me.ledTTLe7Off.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTLe7Off.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe7Off.Location = New System.Drawing.Point(635, 331)
        Me.ledTTLe7Off.Name = "ledTTLe7Off"
        Me.ledTTLe7Off.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTLe7Off.OnColor = System.Drawing.Color.Red
        Me.ledTTLe7Off.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe7Off.TabIndex = 80
        '
        'ledTTLe6Off
        '
        Me.ledTTLe6Off.BackColor = System.Drawing.Color.White
        Me.ledTTLe6Off.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTLe6Off.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe6Off.Location = New System.Drawing.Point(659, 331)
        Me.ledTTLe6Off.Name = "ledTTLe6Off"
        Me.ledTTLe6Off.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTLe6Off.OnColor = System.Drawing.Color.Red
        Me.ledTTLe6Off.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe6Off.TabIndex = 79
        '
        'ledTTLe5Off
        '
        Me.ledTTLe5Off.BackColor = System.Drawing.Color.White
        Me.ledTTLe5Off.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTLe5Off.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe5Off.Location = New System.Drawing.Point(682, 331)
        Me.ledTTLe5Off.Name = "ledTTLe5Off"
        Me.ledTTLe5Off.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTLe5Off.OnColor = System.Drawing.Color.Red
        Me.ledTTLe5Off.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe5Off.TabIndex = 78
        '
        'ledTTLe4Off
        '
        Me.ledTTLe4Off.BackColor = System.Drawing.Color.White
        Me.ledTTLe4Off.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTLe4Off.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe4Off.Location = New System.Drawing.Point(706, 331)
        Me.ledTTLe4Off.Name = "ledTTLe4Off"
        Me.ledTTLe4Off.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTLe4Off.OnColor = System.Drawing.Color.Red
        Me.ledTTLe4Off.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe4Off.TabIndex = 76
        '
        'ledTTLe8
        '
        Me.ledTTLe8.BackColor = System.Drawing.Color.White
        Me.ledTTLe8.Enabled = False
        Me.ledTTLe8.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTLe8.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe8.Location = New System.Drawing.Point(225, 125)
        Me.ledTTLe8.Name = "ledTTLe8"
        Me.ledTTLe8.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTLe8.OnColor = System.Drawing.Color.Red
        Me.ledTTLe8.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe8.TabIndex = 69
        '
        'ledTTLe3Off
        '
        Me.ledTTLe3Off.BackColor = System.Drawing.Color.White
        Me.ledTTLe3Off.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTLe3Off.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe3Off.Location = New System.Drawing.Point(731, 331)
        Me.ledTTLe3Off.Name = "ledTTLe3Off"
        Me.ledTTLe3Off.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTLe3Off.OnColor = System.Drawing.Color.Red
        Me.ledTTLe3Off.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe3Off.TabIndex = 74
        '
        'ledTTLe2Off
        '
        Me.ledTTLe2Off.BackColor = System.Drawing.Color.White
        Me.ledTTLe2Off.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTLe2Off.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe2Off.Location = New System.Drawing.Point(754, 331)
        Me.ledTTLe2Off.Name = "ledTTLe2Off"
        Me.ledTTLe2Off.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTLe2Off.OnColor = System.Drawing.Color.Red
        Me.ledTTLe2Off.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe2Off.TabIndex = 71
        '
        'Led7
        '
        Me.Led7.BackColor = System.Drawing.Color.White
        Me.Led7.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.Led7.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led7.Location = New System.Drawing.Point(442, 331)
        Me.Led7.Name = "Led7"
        Me.Led7.OffColor = System.Drawing.Color.DarkRed
        Me.Led7.OnColor = System.Drawing.Color.Red
        Me.Led7.Size = New System.Drawing.Size(28, 28)
        Me.Led7.TabIndex = 54
        '
        'ledTTLe1Off
        '
        Me.ledTTLe1Off.BackColor = System.Drawing.Color.White
        Me.ledTTLe1Off.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTLe1Off.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe1Off.Location = New System.Drawing.Point(778, 331)
        Me.ledTTLe1Off.Name = "ledTTLe1Off"
        Me.ledTTLe1Off.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTLe1Off.OnColor = System.Drawing.Color.Red
        Me.ledTTLe1Off.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe1Off.TabIndex = 70
        '
        'ledTTLe7
        '
        Me.ledTTLe7.BackColor = System.Drawing.Color.White
        Me.ledTTLe7.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTLe7.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe7.Location = New System.Drawing.Point(248, 125)
        Me.ledTTLe7.Name = "ledTTLe7"
        Me.ledTTLe7.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTLe7.OnColor = System.Drawing.Color.Red
        Me.ledTTLe7.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe7.TabIndex = 68
        '
        'Led8
        '
        Me.Led8.BackColor = System.Drawing.Color.White
        Me.Led8.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.Led8.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led8.Location = New System.Drawing.Point(418, 331)
        Me.Led8.Name = "Led8"
        Me.Led8.OffColor = System.Drawing.Color.DarkRed
        Me.Led8.OnColor = System.Drawing.Color.Red
        Me.Led8.Size = New System.Drawing.Size(28, 28)
        Me.Led8.TabIndex = 55
        '
        'ledTTLe6
        '
        Me.ledTTLe6.BackColor = System.Drawing.Color.White
        Me.ledTTLe6.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTLe6.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe6.Location = New System.Drawing.Point(272, 125)
        Me.ledTTLe6.Name = "ledTTLe6"
        Me.ledTTLe6.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTLe6.OnColor = System.Drawing.Color.Red
        Me.ledTTLe6.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe6.TabIndex = 67
        '
        'ledTTLe5
        '
        Me.ledTTLe5.BackColor = System.Drawing.Color.White
        Me.ledTTLe5.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTLe5.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe5.Location = New System.Drawing.Point(297, 125)
        Me.ledTTLe5.Name = "ledTTLe5"
        Me.ledTTLe5.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTLe5.OnColor = System.Drawing.Color.Red
        Me.ledTTLe5.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe5.TabIndex = 66
        '
        'Led6
        '
        Me.Led6.BackColor = System.Drawing.Color.White
        Me.Led6.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.Led6.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led6.Location = New System.Drawing.Point(467, 331)
        Me.Led6.Name = "Led6"
        Me.Led6.OffColor = System.Drawing.Color.DarkRed
        Me.Led6.OnColor = System.Drawing.Color.Red
        Me.Led6.Size = New System.Drawing.Size(28, 28)
        Me.Led6.TabIndex = 53
        '
        'ledTTLe4
        '
        Me.ledTTLe4.BackColor = System.Drawing.Color.White
        Me.ledTTLe4.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTLe4.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe4.Location = New System.Drawing.Point(321, 125)
        Me.ledTTLe4.Name = "ledTTLe4"
        Me.ledTTLe4.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTLe4.OnColor = System.Drawing.Color.Red
        Me.ledTTLe4.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe4.TabIndex = 65
        '
        'Led5
        '
        Me.Led5.BackColor = System.Drawing.Color.White
        Me.Led5.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.Led5.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led5.Location = New System.Drawing.Point(490, 331)
        Me.Led5.Name = "Led5"
        Me.Led5.OffColor = System.Drawing.Color.DarkRed
        Me.Led5.OnColor = System.Drawing.Color.Red
        Me.Led5.Size = New System.Drawing.Size(28, 28)
        Me.Led5.TabIndex = 52
        '
        'ledTTLe3
        '
        Me.ledTTLe3.BackColor = System.Drawing.Color.White
        Me.ledTTLe3.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTLe3.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe3.Location = New System.Drawing.Point(344, 125)
        Me.ledTTLe3.Name = "ledTTLe3"
        Me.ledTTLe3.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTLe3.OnColor = System.Drawing.Color.Red
        Me.ledTTLe3.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe3.TabIndex = 64
        '
        'Led4
        '
        Me.Led4.BackColor = System.Drawing.Color.White
        Me.Led4.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.Led4.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led4.Location = New System.Drawing.Point(514, 331)
        Me.Led4.Name = "Led4"
        Me.Led4.OffColor = System.Drawing.Color.DarkRed
        Me.Led4.OnColor = System.Drawing.Color.Red
        Me.Led4.Size = New System.Drawing.Size(28, 28)
        Me.Led4.TabIndex = 51
        '
        'ledTTLe2
        '
        Me.ledTTLe2.BackColor = System.Drawing.Color.White
        Me.ledTTLe2.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTLe2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe2.Location = New System.Drawing.Point(368, 125)
        Me.ledTTLe2.Name = "ledTTLe2"
        Me.ledTTLe2.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTLe2.OnColor = System.Drawing.Color.Red
        Me.ledTTLe2.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe2.TabIndex = 63
        '
        'Led3
        '
        Me.Led3.BackColor = System.Drawing.Color.White
        Me.Led3.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.Led3.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led3.Location = New System.Drawing.Point(538, 331)
        Me.Led3.Name = "Led3"
        Me.Led3.OffColor = System.Drawing.Color.DarkRed
        Me.Led3.OnColor = System.Drawing.Color.Red
        Me.Led3.Size = New System.Drawing.Size(28, 28)
        Me.Led3.TabIndex = 50
        '
        'ledTTLe1
        '
        Me.ledTTLe1.BackColor = System.Drawing.Color.White
        Me.ledTTLe1.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.ledTTLe1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.ledTTLe1.Location = New System.Drawing.Point(392, 125)
        Me.ledTTLe1.Name = "ledTTLe1"
        Me.ledTTLe1.OffColor = System.Drawing.Color.DarkRed
        Me.ledTTLe1.OnColor = System.Drawing.Color.Red
        Me.ledTTLe1.Size = New System.Drawing.Size(28, 28)
        Me.ledTTLe1.TabIndex = 56
        '
        'Led2
        '
        Me.Led2.BackColor = System.Drawing.Color.White
        Me.Led2.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.Led2.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led2.Location = New System.Drawing.Point(562, 331)
        Me.Led2.Name = "Led2"
        Me.Led2.OffColor = System.Drawing.Color.DarkRed
        Me.Led2.OnColor = System.Drawing.Color.Red
        Me.Led2.Size = New System.Drawing.Size(28, 28)
        Me.Led2.TabIndex = 49
        '
        'Led1
        '
        Me.Led1.BackColor = System.Drawing.Color.White
        Me.Led1.InteractionMode = NationalInstruments.UI.BooleanInteractionMode.SwitchWhenPressed
        Me.Led1.LedStyle = NationalInstruments.UI.LedStyle.Round3D
        Me.Led1.Location = New System.Drawing.Point(586, 331)
        Me.Led1.Name = "Led1"
        Me.Led1.OffColor = System.Drawing.Color.DarkRed
        Me.Led1.OnColor = System.Drawing.Color.Red
        Me.Led1.Size = New System.Drawing.Size(28, 28)
        Me.Led1.TabIndex = 48
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(143, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(126, 13)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "Max 600,000 mS | 10 min"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(550, 207)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(126, 13)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "Max 600,000 mS | 10 min"
        '
        'numOffEventDuration
        '
        Me.numOffEventDuration.Location = New System.Drawing.Point(553, 184)
        Me.numOffEventDuration.Maximum = New Decimal(New Integer() {600000, 0, 0, 0})
        Me.numOffEventDuration.Name = "numOffEventDuration"
        Me.numOffEventDuration.Size = New System.Drawing.Size(120, 20)
        Me.numOffEventDuration.TabIndex = 41
        Me.numOffEventDuration.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numOffEventDuration.Value = New Decimal(New Integer() {300, 0, 0, 0})
        '
        'tooStatus
        '
        Me.tooStatus.Name = "tooStatus"
        Me.tooStatus.Size = New System.Drawing.Size(39, 17)
        Me.tooStatus.Text = "Ready"
        '
        'prgRunTime
        '
        Me.prgRunTime.Name = "prgRunTime"
        Me.prgRunTime.Size = New System.Drawing.Size(300, 16)
        '
        'comPort
        '
        Me.comPort.BaudRate = 19200
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblEventsToGenerate)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.cmdShowASG)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.numRunTimeInSecs)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 721)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(500, 161)
        Me.GroupBox3.TabIndex = 51
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Settings for this sequence"
        Me.GroupBox3.Visible = False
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
        'tmrRunTime
        '
        Me.tmrRunTime.Interval = 1000
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel1.Text = "Status"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblEventsDetected)
        Me.GroupBox2.Controls.Add(Me.lblCaptureRuntime)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 665)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(500, 50)
        Me.GroupBox2.TabIndex = 49
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Last response sequence statistics"
        Me.GroupBox2.Visible = False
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
        'lblCaptureRuntime
        '
        Me.lblCaptureRuntime.Location = New System.Drawing.Point(126, 26)
        Me.lblCaptureRuntime.Name = "lblCaptureRuntime"
        Me.lblCaptureRuntime.Size = New System.Drawing.Size(120, 13)
        Me.lblCaptureRuntime.TabIndex = 2
        Me.lblCaptureRuntime.Text = "0"
        Me.lblCaptureRuntime.TextAlign = System.Drawing.ContentAlignment.TopRight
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
        'staStatusStrip
        '
        Me.staStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.prgRunTime, Me.tooStatus})
        Me.staStatusStrip.Location = New System.Drawing.Point(0, 520)
        Me.staStatusStrip.Name = "staStatusStrip"
        Me.staStatusStrip.Size = New System.Drawing.Size(988, 22)
        Me.staStatusStrip.TabIndex = 46
        Me.staStatusStrip.Text = "StatusStrip1"
        '
        'cmdDebug
        '
        Me.cmdDebug.Location = New System.Drawing.Point(1058, 27)
        Me.cmdDebug.Name = "cmdDebug"
        Me.cmdDebug.Size = New System.Drawing.Size(90, 23)
        Me.cmdDebug.TabIndex = 48
        Me.cmdDebug.Text = "Debug"
        Me.cmdDebug.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GroupBox1)
        Me.GroupBox5.Controls.Add(Me.numNoOfActiveEvents)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Location = New System.Drawing.Point(536, 619)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(678, 126)
        Me.GroupBox5.TabIndex = 54
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "All this stuff is hidden but still used!"
        Me.GroupBox5.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdClearMemory)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.ledMemoryFull)
        Me.GroupBox1.Controls.Add(Me.ledMemoryEmpty)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 60)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(653, 57)
        Me.GroupBox1.TabIndex = 54
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "JALROTEC internal memory status (don't have to clear for this as not storing any data" &
    ")"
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
        'numNoOfActiveEvents
        '
        Me.numNoOfActiveEvents.Location = New System.Drawing.Point(399, 24)
        Me.numNoOfActiveEvents.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.numNoOfActiveEvents.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numNoOfActiveEvents.Name = "numNoOfActiveEvents"
        Me.numNoOfActiveEvents.Size = New System.Drawing.Size(120, 20)
        Me.numNoOfActiveEvents.TabIndex = 41
        Me.numNoOfActiveEvents.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.numNoOfActiveEvents.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(364, 13)
        Me.Label1.TabIndex = 40
        Me.Label1.Text = "How many active output events (ON) would you like to generate? (max 250)"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txtTTLeOffPortValue)
        Me.GroupBox6.Controls.Add(Me.txtTTLePortValue)
        Me.GroupBox6.Controls.Add(Me.txtOffPortValue)
        Me.GroupBox6.Controls.Add(Me.cmdDebugInfo)
        Me.GroupBox6.Controls.Add(Me.cmdCopyDebugInfo)
        Me.GroupBox6.Controls.Add(Me.rtbReceived)
        Me.GroupBox6.Controls.Add(Me.txtPortValue)
        Me.GroupBox6.Location = New System.Drawing.Point(996, 63)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(270, 449)
        Me.GroupBox6.TabIndex = 59
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Debugging information"
        '
        'txtTTLeOffPortValue
        '
        Me.txtTTLeOffPortValue.Location = New System.Drawing.Point(6, 102)
        Me.txtTTLeOffPortValue.Name = "txtTTLeOffPortValue"
        Me.txtTTLeOffPortValue.Size = New System.Drawing.Size(258, 20)
        Me.txtTTLeOffPortValue.TabIndex = 64
        Me.txtTTLeOffPortValue.Text = "00000000"
        Me.txtTTLeOffPortValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTTLePortValue
        '
        Me.txtTTLePortValue.Location = New System.Drawing.Point(6, 78)
        Me.txtTTLePortValue.Name = "txtTTLePortValue"
        Me.txtTTLePortValue.Size = New System.Drawing.Size(258, 20)
        Me.txtTTLePortValue.TabIndex = 63
        Me.txtTTLePortValue.Text = "00000000"
        Me.txtTTLePortValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOffPortValue
        '
        Me.txtOffPortValue.Location = New System.Drawing.Point(6, 42)
        Me.txtOffPortValue.Name = "txtOffPortValue"
        Me.txtOffPortValue.Size = New System.Drawing.Size(258, 20)
        Me.txtOffPortValue.TabIndex = 62
        Me.txtOffPortValue.Text = "00000000"
        Me.txtOffPortValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdDebugInfo
        '
        Me.cmdDebugInfo.Location = New System.Drawing.Point(6, 420)
        Me.cmdDebugInfo.Name = "cmdDebugInfo"
        Me.cmdDebugInfo.Size = New System.Drawing.Size(90, 23)
        Me.cmdDebugInfo.TabIndex = 60
        Me.cmdDebugInfo.TabStop = False
        Me.cmdDebugInfo.Text = "Debug"
        Me.cmdDebugInfo.UseVisualStyleBackColor = True
        Me.cmdDebugInfo.Visible = False
        '
        'cmdCopyDebugInfo
        '
        Me.cmdCopyDebugInfo.Location = New System.Drawing.Point(103, 420)
        Me.cmdCopyDebugInfo.Name = "cmdCopyDebugInfo"
        Me.cmdCopyDebugInfo.Size = New System.Drawing.Size(161, 23)
        Me.cmdCopyDebugInfo.TabIndex = 61
        Me.cmdCopyDebugInfo.TabStop = False
        Me.cmdCopyDebugInfo.Text = "Copy Debug Info To Clipboard"
        Me.cmdCopyDebugInfo.UseVisualStyleBackColor = True
        '
        'rtbReceived
        '
        Me.rtbReceived.Location = New System.Drawing.Point(7, 138)
        Me.rtbReceived.Name = "rtbReceived"
        Me.rtbReceived.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.rtbReceived.Size = New System.Drawing.Size(257, 276)
        Me.rtbReceived.TabIndex = 59
        Me.rtbReceived.Text = ""
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(988, 24)
        Me.MenuStrip.TabIndex = 61
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.ToolStripSeparator3, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator4, Me.CloseToolStripMenuItem})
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
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Image = CType(resources.GetObject("CloseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CloseToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CloseToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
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
        Me.IndexToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        Me.IndexToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.IndexToolStripMenuItem.Size = New System.Drawing.Size(233, 38)
        Me.IndexToolStripMenuItem.Text = "Printed Documentation"
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.Image = CType(resources.GetObject("SearchToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SearchToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SearchToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(233, 38)
        Me.SearchToolStripMenuItem.Text = "Contoso Website"
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator1, Me.HelpToolStripButton})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(988, 39)
        Me.ToolStrip.TabIndex = 62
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
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 499)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(554, 13)
        Me.Label4.TabIndex = 63
        Me.Label4.Text = "*Note: When you use EGPT no timing data will be recorded. If you wish to record " &
    "timing data please use EG instead."
        '
        'frmEGPluseTrainTTLe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CancelButton = Me.cmdDone
        Me.ClientSize = New System.Drawing.Size(988, 542)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.grpASG)
        Me.Controls.Add(Me.cmdDone)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.cmdAbort)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.staStatusStrip)
        Me.Controls.Add(Me.cmdDebug)
        Me.Controls.Add(Me.cmdProgramJALROTEC)
        Me.Controls.Add(Me.cmdStart)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEGPluseTrainTTLe"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Elite Event Generator Pulse Train (EGPT) settings"
        CType(Me.sprEG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledASC1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledASC2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledASC3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledASC4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledAud1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledAud2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTL2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numOnEventDuation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.grpASG.ResumeLayout(False)
        Me.grpASG.PerformLayout()
        CType(Me.ledTTLe8Off, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLe7Off, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLe6Off, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLe5Off, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLe4Off, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLe8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLe3Off, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLe2Off, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLe1Off, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLe7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLe6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLe5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLe4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLe3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLe2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledTTLe1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Led1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numOffEventDuration, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.numRunTimeInSecs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.staStatusStrip.ResumeLayout(False)
        Me.staStatusStrip.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.ledMemoryFull, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledMemoryEmpty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numNoOfActiveEvents, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblEventsToGenerate As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmdProgramJALROTEC As System.Windows.Forms.Button
    Friend WithEvents cmdShowASG As System.Windows.Forms.Button
    Friend WithEvents cmdDone As System.Windows.Forms.Button
    Friend WithEvents cmdAbort As System.Windows.Forms.Button
    Friend WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents cmdGenerate As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPortValue As System.Windows.Forms.TextBox
    Friend WithEvents sprEG As System.Windows.Forms.DataGridView
    Friend WithEvents ledASC1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledASC2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledASC3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledASC4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledAud1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledAud2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTL2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledTTL1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents numOnEventDuation As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents grpASG As System.Windows.Forms.GroupBox
    Friend WithEvents numOffEventDuration As System.Windows.Forms.NumericUpDown
    Friend WithEvents tooStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents prgRunTime As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents comPort As System.IO.Ports.SerialPort
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents numRunTimeInSecs As System.Windows.Forms.NumericUpDown
    Friend WithEvents rtfInstructions As System.Windows.Forms.RichTextBox
    Friend WithEvents tmrRunTime As System.Windows.Forms.Timer
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblEventsDetected As System.Windows.Forms.Label
    Friend WithEvents lblCaptureRuntime As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents staStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents cmdDebug As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents numNoOfActiveEvents As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdClearMemory As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents ledMemoryFull As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents ledMemoryEmpty As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdDebugInfo As System.Windows.Forms.Button
    Friend WithEvents cmdCopyDebugInfo As System.Windows.Forms.Button
    Friend WithEvents rtbReceived As System.Windows.Forms.RichTextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Led7 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led8 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led6 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led5 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led4 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led3 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led2 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents Led1 As NationalInstruments.UI.WindowsForms.Led
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
End Class
