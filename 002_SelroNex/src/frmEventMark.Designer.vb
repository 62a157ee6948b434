<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEventMark
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEventMark))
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
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tooStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.prgRunTime = New System.Windows.Forms.ToolStripProgressBar()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.comPort = New System.IO.Ports.SerialPort(Me.components)
        Me.tmrRunTime = New System.Windows.Forms.Timer(Me.components)
        Me.tmrSerialCheck = New System.Windows.Forms.Timer(Me.components)
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.cmdDone = New System.Windows.Forms.Button()
        Me.cmdAbort = New System.Windows.Forms.Button()
        Me.cmdStart = New System.Windows.Forms.Button()
        Me.cmdProgramJALROTEC = New System.Windows.Forms.Button()
        Me.rtfInstructions = New System.Windows.Forms.RichTextBox()
        Me.grpInputs = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboTrigger8 = New System.Windows.Forms.ComboBox()
        Me.cboTrigger7 = New System.Windows.Forms.ComboBox()
        Me.cboTrigger6 = New System.Windows.Forms.ComboBox()
        Me.cboTrigger5 = New System.Windows.Forms.ComboBox()
        Me.cboTrigger4 = New System.Windows.Forms.ComboBox()
        Me.cboTrigger3 = New System.Windows.Forms.ComboBox()
        Me.cboTrigger2 = New System.Windows.Forms.ComboBox()
        Me.cboTrigger1 = New System.Windows.Forms.ComboBox()
        Me.grpOutputs = New System.Windows.Forms.GroupBox()
        Me.cboMark8 = New System.Windows.Forms.ComboBox()
        Me.cboMark7 = New System.Windows.Forms.ComboBox()
        Me.cboMark6 = New System.Windows.Forms.ComboBox()
        Me.cboMark5 = New System.Windows.Forms.ComboBox()
        Me.cboMark4 = New System.Windows.Forms.ComboBox()
        Me.cboMark3 = New System.Windows.Forms.ComboBox()
        Me.cboMark2 = New System.Windows.Forms.ComboBox()
        Me.cboMark1 = New System.Windows.Forms.ComboBox()
        Me.sprEM = New System.Windows.Forms.DataGridView()
        Me.rtbReceived = New System.Windows.Forms.RichTextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.cmdCopy = New System.Windows.Forms.Button()
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.grpInputs.SuspendLayout()
        Me.grpOutputs.SuspendLayout()
        CType(Me.sprEM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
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
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.EditMenu, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(988, 24)
        Me.MenuStrip.TabIndex = 87
        Me.MenuStrip.Text = "MenuStrip"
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
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripSeparator1, Me.HelpToolStripButton})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(988, 39)
        Me.ToolStrip.TabIndex = 88
        Me.ToolStrip.Text = "ToolStrip"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.tooStatus, Me.prgRunTime})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 520)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(988, 22)
        Me.StatusStrip.TabIndex = 98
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
        Me.tooStatus.Size = New System.Drawing.Size(697, 17)
        Me.tooStatus.Spring = True
        Me.tooStatus.Text = "Ready"
        Me.tooStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'prgRunTime
        '
        Me.prgRunTime.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.prgRunTime.Name = "prgRunTime"
        Me.prgRunTime.Size = New System.Drawing.Size(600, 16)
        '
        'comPort
        '
        Me.comPort.BaudRate = 19200
        '
        'tmrRunTime
        '
        Me.tmrRunTime.Interval = 1000
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Location = New System.Drawing.Point(6, 499)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(296, 18)
        Me.RichTextBox1.TabIndex = 103
        Me.RichTextBox1.Text = "*Note: When you use EM no timing data will be recorded."
        '
        'cmdDone
        '
        Me.cmdDone.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdDone.Location = New System.Drawing.Point(886, 490)
        Me.cmdDone.Name = "cmdDone"
        Me.cmdDone.Size = New System.Drawing.Size(90, 23)
        Me.cmdDone.TabIndex = 0
        Me.cmdDone.Text = "&Done"
        Me.cmdDone.UseVisualStyleBackColor = True
        '
        'cmdAbort
        '
        Me.cmdAbort.Enabled = False
        Me.cmdAbort.Location = New System.Drawing.Point(790, 490)
        Me.cmdAbort.Name = "cmdAbort"
        Me.cmdAbort.Size = New System.Drawing.Size(90, 23)
        Me.cmdAbort.TabIndex = 100
        Me.cmdAbort.Text = "&Abort"
        Me.cmdAbort.UseVisualStyleBackColor = True
        '
        'cmdStart
        '
        Me.cmdStart.Enabled = False
        Me.cmdStart.Location = New System.Drawing.Point(682, 490)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(90, 23)
        Me.cmdStart.TabIndex = 99
        Me.cmdStart.Text = "&Start"
        Me.cmdStart.UseVisualStyleBackColor = True
        '
        'cmdProgramJALROTEC
        '
        Me.cmdProgramJALROTEC.Location = New System.Drawing.Point(586, 490)
        Me.cmdProgramJALROTEC.Name = "cmdProgramJALROTEC"
        Me.cmdProgramJALROTEC.Size = New System.Drawing.Size(90, 23)
        Me.cmdProgramJALROTEC.TabIndex = 102
        Me.cmdProgramJALROTEC.Text = "&Program JALROTEC"
        Me.cmdProgramJALROTEC.UseVisualStyleBackColor = True
        '
        'rtfInstructions
        '
        Me.rtfInstructions.BackColor = System.Drawing.Color.White
        Me.rtfInstructions.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtfInstructions.Location = New System.Drawing.Point(586, 66)
        Me.rtfInstructions.Name = "rtfInstructions"
        Me.rtfInstructions.ReadOnly = True
        Me.rtfInstructions.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtfInstructions.Size = New System.Drawing.Size(390, 407)
        Me.rtfInstructions.TabIndex = 104
        Me.rtfInstructions.Text = resources.GetString("rtfInstructions.Text")
        '
        'grpInputs
        '
        Me.grpInputs.Controls.Add(Me.Label8)
        Me.grpInputs.Controls.Add(Me.Label7)
        Me.grpInputs.Controls.Add(Me.Label6)
        Me.grpInputs.Controls.Add(Me.Label5)
        Me.grpInputs.Controls.Add(Me.Label4)
        Me.grpInputs.Controls.Add(Me.Label3)
        Me.grpInputs.Controls.Add(Me.Label2)
        Me.grpInputs.Controls.Add(Me.Label1)
        Me.grpInputs.Controls.Add(Me.cboTrigger8)
        Me.grpInputs.Controls.Add(Me.cboTrigger7)
        Me.grpInputs.Controls.Add(Me.cboTrigger6)
        Me.grpInputs.Controls.Add(Me.cboTrigger5)
        Me.grpInputs.Controls.Add(Me.cboTrigger4)
        Me.grpInputs.Controls.Add(Me.cboTrigger3)
        Me.grpInputs.Controls.Add(Me.cboTrigger2)
        Me.grpInputs.Controls.Add(Me.cboTrigger1)
        Me.grpInputs.Location = New System.Drawing.Point(7, 64)
        Me.grpInputs.Name = "grpInputs"
        Me.grpInputs.Size = New System.Drawing.Size(123, 409)
        Me.grpInputs.TabIndex = 105
        Me.grpInputs.TabStop = False
        Me.grpInputs.Text = "Event trigger"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(9, 217)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(16, 13)
        Me.Label8.TabIndex = 41
        Me.Label8.Text = "8."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 190)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 13)
        Me.Label7.TabIndex = 40
        Me.Label7.Text = "7."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 163)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 13)
        Me.Label6.TabIndex = 39
        Me.Label6.Text = "6."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 13)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "5."
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(9, 109)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 13)
        Me.Label4.TabIndex = 37
        Me.Label4.Text = "4."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 13)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "3."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 13)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "2."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 13)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "1."
        '
        'cboTrigger8
        '
        Me.cboTrigger8.FormattingEnabled = True
        Me.cboTrigger8.Location = New System.Drawing.Point(31, 217)
        Me.cboTrigger8.Name = "cboTrigger8"
        Me.cboTrigger8.Size = New System.Drawing.Size(80, 21)
        Me.cboTrigger8.TabIndex = 33
        '
        'cboTrigger7
        '
        Me.cboTrigger7.FormattingEnabled = True
        Me.cboTrigger7.Location = New System.Drawing.Point(31, 190)
        Me.cboTrigger7.Name = "cboTrigger7"
        Me.cboTrigger7.Size = New System.Drawing.Size(80, 21)
        Me.cboTrigger7.TabIndex = 32
        '
        'cboTrigger6
        '
        Me.cboTrigger6.FormattingEnabled = True
        Me.cboTrigger6.Location = New System.Drawing.Point(31, 163)
        Me.cboTrigger6.Name = "cboTrigger6"
        Me.cboTrigger6.Size = New System.Drawing.Size(80, 21)
        Me.cboTrigger6.TabIndex = 31
        '
        'cboTrigger5
        '
        Me.cboTrigger5.FormattingEnabled = True
        Me.cboTrigger5.Location = New System.Drawing.Point(31, 136)
        Me.cboTrigger5.Name = "cboTrigger5"
        Me.cboTrigger5.Size = New System.Drawing.Size(80, 21)
        Me.cboTrigger5.TabIndex = 30
        '
        'cboTrigger4
        '
        Me.cboTrigger4.FormattingEnabled = True
        Me.cboTrigger4.Location = New System.Drawing.Point(31, 109)
        Me.cboTrigger4.Name = "cboTrigger4"
        Me.cboTrigger4.Size = New System.Drawing.Size(80, 21)
        Me.cboTrigger4.TabIndex = 29
        '
        'cboTrigger3
        '
        Me.cboTrigger3.FormattingEnabled = True
        Me.cboTrigger3.Location = New System.Drawing.Point(31, 82)
        Me.cboTrigger3.Name = "cboTrigger3"
        Me.cboTrigger3.Size = New System.Drawing.Size(80, 21)
        Me.cboTrigger3.TabIndex = 28
        '
        'cboTrigger2
        '
        Me.cboTrigger2.FormattingEnabled = True
        Me.cboTrigger2.Location = New System.Drawing.Point(31, 55)
        Me.cboTrigger2.Name = "cboTrigger2"
        Me.cboTrigger2.Size = New System.Drawing.Size(80, 21)
        Me.cboTrigger2.TabIndex = 27
        '
        'cboTrigger1
        '
        Me.cboTrigger1.FormattingEnabled = True
        Me.cboTrigger1.Location = New System.Drawing.Point(31, 28)
        Me.cboTrigger1.Name = "cboTrigger1"
        Me.cboTrigger1.Size = New System.Drawing.Size(80, 21)
        Me.cboTrigger1.TabIndex = 26
        '
        'grpOutputs
        '
        Me.grpOutputs.Controls.Add(Me.cboMark8)
        Me.grpOutputs.Controls.Add(Me.cboMark7)
        Me.grpOutputs.Controls.Add(Me.cboMark6)
        Me.grpOutputs.Controls.Add(Me.cboMark5)
        Me.grpOutputs.Controls.Add(Me.cboMark4)
        Me.grpOutputs.Controls.Add(Me.cboMark3)
        Me.grpOutputs.Controls.Add(Me.cboMark2)
        Me.grpOutputs.Controls.Add(Me.cboMark1)
        Me.grpOutputs.Location = New System.Drawing.Point(136, 64)
        Me.grpOutputs.Name = "grpOutputs"
        Me.grpOutputs.Size = New System.Drawing.Size(108, 409)
        Me.grpOutputs.TabIndex = 106
        Me.grpOutputs.TabStop = False
        Me.grpOutputs.Text = "Event mark with"
        '
        'cboMark8
        '
        Me.cboMark8.FormattingEnabled = True
        Me.cboMark8.Location = New System.Drawing.Point(15, 217)
        Me.cboMark8.Name = "cboMark8"
        Me.cboMark8.Size = New System.Drawing.Size(80, 21)
        Me.cboMark8.TabIndex = 34
        '
        'cboMark7
        '
        Me.cboMark7.FormattingEnabled = True
        Me.cboMark7.Location = New System.Drawing.Point(15, 190)
        Me.cboMark7.Name = "cboMark7"
        Me.cboMark7.Size = New System.Drawing.Size(80, 21)
        Me.cboMark7.TabIndex = 33
        '
        'cboMark6
        '
        Me.cboMark6.FormattingEnabled = True
        Me.cboMark6.Location = New System.Drawing.Point(15, 163)
        Me.cboMark6.Name = "cboMark6"
        Me.cboMark6.Size = New System.Drawing.Size(80, 21)
        Me.cboMark6.TabIndex = 32
        '
        'cboMark5
        '
        Me.cboMark5.FormattingEnabled = True
        Me.cboMark5.Location = New System.Drawing.Point(15, 136)
        Me.cboMark5.Name = "cboMark5"
        Me.cboMark5.Size = New System.Drawing.Size(80, 21)
        Me.cboMark5.TabIndex = 31
        '
        'cboMark4
        '
        Me.cboMark4.FormattingEnabled = True
        Me.cboMark4.Location = New System.Drawing.Point(15, 109)
        Me.cboMark4.Name = "cboMark4"
        Me.cboMark4.Size = New System.Drawing.Size(80, 21)
        Me.cboMark4.TabIndex = 30
        '
        'cboMark3
        '
        Me.cboMark3.FormattingEnabled = True
        Me.cboMark3.Location = New System.Drawing.Point(15, 82)
        Me.cboMark3.Name = "cboMark3"
        Me.cboMark3.Size = New System.Drawing.Size(80, 21)
        Me.cboMark3.TabIndex = 29
        '
        'cboMark2
        '
        Me.cboMark2.FormattingEnabled = True
        Me.cboMark2.Location = New System.Drawing.Point(15, 55)
        Me.cboMark2.Name = "cboMark2"
        Me.cboMark2.Size = New System.Drawing.Size(80, 21)
        Me.cboMark2.TabIndex = 28
        '
        'cboMark1
        '
        Me.cboMark1.FormattingEnabled = True
        Me.cboMark1.Location = New System.Drawing.Point(15, 28)
        Me.cboMark1.Name = "cboMark1"
        Me.cboMark1.Size = New System.Drawing.Size(80, 21)
        Me.cboMark1.TabIndex = 27
        '
        'sprEM
        '
        Me.sprEM.AllowUserToAddRows = False
        Me.sprEM.AllowUserToDeleteRows = False
        Me.sprEM.AllowUserToOrderColumns = True
        Me.sprEM.AllowUserToResizeColumns = False
        Me.sprEM.AllowUserToResizeRows = False
        Me.sprEM.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        Me.sprEM.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.sprEM.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.sprEM.Enabled = False
        Me.sprEM.Location = New System.Drawing.Point(250, 66)
        Me.sprEM.Name = "sprEM"
        Me.sprEM.ReadOnly = True
        Me.sprEM.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.sprEM.Size = New System.Drawing.Size(330, 407)
        Me.sprEM.TabIndex = 107
        '
        'rtbReceived
        '
        Me.rtbReceived.Location = New System.Drawing.Point(6, 19)
        Me.rtbReceived.Name = "rtbReceived"
        Me.rtbReceived.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.rtbReceived.Size = New System.Drawing.Size(260, 391)
        Me.rtbReceived.TabIndex = 108
        Me.rtbReceived.Text = ""
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cmdCopy)
        Me.GroupBox5.Controls.Add(Me.rtbReceived)
        Me.GroupBox5.Location = New System.Drawing.Point(998, 63)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(273, 449)
        Me.GroupBox5.TabIndex = 109
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Debugging information"
        '
        'cmdCopy
        '
        Me.cmdCopy.Location = New System.Drawing.Point(103, 416)
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.Size = New System.Drawing.Size(164, 23)
        Me.cmdCopy.TabIndex = 50
        Me.cmdCopy.Text = "Copy Debug Info To clipboard"
        Me.cmdCopy.UseVisualStyleBackColor = True
        '
        'frmEventMark
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.CancelButton = Me.cmdDone
        Me.ClientSize = New System.Drawing.Size(988, 542)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.sprEM)
        Me.Controls.Add(Me.grpOutputs)
        Me.Controls.Add(Me.grpInputs)
        Me.Controls.Add(Me.rtfInstructions)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.cmdDone)
        Me.Controls.Add(Me.cmdAbort)
        Me.Controls.Add(Me.cmdStart)
        Me.Controls.Add(Me.cmdProgramJALROTEC)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEventMark"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Event Marking (EM) settings"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.grpInputs.ResumeLayout(False)
        Me.grpInputs.PerformLayout()
        Me.grpOutputs.ResumeLayout(False)
        CType(Me.sprEM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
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
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VideoHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents IndexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tooStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents prgRunTime As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents comPort As System.IO.Ports.SerialPort
    Friend WithEvents tmrRunTime As System.Windows.Forms.Timer
    Friend WithEvents tmrSerialCheck As System.Windows.Forms.Timer
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents cmdDone As System.Windows.Forms.Button
    Friend WithEvents cmdAbort As System.Windows.Forms.Button
    Friend WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents cmdProgramJALROTEC As System.Windows.Forms.Button
    Friend WithEvents rtfInstructions As System.Windows.Forms.RichTextBox
    Friend WithEvents grpInputs As System.Windows.Forms.GroupBox
    Friend WithEvents grpOutputs As System.Windows.Forms.GroupBox
    Friend WithEvents cboTrigger1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMark1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboTrigger8 As System.Windows.Forms.ComboBox
    Friend WithEvents cboTrigger7 As System.Windows.Forms.ComboBox
    Friend WithEvents cboTrigger6 As System.Windows.Forms.ComboBox
    Friend WithEvents cboTrigger5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboTrigger4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboTrigger3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboTrigger2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMark8 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMark7 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMark6 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMark5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMark4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMark3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboMark2 As System.Windows.Forms.ComboBox
    Friend WithEvents sprEM As System.Windows.Forms.DataGridView
    Friend WithEvents rtbReceived As System.Windows.Forms.RichTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdCopy As System.Windows.Forms.Button
    Friend WithEvents EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
