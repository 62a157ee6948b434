Partial Class frmSensorCheck
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSensorCheck))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptodetectorTestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlashingBlockTestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HideWhiteBlockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowWhiteBlockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSOnOffToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSOnOffToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSOnOffToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSOnOffToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSOnOffToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSOnOffToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSOnOffToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSOnOffToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CustomTimingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.StopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BitmapTestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSOnOffToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSOnOffToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSOnOffToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSOnOffToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSOnOffToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSOnOffToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSOnOffToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSOnOffToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.CustomTimingToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.StopToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.StopAllVisualsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MicrophoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Play500mSStereoToneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlayLeftChannel500mSToneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlayRightChannel500mSToneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.Play500mSToneEvery1000mSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomTimingToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.PingPongLeftRightChannelsEvey1000mSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomTimingToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.StopAllTonesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CrossModalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MSToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.CustomTimingToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.StopToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CountersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetCountersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.VideoHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tooStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.prgRunTime = New System.Windows.Forms.ToolStripProgressBar()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.grpKeyboard = New System.Windows.Forms.GroupBox()
        Me.Button105 = New System.Windows.Forms.Button()
        Me.Button104 = New System.Windows.Forms.Button()
        Me.Button103 = New System.Windows.Forms.Button()
        Me.Button102 = New System.Windows.Forms.Button()
        Me.Button101 = New System.Windows.Forms.Button()
        Me.Button100 = New System.Windows.Forms.Button()
        Me.Button99 = New System.Windows.Forms.Button()
        Me.Button98 = New System.Windows.Forms.Button()
        Me.Button97 = New System.Windows.Forms.Button()
        Me.Button96 = New System.Windows.Forms.Button()
        Me.Button95 = New System.Windows.Forms.Button()
        Me.Button94 = New System.Windows.Forms.Button()
        Me.Button93 = New System.Windows.Forms.Button()
        Me.Button92 = New System.Windows.Forms.Button()
        Me.Button91 = New System.Windows.Forms.Button()
        Me.Button90 = New System.Windows.Forms.Button()
        Me.Button89 = New System.Windows.Forms.Button()
        Me.Button88 = New System.Windows.Forms.Button()
        Me.Button87 = New System.Windows.Forms.Button()
        Me.lblKey = New System.Windows.Forms.Label()
        Me.Button86 = New System.Windows.Forms.Button()
        Me.Button85 = New System.Windows.Forms.Button()
        Me.Button84 = New System.Windows.Forms.Button()
        Me.Button83 = New System.Windows.Forms.Button()
        Me.Button82 = New System.Windows.Forms.Button()
        Me.Button81 = New System.Windows.Forms.Button()
        Me.Button80 = New System.Windows.Forms.Button()
        Me.Button79 = New System.Windows.Forms.Button()
        Me.Button78 = New System.Windows.Forms.Button()
        Me.Button77 = New System.Windows.Forms.Button()
        Me.Button76 = New System.Windows.Forms.Button()
        Me.Button75 = New System.Windows.Forms.Button()
        Me.Button74 = New System.Windows.Forms.Button()
        Me.Button73 = New System.Windows.Forms.Button()
        Me.Button72 = New System.Windows.Forms.Button()
        Me.Button71 = New System.Windows.Forms.Button()
        Me.Button70 = New System.Windows.Forms.Button()
        Me.Button69 = New System.Windows.Forms.Button()
        Me.Button68 = New System.Windows.Forms.Button()
        Me.Button67 = New System.Windows.Forms.Button()
        Me.Button66 = New System.Windows.Forms.Button()
        Me.Button65 = New System.Windows.Forms.Button()
        Me.Button64 = New System.Windows.Forms.Button()
        Me.Button63 = New System.Windows.Forms.Button()
        Me.Button62 = New System.Windows.Forms.Button()
        Me.Button61 = New System.Windows.Forms.Button()
        Me.Button60 = New System.Windows.Forms.Button()
        Me.Button59 = New System.Windows.Forms.Button()
        Me.Button58 = New System.Windows.Forms.Button()
        Me.Button57 = New System.Windows.Forms.Button()
        Me.Button56 = New System.Windows.Forms.Button()
        Me.Button55 = New System.Windows.Forms.Button()
        Me.Button54 = New System.Windows.Forms.Button()
        Me.Button53 = New System.Windows.Forms.Button()
        Me.Button52 = New System.Windows.Forms.Button()
        Me.Button51 = New System.Windows.Forms.Button()
        Me.Button50 = New System.Windows.Forms.Button()
        Me.Button49 = New System.Windows.Forms.Button()
        Me.Button48 = New System.Windows.Forms.Button()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.panLeftSpeaker = New System.Windows.Forms.Panel()
        Me.panRightSpeaker = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.panKeyboardActivity = New System.Windows.Forms.Panel()
        Me.panMouseActivity = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblKeyboardCount = New System.Windows.Forms.Label()
        Me.lblMouseCount = New System.Windows.Forms.Label()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.picImage1 = New System.Windows.Forms.PictureBox()
        Me.picImage2 = New System.Windows.Forms.PictureBox()
        Me.picStimulus = New System.Windows.Forms.PictureBox()
        Me.panOpto = New System.Windows.Forms.Panel()
        Me.tmrOptoTest = New System.Windows.Forms.Timer(Me.components)
        Me.tmrBitmapTest = New System.Windows.Forms.Timer(Me.components)
        Me.tmrAudio = New System.Windows.Forms.Timer(Me.components)
        Me.tmrAudioPingPong = New System.Windows.Forms.Timer(Me.components)
        Me.tmrCrossModal = New System.Windows.Forms.Timer(Me.components)
        Me.cmdFocus = New System.Windows.Forms.Button()
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpKeyboard.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picImage2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStimulus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.OptodetectorTestToolStripMenuItem, Me.MicrophoneToolStripMenuItem, Me.CrossModalToolStripMenuItem, Me.CountersToolStripMenuItem, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(988, 24)
        Me.MenuStrip.TabIndex = 45
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CloseToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(37, 20)
        Me.FileMenu.Text = "&File"
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Image = CType(resources.GetObject("CloseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CloseToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(161, 38)
        Me.CloseToolStripMenuItem.Text = "&Close"
        '
        'OptodetectorTestToolStripMenuItem
        '
        Me.OptodetectorTestToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FlashingBlockTestToolStripMenuItem, Me.BitmapTestToolStripMenuItem, Me.ToolStripSeparator10, Me.StopAllVisualsToolStripMenuItem})
        Me.OptodetectorTestToolStripMenuItem.Name = "OptodetectorTestToolStripMenuItem"
        Me.OptodetectorTestToolStripMenuItem.Size = New System.Drawing.Size(120, 20)
        Me.OptodetectorTestToolStripMenuItem.Text = "Opto-detector Test"
        '
        'FlashingBlockTestToolStripMenuItem
        '
        Me.FlashingBlockTestToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HideWhiteBlockToolStripMenuItem, Me.ShowWhiteBlockToolStripMenuItem, Me.ToolStripSeparator1, Me.MSToolStripMenuItem, Me.MSOnOffToolStripMenuItem, Me.MSOnOffToolStripMenuItem1, Me.MSOnOffToolStripMenuItem2, Me.MSOnOffToolStripMenuItem3, Me.MSOnOffToolStripMenuItem4, Me.MSOnOffToolStripMenuItem5, Me.MSOnOffToolStripMenuItem6, Me.MSOnOffToolStripMenuItem7, Me.ToolStripSeparator2, Me.CustomTimingToolStripMenuItem, Me.ToolStripSeparator3, Me.StopToolStripMenuItem})
        Me.FlashingBlockTestToolStripMenuItem.Name = "FlashingBlockTestToolStripMenuItem"
        Me.FlashingBlockTestToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.FlashingBlockTestToolStripMenuItem.Text = "Flashing Block Test"
        '
        'HideWhiteBlockToolStripMenuItem
        '
        Me.HideWhiteBlockToolStripMenuItem.Name = "HideWhiteBlockToolStripMenuItem"
        Me.HideWhiteBlockToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.HideWhiteBlockToolStripMenuItem.Text = "Hide White Block"
        '
        'ShowWhiteBlockToolStripMenuItem
        '
        Me.ShowWhiteBlockToolStripMenuItem.Name = "ShowWhiteBlockToolStripMenuItem"
        Me.ShowWhiteBlockToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.ShowWhiteBlockToolStripMenuItem.Text = "Show White Block (Refresh Test)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(241, 6)
        '
        'MSToolStripMenuItem
        '
        Me.MSToolStripMenuItem.Name = "MSToolStripMenuItem"
        Me.MSToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.MSToolStripMenuItem.Text = "5mS On|Off"
        '
        'MSOnOffToolStripMenuItem
        '
        Me.MSOnOffToolStripMenuItem.Name = "MSOnOffToolStripMenuItem"
        Me.MSOnOffToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.MSOnOffToolStripMenuItem.Text = "10mS On|Off"
        '
        'MSOnOffToolStripMenuItem1
        '
        Me.MSOnOffToolStripMenuItem1.Name = "MSOnOffToolStripMenuItem1"
        Me.MSOnOffToolStripMenuItem1.Size = New System.Drawing.Size(244, 22)
        Me.MSOnOffToolStripMenuItem1.Text = "25mS On|Off"
        '
        'MSOnOffToolStripMenuItem2
        '
        Me.MSOnOffToolStripMenuItem2.Name = "MSOnOffToolStripMenuItem2"
        Me.MSOnOffToolStripMenuItem2.Size = New System.Drawing.Size(244, 22)
        Me.MSOnOffToolStripMenuItem2.Text = "50mS On|Off"
        '
        'MSOnOffToolStripMenuItem3
        '
        Me.MSOnOffToolStripMenuItem3.Name = "MSOnOffToolStripMenuItem3"
        Me.MSOnOffToolStripMenuItem3.Size = New System.Drawing.Size(244, 22)
        Me.MSOnOffToolStripMenuItem3.Text = "100mS On|Off"
        '
        'MSOnOffToolStripMenuItem4
        '
        Me.MSOnOffToolStripMenuItem4.Name = "MSOnOffToolStripMenuItem4"
        Me.MSOnOffToolStripMenuItem4.Size = New System.Drawing.Size(244, 22)
        Me.MSOnOffToolStripMenuItem4.Text = "250mS On|Off"
        '
        'MSOnOffToolStripMenuItem5
        '
        Me.MSOnOffToolStripMenuItem5.Name = "MSOnOffToolStripMenuItem5"
        Me.MSOnOffToolStripMenuItem5.Size = New System.Drawing.Size(244, 22)
        Me.MSOnOffToolStripMenuItem5.Text = "500mS On|Off"
        '
        'MSOnOffToolStripMenuItem6
        '
        Me.MSOnOffToolStripMenuItem6.Name = "MSOnOffToolStripMenuItem6"
        Me.MSOnOffToolStripMenuItem6.Size = New System.Drawing.Size(244, 22)
        Me.MSOnOffToolStripMenuItem6.Text = "1,000mS On|Off"
        '
        'MSOnOffToolStripMenuItem7
        '
        Me.MSOnOffToolStripMenuItem7.Name = "MSOnOffToolStripMenuItem7"
        Me.MSOnOffToolStripMenuItem7.Size = New System.Drawing.Size(244, 22)
        Me.MSOnOffToolStripMenuItem7.Text = "2,500mS On|Off"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(241, 6)
        '
        'CustomTimingToolStripMenuItem
        '
        Me.CustomTimingToolStripMenuItem.Name = "CustomTimingToolStripMenuItem"
        Me.CustomTimingToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.CustomTimingToolStripMenuItem.Text = "Custom Timing..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(241, 6)
        '
        'StopToolStripMenuItem
        '
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        Me.StopToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.StopToolStripMenuItem.Text = "Stop"
        '
        'BitmapTestToolStripMenuItem
        '
        Me.BitmapTestToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MSOnOffToolStripMenuItem8, Me.ToolStripMenuItem1, Me.MSOnOffToolStripMenuItem9, Me.MSOnOffToolStripMenuItem10, Me.MSOnOffToolStripMenuItem11, Me.MSOnOffToolStripMenuItem12, Me.MSOnOffToolStripMenuItem13, Me.MSOnOffToolStripMenuItem14, Me.MSOnOffToolStripMenuItem15, Me.ToolStripSeparator4, Me.CustomTimingToolStripMenuItem1, Me.ToolStripSeparator5, Me.StopToolStripMenuItem1})
        Me.BitmapTestToolStripMenuItem.Name = "BitmapTestToolStripMenuItem"
        Me.BitmapTestToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.BitmapTestToolStripMenuItem.Text = "Bitmap Test"
        '
        'MSOnOffToolStripMenuItem8
        '
        Me.MSOnOffToolStripMenuItem8.Name = "MSOnOffToolStripMenuItem8"
        Me.MSOnOffToolStripMenuItem8.Size = New System.Drawing.Size(166, 22)
        Me.MSOnOffToolStripMenuItem8.Text = "5mS On|Off"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(166, 22)
        Me.ToolStripMenuItem1.Text = "10mS On|Off"
        '
        'MSOnOffToolStripMenuItem9
        '
        Me.MSOnOffToolStripMenuItem9.Name = "MSOnOffToolStripMenuItem9"
        Me.MSOnOffToolStripMenuItem9.Size = New System.Drawing.Size(166, 22)
        Me.MSOnOffToolStripMenuItem9.Text = "25mS On|Off"
        '
        'MSOnOffToolStripMenuItem10
        '
        Me.MSOnOffToolStripMenuItem10.Name = "MSOnOffToolStripMenuItem10"
        Me.MSOnOffToolStripMenuItem10.Size = New System.Drawing.Size(166, 22)
        Me.MSOnOffToolStripMenuItem10.Text = "50mS On|Off"
        '
        'MSOnOffToolStripMenuItem11
        '
        Me.MSOnOffToolStripMenuItem11.Name = "MSOnOffToolStripMenuItem11"
        Me.MSOnOffToolStripMenuItem11.Size = New System.Drawing.Size(166, 22)
        Me.MSOnOffToolStripMenuItem11.Text = "100mS On|Off"
        '
        'MSOnOffToolStripMenuItem12
        '
        Me.MSOnOffToolStripMenuItem12.Name = "MSOnOffToolStripMenuItem12"
        Me.MSOnOffToolStripMenuItem12.Size = New System.Drawing.Size(166, 22)
        Me.MSOnOffToolStripMenuItem12.Text = "250mS On|Off"
        '
        'MSOnOffToolStripMenuItem13
        '
        Me.MSOnOffToolStripMenuItem13.Name = "MSOnOffToolStripMenuItem13"
        Me.MSOnOffToolStripMenuItem13.Size = New System.Drawing.Size(166, 22)
        Me.MSOnOffToolStripMenuItem13.Text = "500mS On|Off"
        '
        'MSOnOffToolStripMenuItem14
        '
        Me.MSOnOffToolStripMenuItem14.Name = "MSOnOffToolStripMenuItem14"
        Me.MSOnOffToolStripMenuItem14.Size = New System.Drawing.Size(166, 22)
        Me.MSOnOffToolStripMenuItem14.Text = "1,000mS On|Off"
        '
        'MSOnOffToolStripMenuItem15
        '
        Me.MSOnOffToolStripMenuItem15.Name = "MSOnOffToolStripMenuItem15"
        Me.MSOnOffToolStripMenuItem15.Size = New System.Drawing.Size(166, 22)
        Me.MSOnOffToolStripMenuItem15.Text = "2,500mS On|Off"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(163, 6)
        '
        'CustomTimingToolStripMenuItem1
        '
        Me.CustomTimingToolStripMenuItem1.Name = "CustomTimingToolStripMenuItem1"
        Me.CustomTimingToolStripMenuItem1.Size = New System.Drawing.Size(166, 22)
        Me.CustomTimingToolStripMenuItem1.Text = "Custom Timing..."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(163, 6)
        '
        'StopToolStripMenuItem1
        '
        Me.StopToolStripMenuItem1.Name = "StopToolStripMenuItem1"
        Me.StopToolStripMenuItem1.Size = New System.Drawing.Size(166, 22)
        Me.StopToolStripMenuItem1.Text = "Stop"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(172, 6)
        '
        'StopAllVisualsToolStripMenuItem
        '
        Me.StopAllVisualsToolStripMenuItem.Name = "StopAllVisualsToolStripMenuItem"
        Me.StopAllVisualsToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.StopAllVisualsToolStripMenuItem.Text = "Stop All Visuals"
        '
        'MicrophoneToolStripMenuItem
        '
        Me.MicrophoneToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Play500mSStereoToneToolStripMenuItem, Me.PlayLeftChannel500mSToneToolStripMenuItem, Me.PlayRightChannel500mSToneToolStripMenuItem, Me.ToolStripSeparator7, Me.Play500mSToneEvery1000mSToolStripMenuItem, Me.CustomTimingToolStripMenuItem2, Me.ToolStripSeparator8, Me.PingPongLeftRightChannelsEvey1000mSToolStripMenuItem, Me.CustomTimingToolStripMenuItem3, Me.ToolStripSeparator9, Me.StopAllTonesToolStripMenuItem})
        Me.MicrophoneToolStripMenuItem.Name = "MicrophoneToolStripMenuItem"
        Me.MicrophoneToolStripMenuItem.Size = New System.Drawing.Size(84, 20)
        Me.MicrophoneToolStripMenuItem.Text = "Microphone"
        '
        'Play500mSStereoToneToolStripMenuItem
        '
        Me.Play500mSStereoToneToolStripMenuItem.Name = "Play500mSStereoToneToolStripMenuItem"
        Me.Play500mSStereoToneToolStripMenuItem.Size = New System.Drawing.Size(313, 22)
        Me.Play500mSStereoToneToolStripMenuItem.Text = "Play 250mS Stereo Tone"
        '
        'PlayLeftChannel500mSToneToolStripMenuItem
        '
        Me.PlayLeftChannel500mSToneToolStripMenuItem.Name = "PlayLeftChannel500mSToneToolStripMenuItem"
        Me.PlayLeftChannel500mSToneToolStripMenuItem.Size = New System.Drawing.Size(313, 22)
        Me.PlayLeftChannel500mSToneToolStripMenuItem.Text = "Play Left Channel 250mS Tone"
        '
        'PlayRightChannel500mSToneToolStripMenuItem
        '
        Me.PlayRightChannel500mSToneToolStripMenuItem.Name = "PlayRightChannel500mSToneToolStripMenuItem"
        Me.PlayRightChannel500mSToneToolStripMenuItem.Size = New System.Drawing.Size(313, 22)
        Me.PlayRightChannel500mSToneToolStripMenuItem.Text = "Play Right Channel 250mS Tone"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(310, 6)
        '
        'Play500mSToneEvery1000mSToolStripMenuItem
        '
        Me.Play500mSToneEvery1000mSToolStripMenuItem.Name = "Play500mSToneEvery1000mSToolStripMenuItem"
        Me.Play500mSToneEvery1000mSToolStripMenuItem.Size = New System.Drawing.Size(313, 22)
        Me.Play500mSToneEvery1000mSToolStripMenuItem.Text = "Play 250mS Stereo Tone Every 500mS"
        '
        'CustomTimingToolStripMenuItem2
        '
        Me.CustomTimingToolStripMenuItem2.Name = "CustomTimingToolStripMenuItem2"
        Me.CustomTimingToolStripMenuItem2.Size = New System.Drawing.Size(313, 22)
        Me.CustomTimingToolStripMenuItem2.Text = "Custom Timing..."
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(310, 6)
        '
        'PingPongLeftRightChannelsEvey1000mSToolStripMenuItem
        '
        Me.PingPongLeftRightChannelsEvey1000mSToolStripMenuItem.Name = "PingPongLeftRightChannelsEvey1000mSToolStripMenuItem"
        Me.PingPongLeftRightChannelsEvey1000mSToolStripMenuItem.Size = New System.Drawing.Size(313, 22)
        Me.PingPongLeftRightChannelsEvey1000mSToolStripMenuItem.Text = "Ping Pong Left && Right Channels Evey 500mS"
        '
        'CustomTimingToolStripMenuItem3
        '
        Me.CustomTimingToolStripMenuItem3.Name = "CustomTimingToolStripMenuItem3"
        Me.CustomTimingToolStripMenuItem3.Size = New System.Drawing.Size(313, 22)
        Me.CustomTimingToolStripMenuItem3.Text = "Custom Timing..."
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(310, 6)
        '
        'StopAllTonesToolStripMenuItem
        '
        Me.StopAllTonesToolStripMenuItem.Name = "StopAllTonesToolStripMenuItem"
        Me.StopAllTonesToolStripMenuItem.Size = New System.Drawing.Size(313, 22)
        Me.StopAllTonesToolStripMenuItem.Text = "Stop All Tones"
        '
        'CrossModalToolStripMenuItem
        '
        Me.CrossModalToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MSToolStripMenuItem1, Me.ToolStripSeparator11, Me.CustomTimingToolStripMenuItem4, Me.ToolStripSeparator12, Me.StopToolStripMenuItem2})
        Me.CrossModalToolStripMenuItem.Name = "CrossModalToolStripMenuItem"
        Me.CrossModalToolStripMenuItem.Size = New System.Drawing.Size(85, 20)
        Me.CrossModalToolStripMenuItem.Text = "Cross Modal"
        '
        'MSToolStripMenuItem1
        '
        Me.MSToolStripMenuItem1.Name = "MSToolStripMenuItem1"
        Me.MSToolStripMenuItem1.Size = New System.Drawing.Size(166, 22)
        Me.MSToolStripMenuItem1.Text = "500mS"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(163, 6)
        '
        'CustomTimingToolStripMenuItem4
        '
        Me.CustomTimingToolStripMenuItem4.Name = "CustomTimingToolStripMenuItem4"
        Me.CustomTimingToolStripMenuItem4.Size = New System.Drawing.Size(166, 22)
        Me.CustomTimingToolStripMenuItem4.Text = "Custom Timing..."
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(163, 6)
        '
        'StopToolStripMenuItem2
        '
        Me.StopToolStripMenuItem2.Name = "StopToolStripMenuItem2"
        Me.StopToolStripMenuItem2.Size = New System.Drawing.Size(166, 22)
        Me.StopToolStripMenuItem2.Text = "Stop"
        '
        'CountersToolStripMenuItem
        '
        Me.CountersToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResetCountersToolStripMenuItem})
        Me.CountersToolStripMenuItem.Name = "CountersToolStripMenuItem"
        Me.CountersToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.CountersToolStripMenuItem.Text = "Counters"
        '
        'ResetCountersToolStripMenuItem
        '
        Me.ResetCountersToolStripMenuItem.Name = "ResetCountersToolStripMenuItem"
        Me.ResetCountersToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.ResetCountersToolStripMenuItem.Text = "Reset Counters"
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
        Me.VideoHelpToolStripMenuItem.Size = New System.Drawing.Size(214, 38)
        Me.VideoHelpToolStripMenuItem.Text = "Video Help"
        Me.VideoHelpToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(211, 6)
        Me.ToolStripSeparator6.Visible = False
        '
        'IndexToolStripMenuItem
        '
        Me.IndexToolStripMenuItem.Image = CType(resources.GetObject("IndexToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IndexToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.IndexToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        Me.IndexToolStripMenuItem.Size = New System.Drawing.Size(214, 38)
        Me.IndexToolStripMenuItem.Text = "Printed Documentation"
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.Image = CType(resources.GetObject("SearchToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SearchToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SearchToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(214, 38)
        Me.SearchToolStripMenuItem.Text = "Kestrel Labs Website"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.tooStatus, Me.prgRunTime})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 510)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(988, 22)
        Me.StatusStrip.TabIndex = 46
        Me.StatusStrip.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel1.Text = "Status:"
        '
        'tooStatus
        '
        Me.tooStatus.BackColor = System.Drawing.SystemColors.Control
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
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(301, 26)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(384, 316)
        Me.PictureBox1.TabIndex = 47
        Me.PictureBox1.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(846, 111)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(137, 205)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 49
        Me.PictureBox3.TabStop = False
        '
        'grpKeyboard
        '
        Me.grpKeyboard.BackColor = System.Drawing.Color.DimGray
        Me.grpKeyboard.Controls.Add(Me.Button105)
        Me.grpKeyboard.Controls.Add(Me.Button104)
        Me.grpKeyboard.Controls.Add(Me.Button103)
        Me.grpKeyboard.Controls.Add(Me.Button102)
        Me.grpKeyboard.Controls.Add(Me.Button101)
        Me.grpKeyboard.Controls.Add(Me.Button100)
        Me.grpKeyboard.Controls.Add(Me.Button99)
        Me.grpKeyboard.Controls.Add(Me.Button98)
        Me.grpKeyboard.Controls.Add(Me.Button97)
        Me.grpKeyboard.Controls.Add(Me.Button96)
        Me.grpKeyboard.Controls.Add(Me.Button95)
        Me.grpKeyboard.Controls.Add(Me.Button94)
        Me.grpKeyboard.Controls.Add(Me.Button93)
        Me.grpKeyboard.Controls.Add(Me.Button92)
        Me.grpKeyboard.Controls.Add(Me.Button91)
        Me.grpKeyboard.Controls.Add(Me.Button90)
        Me.grpKeyboard.Controls.Add(Me.Button89)
        Me.grpKeyboard.Controls.Add(Me.Button88)
        Me.grpKeyboard.Controls.Add(Me.Button87)
        Me.grpKeyboard.Controls.Add(Me.lblKey)
        Me.grpKeyboard.Controls.Add(Me.Button86)
        Me.grpKeyboard.Controls.Add(Me.Button85)
        Me.grpKeyboard.Controls.Add(Me.Button84)
        Me.grpKeyboard.Controls.Add(Me.Button83)
        Me.grpKeyboard.Controls.Add(Me.Button82)
        Me.grpKeyboard.Controls.Add(Me.Button81)
        Me.grpKeyboard.Controls.Add(Me.Button80)
        Me.grpKeyboard.Controls.Add(Me.Button79)
        Me.grpKeyboard.Controls.Add(Me.Button78)
        Me.grpKeyboard.Controls.Add(Me.Button77)
        Me.grpKeyboard.Controls.Add(Me.Button76)
        Me.grpKeyboard.Controls.Add(Me.Button75)
        Me.grpKeyboard.Controls.Add(Me.Button74)
        Me.grpKeyboard.Controls.Add(Me.Button73)
        Me.grpKeyboard.Controls.Add(Me.Button72)
        Me.grpKeyboard.Controls.Add(Me.Button71)
        Me.grpKeyboard.Controls.Add(Me.Button70)
        Me.grpKeyboard.Controls.Add(Me.Button69)
        Me.grpKeyboard.Controls.Add(Me.Button68)
        Me.grpKeyboard.Controls.Add(Me.Button67)
        Me.grpKeyboard.Controls.Add(Me.Button66)
        Me.grpKeyboard.Controls.Add(Me.Button65)
        Me.grpKeyboard.Controls.Add(Me.Button64)
        Me.grpKeyboard.Controls.Add(Me.Button63)
        Me.grpKeyboard.Controls.Add(Me.Button62)
        Me.grpKeyboard.Controls.Add(Me.Button61)
        Me.grpKeyboard.Controls.Add(Me.Button60)
        Me.grpKeyboard.Controls.Add(Me.Button59)
        Me.grpKeyboard.Controls.Add(Me.Button58)
        Me.grpKeyboard.Controls.Add(Me.Button57)
        Me.grpKeyboard.Controls.Add(Me.Button56)
        Me.grpKeyboard.Controls.Add(Me.Button55)
        Me.grpKeyboard.Controls.Add(Me.Button54)
        Me.grpKeyboard.Controls.Add(Me.Button53)
        Me.grpKeyboard.Controls.Add(Me.Button52)
        Me.grpKeyboard.Controls.Add(Me.Button51)
        Me.grpKeyboard.Controls.Add(Me.Button50)
        Me.grpKeyboard.Controls.Add(Me.Button49)
        Me.grpKeyboard.Controls.Add(Me.Button48)
        Me.grpKeyboard.Controls.Add(Me.Button47)
        Me.grpKeyboard.Controls.Add(Me.Button46)
        Me.grpKeyboard.Controls.Add(Me.Button45)
        Me.grpKeyboard.Controls.Add(Me.Button44)
        Me.grpKeyboard.Controls.Add(Me.Button43)
        Me.grpKeyboard.Controls.Add(Me.Button42)
        Me.grpKeyboard.Controls.Add(Me.Button41)
        Me.grpKeyboard.Controls.Add(Me.Button40)
        Me.grpKeyboard.Controls.Add(Me.Button39)
        Me.grpKeyboard.Controls.Add(Me.Button38)
        Me.grpKeyboard.Controls.Add(Me.Button37)
        Me.grpKeyboard.Controls.Add(Me.Button36)
        Me.grpKeyboard.Controls.Add(Me.Button35)
        Me.grpKeyboard.Controls.Add(Me.Button34)
        Me.grpKeyboard.Controls.Add(Me.Button33)
        Me.grpKeyboard.Controls.Add(Me.Button32)
        Me.grpKeyboard.Controls.Add(Me.Button31)
        Me.grpKeyboard.Controls.Add(Me.Button30)
        Me.grpKeyboard.Controls.Add(Me.Button29)
        Me.grpKeyboard.Controls.Add(Me.Button28)
        Me.grpKeyboard.Controls.Add(Me.Button27)
        Me.grpKeyboard.Controls.Add(Me.Button26)
        Me.grpKeyboard.Controls.Add(Me.Button25)
        Me.grpKeyboard.Controls.Add(Me.Button24)
        Me.grpKeyboard.Controls.Add(Me.Button23)
        Me.grpKeyboard.Controls.Add(Me.Button22)
        Me.grpKeyboard.Controls.Add(Me.Button21)
        Me.grpKeyboard.Controls.Add(Me.Button20)
        Me.grpKeyboard.Controls.Add(Me.Button19)
        Me.grpKeyboard.Controls.Add(Me.Button18)
        Me.grpKeyboard.Controls.Add(Me.Button17)
        Me.grpKeyboard.Controls.Add(Me.Button16)
        Me.grpKeyboard.Controls.Add(Me.Button15)
        Me.grpKeyboard.Controls.Add(Me.Button14)
        Me.grpKeyboard.Controls.Add(Me.Button13)
        Me.grpKeyboard.Controls.Add(Me.Button12)
        Me.grpKeyboard.Controls.Add(Me.Button11)
        Me.grpKeyboard.Controls.Add(Me.Button10)
        Me.grpKeyboard.Controls.Add(Me.Button9)
        Me.grpKeyboard.Controls.Add(Me.Button8)
        Me.grpKeyboard.Controls.Add(Me.Button7)
        Me.grpKeyboard.Controls.Add(Me.Button6)
        Me.grpKeyboard.Controls.Add(Me.Button5)
        Me.grpKeyboard.Controls.Add(Me.Button4)
        Me.grpKeyboard.Controls.Add(Me.Button3)
        Me.grpKeyboard.Controls.Add(Me.Button2)
        Me.grpKeyboard.Controls.Add(Me.Button1)
        Me.grpKeyboard.Location = New System.Drawing.Point(175, 353)
        Me.grpKeyboard.Name = "grpKeyboard"
        Me.grpKeyboard.Size = New System.Drawing.Size(510, 148)
        Me.grpKeyboard.TabIndex = 51
        Me.grpKeyboard.TabStop = False
        '
        'Button105
        '
        Me.Button105.Location = New System.Drawing.Point(40, 100)
        Me.Button105.Name = "Button105"
        Me.Button105.Size = New System.Drawing.Size(20, 20)
        Me.Button105.TabIndex = 140
        Me.Button105.Text = "\"
        Me.Button105.UseVisualStyleBackColor = True
        '
        'Button104
        '
        Me.Button104.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button104.Location = New System.Drawing.Point(316, 56)
        Me.Button104.Name = "Button104"
        Me.Button104.Size = New System.Drawing.Size(28, 42)
        Me.Button104.TabIndex = 139
        Me.Button104.Text = "Ret"
        Me.Button104.UseVisualStyleBackColor = True
        '
        'Button103
        '
        Me.Button103.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button103.Location = New System.Drawing.Point(462, 122)
        Me.Button103.Name = "Button103"
        Me.Button103.Size = New System.Drawing.Size(20, 20)
        Me.Button103.TabIndex = 138
        Me.Button103.Text = "."
        Me.Button103.UseVisualStyleBackColor = True
        '
        'Button102
        '
        Me.Button102.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button102.Location = New System.Drawing.Point(483, 100)
        Me.Button102.Name = "Button102"
        Me.Button102.Size = New System.Drawing.Size(20, 42)
        Me.Button102.TabIndex = 137
        Me.Button102.Text = "E"
        Me.Button102.UseVisualStyleBackColor = True
        '
        'Button101
        '
        Me.Button101.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button101.Location = New System.Drawing.Point(483, 56)
        Me.Button101.Name = "Button101"
        Me.Button101.Size = New System.Drawing.Size(20, 42)
        Me.Button101.TabIndex = 136
        Me.Button101.Text = "+"
        Me.Button101.UseVisualStyleBackColor = True
        '
        'Button100
        '
        Me.Button100.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button100.Location = New System.Drawing.Point(483, 34)
        Me.Button100.Name = "Button100"
        Me.Button100.Size = New System.Drawing.Size(20, 20)
        Me.Button100.TabIndex = 135
        Me.Button100.Text = "-"
        Me.Button100.UseVisualStyleBackColor = True
        '
        'Button99
        '
        Me.Button99.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button99.Location = New System.Drawing.Point(462, 34)
        Me.Button99.Name = "Button99"
        Me.Button99.Size = New System.Drawing.Size(20, 20)
        Me.Button99.TabIndex = 134
        Me.Button99.Text = "*"
        Me.Button99.UseVisualStyleBackColor = True
        '
        'Button98
        '
        Me.Button98.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button98.Location = New System.Drawing.Point(441, 34)
        Me.Button98.Name = "Button98"
        Me.Button98.Size = New System.Drawing.Size(20, 20)
        Me.Button98.TabIndex = 133
        Me.Button98.Text = "/"
        Me.Button98.UseVisualStyleBackColor = True
        '
        'Button97
        '
        Me.Button97.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button97.Location = New System.Drawing.Point(419, 34)
        Me.Button97.Name = "Button97"
        Me.Button97.Size = New System.Drawing.Size(20, 20)
        Me.Button97.TabIndex = 132
        Me.Button97.Text = "N"
        Me.Button97.UseVisualStyleBackColor = True
        '
        'Button96
        '
        Me.Button96.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button96.Location = New System.Drawing.Point(394, 123)
        Me.Button96.Name = "Button96"
        Me.Button96.Size = New System.Drawing.Size(20, 20)
        Me.Button96.TabIndex = 131
        Me.Button96.Text = "R"
        Me.Button96.UseVisualStyleBackColor = True
        '
        'Button95
        '
        Me.Button95.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button95.Location = New System.Drawing.Point(372, 123)
        Me.Button95.Name = "Button95"
        Me.Button95.Size = New System.Drawing.Size(20, 20)
        Me.Button95.TabIndex = 130
        Me.Button95.Text = "D"
        Me.Button95.UseVisualStyleBackColor = True
        '
        'Button94
        '
        Me.Button94.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button94.Location = New System.Drawing.Point(350, 123)
        Me.Button94.Name = "Button94"
        Me.Button94.Size = New System.Drawing.Size(20, 20)
        Me.Button94.TabIndex = 129
        Me.Button94.Text = "L"
        Me.Button94.UseVisualStyleBackColor = True
        '
        'Button93
        '
        Me.Button93.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button93.Location = New System.Drawing.Point(372, 101)
        Me.Button93.Name = "Button93"
        Me.Button93.Size = New System.Drawing.Size(20, 20)
        Me.Button93.TabIndex = 128
        Me.Button93.Text = "U"
        Me.Button93.UseVisualStyleBackColor = True
        '
        'Button92
        '
        Me.Button92.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button92.Location = New System.Drawing.Point(394, 56)
        Me.Button92.Name = "Button92"
        Me.Button92.Size = New System.Drawing.Size(20, 20)
        Me.Button92.TabIndex = 127
        Me.Button92.Text = "D"
        Me.Button92.UseVisualStyleBackColor = True
        '
        'Button91
        '
        Me.Button91.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button91.Location = New System.Drawing.Point(372, 56)
        Me.Button91.Name = "Button91"
        Me.Button91.Size = New System.Drawing.Size(20, 20)
        Me.Button91.TabIndex = 126
        Me.Button91.Text = "E"
        Me.Button91.UseVisualStyleBackColor = True
        '
        'Button90
        '
        Me.Button90.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button90.Location = New System.Drawing.Point(350, 56)
        Me.Button90.Name = "Button90"
        Me.Button90.Size = New System.Drawing.Size(20, 20)
        Me.Button90.TabIndex = 125
        Me.Button90.Text = "D"
        Me.Button90.UseVisualStyleBackColor = True
        '
        'Button89
        '
        Me.Button89.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button89.Location = New System.Drawing.Point(394, 34)
        Me.Button89.Name = "Button89"
        Me.Button89.Size = New System.Drawing.Size(20, 20)
        Me.Button89.TabIndex = 124
        Me.Button89.Text = "U"
        Me.Button89.UseVisualStyleBackColor = True
        '
        'Button88
        '
        Me.Button88.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button88.Location = New System.Drawing.Point(372, 34)
        Me.Button88.Name = "Button88"
        Me.Button88.Size = New System.Drawing.Size(20, 20)
        Me.Button88.TabIndex = 123
        Me.Button88.Text = "H"
        Me.Button88.UseVisualStyleBackColor = True
        '
        'Button87
        '
        Me.Button87.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button87.Location = New System.Drawing.Point(350, 34)
        Me.Button87.Name = "Button87"
        Me.Button87.Size = New System.Drawing.Size(20, 20)
        Me.Button87.TabIndex = 122
        Me.Button87.Text = "In"
        Me.Button87.UseVisualStyleBackColor = True
        '
        'lblKey
        '
        Me.lblKey.AutoSize = True
        Me.lblKey.BackColor = System.Drawing.SystemColors.Control
        Me.lblKey.Location = New System.Drawing.Point(478, 13)
        Me.lblKey.Name = "lblKey"
        Me.lblKey.Size = New System.Drawing.Size(25, 13)
        Me.lblKey.TabIndex = 52
        Me.lblKey.Text = "000"
        Me.lblKey.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Button86
        '
        Me.Button86.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button86.Location = New System.Drawing.Point(72, 123)
        Me.Button86.Name = "Button86"
        Me.Button86.Size = New System.Drawing.Size(30, 20)
        Me.Button86.TabIndex = 121
        Me.Button86.Text = "AG"
        Me.Button86.UseVisualStyleBackColor = True
        '
        'Button85
        '
        Me.Button85.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button85.Location = New System.Drawing.Point(37, 123)
        Me.Button85.Name = "Button85"
        Me.Button85.Size = New System.Drawing.Size(34, 20)
        Me.Button85.TabIndex = 120
        Me.Button85.Text = "LW"
        Me.Button85.UseVisualStyleBackColor = True
        '
        'Button84
        '
        Me.Button84.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button84.Location = New System.Drawing.Point(6, 123)
        Me.Button84.Name = "Button84"
        Me.Button84.Size = New System.Drawing.Size(30, 20)
        Me.Button84.TabIndex = 119
        Me.Button84.Text = "LC"
        Me.Button84.UseVisualStyleBackColor = True
        '
        'Button83
        '
        Me.Button83.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button83.Location = New System.Drawing.Point(6, 101)
        Me.Button83.Name = "Button83"
        Me.Button83.Size = New System.Drawing.Size(30, 20)
        Me.Button83.TabIndex = 118
        Me.Button83.Text = "LS"
        Me.Button83.UseVisualStyleBackColor = True
        '
        'Button82
        '
        Me.Button82.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button82.Location = New System.Drawing.Point(6, 77)
        Me.Button82.Name = "Button82"
        Me.Button82.Size = New System.Drawing.Size(38, 20)
        Me.Button82.TabIndex = 117
        Me.Button82.Text = "Caps"
        Me.Button82.UseVisualStyleBackColor = True
        '
        'Button81
        '
        Me.Button81.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button81.Location = New System.Drawing.Point(6, 56)
        Me.Button81.Name = "Button81"
        Me.Button81.Size = New System.Drawing.Size(30, 20)
        Me.Button81.TabIndex = 116
        Me.Button81.Text = "Tab"
        Me.Button81.UseVisualStyleBackColor = True
        '
        'Button80
        '
        Me.Button80.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button80.Location = New System.Drawing.Point(394, 11)
        Me.Button80.Name = "Button80"
        Me.Button80.Size = New System.Drawing.Size(20, 20)
        Me.Button80.TabIndex = 115
        Me.Button80.Text = "Br"
        Me.Button80.UseVisualStyleBackColor = True
        '
        'Button79
        '
        Me.Button79.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button79.Location = New System.Drawing.Point(372, 11)
        Me.Button79.Name = "Button79"
        Me.Button79.Size = New System.Drawing.Size(20, 20)
        Me.Button79.TabIndex = 114
        Me.Button79.Text = "Sl"
        Me.Button79.UseVisualStyleBackColor = True
        '
        'Button78
        '
        Me.Button78.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button78.Location = New System.Drawing.Point(350, 11)
        Me.Button78.Name = "Button78"
        Me.Button78.Size = New System.Drawing.Size(20, 20)
        Me.Button78.TabIndex = 113
        Me.Button78.Text = "P"
        Me.Button78.UseVisualStyleBackColor = True
        '
        'Button77
        '
        Me.Button77.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button77.Location = New System.Drawing.Point(319, 11)
        Me.Button77.Name = "Button77"
        Me.Button77.Size = New System.Drawing.Size(25, 20)
        Me.Button77.TabIndex = 112
        Me.Button77.Text = "F12"
        Me.Button77.UseVisualStyleBackColor = True
        '
        'Button76
        '
        Me.Button76.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button76.Location = New System.Drawing.Point(294, 11)
        Me.Button76.Name = "Button76"
        Me.Button76.Size = New System.Drawing.Size(25, 20)
        Me.Button76.TabIndex = 111
        Me.Button76.Text = "F11"
        Me.Button76.UseVisualStyleBackColor = True
        '
        'Button75
        '
        Me.Button75.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button75.Location = New System.Drawing.Point(268, 11)
        Me.Button75.Name = "Button75"
        Me.Button75.Size = New System.Drawing.Size(25, 20)
        Me.Button75.TabIndex = 110
        Me.Button75.Text = "F10"
        Me.Button75.UseVisualStyleBackColor = True
        '
        'Button74
        '
        Me.Button74.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button74.Location = New System.Drawing.Point(246, 11)
        Me.Button74.Name = "Button74"
        Me.Button74.Size = New System.Drawing.Size(20, 20)
        Me.Button74.TabIndex = 109
        Me.Button74.Text = "F9"
        Me.Button74.UseVisualStyleBackColor = True
        '
        'Button73
        '
        Me.Button73.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button73.Location = New System.Drawing.Point(205, 11)
        Me.Button73.Name = "Button73"
        Me.Button73.Size = New System.Drawing.Size(20, 20)
        Me.Button73.TabIndex = 108
        Me.Button73.Text = "F8"
        Me.Button73.UseVisualStyleBackColor = True
        '
        'Button72
        '
        Me.Button72.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button72.Location = New System.Drawing.Point(183, 11)
        Me.Button72.Name = "Button72"
        Me.Button72.Size = New System.Drawing.Size(20, 20)
        Me.Button72.TabIndex = 107
        Me.Button72.Text = "F7"
        Me.Button72.UseVisualStyleBackColor = True
        '
        'Button71
        '
        Me.Button71.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button71.Location = New System.Drawing.Point(161, 11)
        Me.Button71.Name = "Button71"
        Me.Button71.Size = New System.Drawing.Size(20, 20)
        Me.Button71.TabIndex = 106
        Me.Button71.Text = "F6"
        Me.Button71.UseVisualStyleBackColor = True
        '
        'Button70
        '
        Me.Button70.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button70.Location = New System.Drawing.Point(139, 11)
        Me.Button70.Name = "Button70"
        Me.Button70.Size = New System.Drawing.Size(20, 20)
        Me.Button70.TabIndex = 105
        Me.Button70.Text = "F5"
        Me.Button70.UseVisualStyleBackColor = True
        '
        'Button69
        '
        Me.Button69.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button69.Location = New System.Drawing.Point(94, 11)
        Me.Button69.Name = "Button69"
        Me.Button69.Size = New System.Drawing.Size(20, 20)
        Me.Button69.TabIndex = 104
        Me.Button69.Text = "F4"
        Me.Button69.UseVisualStyleBackColor = True
        '
        'Button68
        '
        Me.Button68.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button68.Location = New System.Drawing.Point(72, 11)
        Me.Button68.Name = "Button68"
        Me.Button68.Size = New System.Drawing.Size(20, 20)
        Me.Button68.TabIndex = 103
        Me.Button68.Text = "F3"
        Me.Button68.UseVisualStyleBackColor = True
        '
        'Button67
        '
        Me.Button67.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button67.Location = New System.Drawing.Point(50, 11)
        Me.Button67.Name = "Button67"
        Me.Button67.Size = New System.Drawing.Size(20, 20)
        Me.Button67.TabIndex = 102
        Me.Button67.Text = "F2"
        Me.Button67.UseVisualStyleBackColor = True
        '
        'Button66
        '
        Me.Button66.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button66.Location = New System.Drawing.Point(29, 11)
        Me.Button66.Name = "Button66"
        Me.Button66.Size = New System.Drawing.Size(20, 20)
        Me.Button66.TabIndex = 101
        Me.Button66.Text = "F1"
        Me.Button66.UseVisualStyleBackColor = True
        '
        'Button65
        '
        Me.Button65.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button65.Location = New System.Drawing.Point(6, 11)
        Me.Button65.Name = "Button65"
        Me.Button65.Size = New System.Drawing.Size(20, 20)
        Me.Button65.TabIndex = 100
        Me.Button65.Text = "E"
        Me.Button65.UseVisualStyleBackColor = True
        '
        'Button64
        '
        Me.Button64.Location = New System.Drawing.Point(6, 34)
        Me.Button64.Name = "Button64"
        Me.Button64.Size = New System.Drawing.Size(20, 20)
        Me.Button64.TabIndex = 99
        Me.Button64.Text = "`"
        Me.Button64.UseVisualStyleBackColor = True
        '
        'Button63
        '
        Me.Button63.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button63.Location = New System.Drawing.Point(316, 123)
        Me.Button63.Name = "Button63"
        Me.Button63.Size = New System.Drawing.Size(30, 20)
        Me.Button63.TabIndex = 98
        Me.Button63.Text = "RC"
        Me.Button63.UseVisualStyleBackColor = True
        '
        'Button62
        '
        Me.Button62.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button62.Location = New System.Drawing.Point(283, 123)
        Me.Button62.Name = "Button62"
        Me.Button62.Size = New System.Drawing.Size(32, 20)
        Me.Button62.TabIndex = 97
        Me.Button62.Text = "MN"
        Me.Button62.UseVisualStyleBackColor = True
        '
        'Button61
        '
        Me.Button61.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button61.Location = New System.Drawing.Point(248, 123)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(34, 20)
        Me.Button61.TabIndex = 96
        Me.Button61.Text = "RW"
        Me.Button61.UseVisualStyleBackColor = True
        '
        'Button60
        '
        Me.Button60.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button60.Location = New System.Drawing.Point(217, 123)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(30, 20)
        Me.Button60.TabIndex = 95
        Me.Button60.Text = "AG"
        Me.Button60.UseVisualStyleBackColor = True
        '
        'Button59
        '
        Me.Button59.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button59.Location = New System.Drawing.Point(281, 100)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(63, 20)
        Me.Button59.TabIndex = 94
        Me.Button59.Text = "RS"
        Me.Button59.UseVisualStyleBackColor = True
        '
        'Button58
        '
        Me.Button58.Location = New System.Drawing.Point(260, 100)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(20, 20)
        Me.Button58.TabIndex = 93
        Me.Button58.Text = "/"
        Me.Button58.UseVisualStyleBackColor = True
        '
        'Button57
        '
        Me.Button57.Location = New System.Drawing.Point(238, 100)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(20, 20)
        Me.Button57.TabIndex = 92
        Me.Button57.Text = ">"
        Me.Button57.UseVisualStyleBackColor = True
        '
        'Button56
        '
        Me.Button56.Location = New System.Drawing.Point(216, 100)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(20, 20)
        Me.Button56.TabIndex = 91
        Me.Button56.Text = "<"
        Me.Button56.UseVisualStyleBackColor = True
        '
        'Button55
        '
        Me.Button55.Location = New System.Drawing.Point(294, 78)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(20, 20)
        Me.Button55.TabIndex = 90
        Me.Button55.Text = "#"
        Me.Button55.UseVisualStyleBackColor = True
        '
        'Button54
        '
        Me.Button54.Location = New System.Drawing.Point(271, 78)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(20, 20)
        Me.Button54.TabIndex = 89
        Me.Button54.Text = "'"
        Me.Button54.UseVisualStyleBackColor = True
        '
        'Button53
        '
        Me.Button53.Location = New System.Drawing.Point(249, 78)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(20, 20)
        Me.Button53.TabIndex = 88
        Me.Button53.Text = ";"
        Me.Button53.UseVisualStyleBackColor = True
        '
        'Button52
        '
        Me.Button52.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button52.Location = New System.Drawing.Point(294, 34)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(50, 20)
        Me.Button52.TabIndex = 87
        Me.Button52.Text = "Back"
        Me.Button52.UseVisualStyleBackColor = True
        '
        'Button51
        '
        Me.Button51.Location = New System.Drawing.Point(271, 34)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(20, 20)
        Me.Button51.TabIndex = 86
        Me.Button51.Text = "+"
        Me.Button51.UseVisualStyleBackColor = True
        '
        'Button50
        '
        Me.Button50.Location = New System.Drawing.Point(249, 34)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(20, 20)
        Me.Button50.TabIndex = 85
        Me.Button50.Text = "-"
        Me.Button50.UseVisualStyleBackColor = True
        '
        'Button49
        '
        Me.Button49.Location = New System.Drawing.Point(281, 56)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(20, 20)
        Me.Button49.TabIndex = 84
        Me.Button49.Text = "]"
        Me.Button49.UseVisualStyleBackColor = True
        '
        'Button48
        '
        Me.Button48.Location = New System.Drawing.Point(260, 56)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(20, 20)
        Me.Button48.TabIndex = 83
        Me.Button48.Text = "["
        Me.Button48.UseVisualStyleBackColor = True
        '
        'Button47
        '
        Me.Button47.Location = New System.Drawing.Point(419, 122)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(41, 20)
        Me.Button47.TabIndex = 82
        Me.Button47.Text = "0"
        Me.Button47.UseVisualStyleBackColor = True
        '
        'Button46
        '
        Me.Button46.Location = New System.Drawing.Point(462, 101)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(20, 20)
        Me.Button46.TabIndex = 81
        Me.Button46.Text = "3"
        Me.Button46.UseVisualStyleBackColor = True
        '
        'Button45
        '
        Me.Button45.Location = New System.Drawing.Point(440, 101)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(20, 20)
        Me.Button45.TabIndex = 80
        Me.Button45.Text = "2"
        Me.Button45.UseVisualStyleBackColor = True
        '
        'Button44
        '
        Me.Button44.Location = New System.Drawing.Point(419, 101)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(20, 20)
        Me.Button44.TabIndex = 79
        Me.Button44.Text = "1"
        Me.Button44.UseVisualStyleBackColor = True
        '
        'Button43
        '
        Me.Button43.Location = New System.Drawing.Point(462, 78)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(20, 20)
        Me.Button43.TabIndex = 78
        Me.Button43.Text = "6"
        Me.Button43.UseVisualStyleBackColor = True
        '
        'Button42
        '
        Me.Button42.Location = New System.Drawing.Point(441, 78)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(20, 20)
        Me.Button42.TabIndex = 77
        Me.Button42.Text = "5"
        Me.Button42.UseVisualStyleBackColor = True
        '
        'Button41
        '
        Me.Button41.Location = New System.Drawing.Point(419, 78)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(20, 20)
        Me.Button41.TabIndex = 76
        Me.Button41.Text = "4"
        Me.Button41.UseVisualStyleBackColor = True
        '
        'Button40
        '
        Me.Button40.Location = New System.Drawing.Point(462, 56)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(20, 20)
        Me.Button40.TabIndex = 75
        Me.Button40.Text = "9"
        Me.Button40.UseVisualStyleBackColor = True
        '
        'Button39
        '
        Me.Button39.Location = New System.Drawing.Point(441, 56)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(20, 20)
        Me.Button39.TabIndex = 74
        Me.Button39.Text = "8"
        Me.Button39.UseVisualStyleBackColor = True
        '
        'Button38
        '
        Me.Button38.Location = New System.Drawing.Point(419, 56)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(20, 20)
        Me.Button38.TabIndex = 73
        Me.Button38.Text = "7"
        Me.Button38.UseVisualStyleBackColor = True
        '
        'Button37
        '
        Me.Button37.Location = New System.Drawing.Point(227, 34)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(20, 20)
        Me.Button37.TabIndex = 72
        Me.Button37.Text = "0"
        Me.Button37.UseVisualStyleBackColor = True
        '
        'Button36
        '
        Me.Button36.Location = New System.Drawing.Point(205, 34)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(20, 20)
        Me.Button36.TabIndex = 71
        Me.Button36.Text = "9"
        Me.Button36.UseVisualStyleBackColor = True
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(183, 34)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(20, 20)
        Me.Button35.TabIndex = 70
        Me.Button35.Text = "8"
        Me.Button35.UseVisualStyleBackColor = True
        '
        'Button34
        '
        Me.Button34.Location = New System.Drawing.Point(161, 34)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(20, 20)
        Me.Button34.TabIndex = 69
        Me.Button34.Text = "7"
        Me.Button34.UseVisualStyleBackColor = True
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(139, 34)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(20, 20)
        Me.Button33.TabIndex = 68
        Me.Button33.Text = "6"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(117, 34)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(20, 20)
        Me.Button32.TabIndex = 67
        Me.Button32.Text = "5"
        Me.Button32.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(95, 34)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(20, 20)
        Me.Button31.TabIndex = 66
        Me.Button31.Text = "4"
        Me.Button31.UseVisualStyleBackColor = True
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(73, 34)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(20, 20)
        Me.Button30.TabIndex = 65
        Me.Button30.Text = "3"
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(51, 34)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(20, 20)
        Me.Button29.TabIndex = 64
        Me.Button29.Text = "2"
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(29, 34)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(20, 20)
        Me.Button28.TabIndex = 63
        Me.Button28.Text = "1"
        Me.Button28.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(105, 123)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(109, 20)
        Me.Button27.TabIndex = 62
        Me.Button27.Text = "SPACE"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(195, 100)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(20, 20)
        Me.Button26.TabIndex = 25
        Me.Button26.Text = "M"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(173, 100)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(20, 20)
        Me.Button25.TabIndex = 24
        Me.Button25.Text = "N"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(150, 100)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(20, 20)
        Me.Button24.TabIndex = 23
        Me.Button24.Text = "B"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(127, 100)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(20, 20)
        Me.Button23.TabIndex = 22
        Me.Button23.Text = "V"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(105, 100)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(20, 20)
        Me.Button22.TabIndex = 21
        Me.Button22.Text = "C"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(83, 100)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(20, 20)
        Me.Button21.TabIndex = 20
        Me.Button21.Text = "X"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(61, 100)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(20, 20)
        Me.Button20.TabIndex = 19
        Me.Button20.Text = "Z"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(227, 78)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(20, 20)
        Me.Button19.TabIndex = 18
        Me.Button19.Text = "L"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(205, 78)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(20, 20)
        Me.Button18.TabIndex = 17
        Me.Button18.Text = "K"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(182, 78)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(20, 20)
        Me.Button17.TabIndex = 16
        Me.Button17.Text = "J"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(160, 78)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(20, 20)
        Me.Button16.TabIndex = 15
        Me.Button16.Text = "H"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(138, 78)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(20, 20)
        Me.Button15.TabIndex = 14
        Me.Button15.Text = "G"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(116, 78)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(20, 20)
        Me.Button14.TabIndex = 13
        Me.Button14.Text = "F"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(94, 78)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(20, 20)
        Me.Button13.TabIndex = 12
        Me.Button13.Text = "D"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(72, 78)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(20, 20)
        Me.Button12.TabIndex = 11
        Me.Button12.Text = "S"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(50, 78)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(20, 20)
        Me.Button11.TabIndex = 10
        Me.Button11.Text = "A"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(238, 56)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(20, 20)
        Me.Button10.TabIndex = 9
        Me.Button10.Text = "P"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(216, 56)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(20, 20)
        Me.Button9.TabIndex = 8
        Me.Button9.Text = "O"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(194, 56)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(20, 20)
        Me.Button8.TabIndex = 7
        Me.Button8.Text = "I"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(172, 56)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(20, 20)
        Me.Button7.TabIndex = 6
        Me.Button7.Text = "U"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(150, 56)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(20, 20)
        Me.Button6.TabIndex = 5
        Me.Button6.Text = "Y"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(128, 56)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(20, 20)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "T"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(106, 56)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(20, 20)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "R"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(84, 56)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(20, 20)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "E"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(62, 56)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(20, 20)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "W"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(40, 56)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(20, 20)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Q"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'panLeftSpeaker
        '
        Me.panLeftSpeaker.BackColor = System.Drawing.Color.Black
        Me.panLeftSpeaker.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panLeftSpeaker.Location = New System.Drawing.Point(173, 195)
        Me.panLeftSpeaker.Name = "panLeftSpeaker"
        Me.panLeftSpeaker.Size = New System.Drawing.Size(96, 96)
        Me.panLeftSpeaker.TabIndex = 53
        '
        'panRightSpeaker
        '
        Me.panRightSpeaker.BackColor = System.Drawing.Color.Black
        Me.panRightSpeaker.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panRightSpeaker.Location = New System.Drawing.Point(715, 195)
        Me.panRightSpeaker.Name = "panRightSpeaker"
        Me.panRightSpeaker.Size = New System.Drawing.Size(96, 96)
        Me.panRightSpeaker.TabIndex = 54
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(5, 111)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(137, 205)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 55
        Me.PictureBox2.TabStop = False
        '
        'panKeyboardActivity
        '
        Me.panKeyboardActivity.BackColor = System.Drawing.Color.Black
        Me.panKeyboardActivity.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panKeyboardActivity.Location = New System.Drawing.Point(42, 402)
        Me.panKeyboardActivity.Name = "panKeyboardActivity"
        Me.panKeyboardActivity.Size = New System.Drawing.Size(96, 96)
        Me.panKeyboardActivity.TabIndex = 54
        '
        'panMouseActivity
        '
        Me.panMouseActivity.BackColor = System.Drawing.Color.Black
        Me.panMouseActivity.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panMouseActivity.Location = New System.Drawing.Point(846, 401)
        Me.panMouseActivity.Name = "panMouseActivity"
        Me.panMouseActivity.Size = New System.Drawing.Size(96, 96)
        Me.panMouseActivity.TabIndex = 55
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(19, 364)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 26)
        Me.Label1.TabIndex = 56
        Me.Label1.Text = "Keyboard" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "events"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(930, 364)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 26)
        Me.Label2.TabIndex = 57
        Me.Label2.Text = "Mouse" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "events"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblKeyboardCount
        '
        Me.lblKeyboardCount.BackColor = System.Drawing.Color.Transparent
        Me.lblKeyboardCount.ForeColor = System.Drawing.Color.White
        Me.lblKeyboardCount.Location = New System.Drawing.Point(68, 377)
        Me.lblKeyboardCount.Name = "lblKeyboardCount"
        Me.lblKeyboardCount.Size = New System.Drawing.Size(70, 13)
        Me.lblKeyboardCount.TabIndex = 58
        Me.lblKeyboardCount.Text = "0"
        Me.lblKeyboardCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMouseCount
        '
        Me.lblMouseCount.BackColor = System.Drawing.Color.Transparent
        Me.lblMouseCount.ForeColor = System.Drawing.Color.White
        Me.lblMouseCount.Location = New System.Drawing.Point(846, 377)
        Me.lblMouseCount.Name = "lblMouseCount"
        Me.lblMouseCount.Size = New System.Drawing.Size(78, 13)
        Me.lblMouseCount.TabIndex = 59
        Me.lblMouseCount.Text = "0"
        Me.lblMouseCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(715, 353)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(105, 97)
        Me.PictureBox5.TabIndex = 60
        Me.PictureBox5.TabStop = False
        '
        'picImage1
        '
        Me.picImage1.Image = CType(resources.GetObject("picImage1.Image"), System.Drawing.Image)
        Me.picImage1.Location = New System.Drawing.Point(1040, 69)
        Me.picImage1.Name = "picImage1"
        Me.picImage1.Size = New System.Drawing.Size(350, 216)
        Me.picImage1.TabIndex = 61
        Me.picImage1.TabStop = False
        '
        'picImage2
        '
        Me.picImage2.Image = CType(resources.GetObject("picImage2.Image"), System.Drawing.Image)
        Me.picImage2.Location = New System.Drawing.Point(1040, 291)
        Me.picImage2.Name = "picImage2"
        Me.picImage2.Size = New System.Drawing.Size(350, 216)
        Me.picImage2.TabIndex = 62
        Me.picImage2.TabStop = False
        '
        'picStimulus
        '
        Me.picStimulus.Location = New System.Drawing.Point(317, 43)
        Me.picStimulus.Name = "picStimulus"
        Me.picStimulus.Size = New System.Drawing.Size(350, 216)
        Me.picStimulus.TabIndex = 63
        Me.picStimulus.TabStop = False
        '
        'panOpto
        '
        Me.panOpto.BackColor = System.Drawing.Color.Black
        Me.panOpto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panOpto.Location = New System.Drawing.Point(444, 101)
        Me.panOpto.Name = "panOpto"
        Me.panOpto.Size = New System.Drawing.Size(96, 96)
        Me.panOpto.TabIndex = 54
        '
        'tmrOptoTest
        '
        '
        'tmrBitmapTest
        '
        '
        'tmrAudio
        '
        '
        'tmrAudioPingPong
        '
        '
        'tmrCrossModal
        '
        '
        'cmdFocus
        '
        Me.cmdFocus.Location = New System.Drawing.Point(1040, 27)
        Me.cmdFocus.Name = "cmdFocus"
        Me.cmdFocus.Size = New System.Drawing.Size(65, 24)
        Me.cmdFocus.TabIndex = 64
        Me.cmdFocus.Text = "Focus"
        Me.cmdFocus.UseVisualStyleBackColor = True
        '
        'frmSensorCheck
        '
        Me.AcceptButton = Me.cmdFocus
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(988, 532)
        Me.Controls.Add(Me.cmdFocus)
        Me.Controls.Add(Me.panOpto)
        Me.Controls.Add(Me.picStimulus)
        Me.Controls.Add(Me.picImage2)
        Me.Controls.Add(Me.picImage1)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.lblMouseCount)
        Me.Controls.Add(Me.lblKeyboardCount)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.panMouseActivity)
        Me.Controls.Add(Me.panKeyboardActivity)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.panRightSpeaker)
        Me.Controls.Add(Me.panLeftSpeaker)
        Me.Controls.Add(Me.grpKeyboard)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "frmSensorCheck"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sensor Check Utility (SCU)"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpKeyboard.ResumeLayout(False)
        Me.grpKeyboard.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picImage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picImage2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStimulus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VideoHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents IndexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tooStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents prgRunTime As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents grpKeyboard As System.Windows.Forms.GroupBox
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents lblKey As System.Windows.Forms.Label
    Friend WithEvents panLeftSpeaker As System.Windows.Forms.Panel
    Friend WithEvents panRightSpeaker As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents panKeyboardActivity As System.Windows.Forms.Panel
    Friend WithEvents panMouseActivity As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblKeyboardCount As System.Windows.Forms.Label
    Friend WithEvents lblMouseCount As System.Windows.Forms.Label
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents picImage1 As System.Windows.Forms.PictureBox
    Friend WithEvents picImage2 As System.Windows.Forms.PictureBox
    Friend WithEvents picStimulus As System.Windows.Forms.PictureBox
    Friend WithEvents panOpto As System.Windows.Forms.Panel
    Friend WithEvents OptodetectorTestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FlashingBlockTestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HideWhiteBlockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowWhiteBlockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSOnOffToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CustomTimingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrOptoTest As System.Windows.Forms.Timer
    Friend WithEvents MSOnOffToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSOnOffToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSOnOffToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSOnOffToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSOnOffToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSOnOffToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSOnOffToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BitmapTestToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MSOnOffToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
End Class
