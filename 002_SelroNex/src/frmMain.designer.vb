Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportAllRawDataToTXTFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportRawDataToTABFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportRawTTLeDataToTABFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportLineByLineAnalysisToTABFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportOscilloscopePlotToImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyRawDataToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyRawDataSpreadsheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyRawTTLeDataToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyRawTTLeSpreadsheetToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyCombinedRawDataToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyLineByLineAnalysisToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyOscilloscpePlotToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyNotesToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.LogicAnalyserLineWidthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlotWidth1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlotWidth2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlotWidth3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CursorThicknessToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CursorWidth1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CursorWidth2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CursorWidth3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogicAnalyserBackgroundToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlotBlackDefaultToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlotWhiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelfValidateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DigitalStimulusCaptureDSCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EventGenerationEGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DigitalStimulusCaptureAndResponseDSCARToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
        Me.EventGenerationPulseTrainEGPTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DigitalStimulusResponseEchoDSREToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.LabelBBTKInputOutputLinesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator()
        Me.BBTKEliteExtensionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DigitalStimulusCaptureDSCToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EliteEventGenerationEGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EliteDigitalStimulusCaptureAndResponseDSCARToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator()
        Me.EventGenerationPulseTrainEGPTToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DigitalStimulusResponseEchoDSREToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimestampToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MBBTKToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EventMarkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelfCertifyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SummaryReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelfCertifyWithTheProofRepositoryToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.InputLineCheckToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbbOutputLineCheck = New System.Windows.Forms.ToolStripMenuItem()
        Me.RoboticKeyActuatorCalibrationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.SensorCheckUtilityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SensorThresholdManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CRTTFTCorrectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlockOpto1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlockOpto2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlockOpto3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlockOpto4ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.RefreshesBlockedOnAllOptosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MicrophoneSmoothingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mic1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Mic2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.BothMicsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.FormatBBTKMemoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BBTKMemoryDiagnosticCheckToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlushUSBBufferToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetARMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CurrentOperatingModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BBTKV2EntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BBTKV2EntryProToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BBTKV2EliteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MBBTKToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
        Me.EliteExtensionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EliteInputLineCheckToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EliteOutputLineCheckToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.DEBUGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArrangeIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.DefaultPositonsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActiveModuleSeperator = New System.Windows.Forms.ToolStripSeparator()
        Me.ActiveModuleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KnowWhatICanUseValdeFenForToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowMeHowToUseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelfValidateMyExperimentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UseTheProofRepositoryToSelfCertifyMyStudyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.SetSensorThresholdsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckInputLinesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckOutputLinesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UseTheSensorCheckUtilityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetProgramOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.CaptureTimingDataWithDigitalStimulsCaptureDSCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenerateEventsWithEventGenerationEGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SimulateAHumanStimulusReponseWithMillisecondAccuracyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.GenerateAnUnlimitedNumberOfEventsWithEventGenerationPulseTrainEGPTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RespondToAnUnlimitedNumberOfEventsWithDigitalStimulusResponseEchoDSTREToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.GetSupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.PSRToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutHardwareToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatusBarText = New System.Windows.Forms.ToolStripStatusLabel()
        Me.prgProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.comPort = New System.IO.Ports.SerialPort(Me.components)
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveAsToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.OptionsToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.DSCToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EGToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.DSCARToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EGPTToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.DSREToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.TEMToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EMToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator()
        Me.SummaryReport = New System.Windows.Forms.ToolStripButton()
        Me.ProofToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.SCUToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.STMToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ResetToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.DebugToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.tmrSTM = New System.Windows.Forms.Timer(Me.components)
        Me.lblCursorA = New System.Windows.Forms.Label()
        Me.lblCursorB = New System.Windows.Forms.Label()
        Me.lblMeasure = New System.Windows.Forms.Label()
        Me.rtbReceived = New System.Windows.Forms.RichTextBox()
        Me.tmrRAMCheck = New System.Windows.Forms.Timer(Me.components)
        Me.tmrFormatCheck = New System.Windows.Forms.Timer(Me.components)
        Me.wwwUpdateCheck = New System.Windows.Forms.WebBrowser()
        Me.tmrUpdateCheck = New System.Windows.Forms.Timer(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtARMVer = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPCVer = New System.Windows.Forms.TextBox()
        Me.tmrStartup = New System.Windows.Forms.Timer(Me.components)
        Me.txtSourceRawData = New System.Windows.Forms.TextBox()
        Me.cmdDebug = New System.Windows.Forms.Button()
        Me.lblKey = New System.Windows.Forms.Label()
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.EditMenu, Me.ViewMenu, Me.SelfValidateToolStripMenuItem, Me.TimestampToolStripMenuItem, Me.SelfCertifyToolStripMenuItem, Me.ToolsMenu, Me.WindowsMenu, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1371, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.ToolStripSeparator3, Me.CloseToolStripMenuItem, Me.ToolStripSeparator17, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator4, Me.ExportAllRawDataToTXTFileToolStripMenuItem, Me.ExportRawDataToTABFileToolStripMenuItem, Me.ExportRawTTLeDataToTABFileToolStripMenuItem, Me.ExportLineByLineAnalysisToTABFileToolStripMenuItem, Me.ExportOscilloscopePlotToImageToolStripMenuItem, Me.ToolStripSeparator6, Me.PrintToolStripMenuItem, Me.ToolStripSeparator5, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(37, 20)
        Me.FileMenu.Text = "&File"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Image = CType(resources.GetObject("NewToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NewToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(304, 38)
        Me.NewToolStripMenuItem.Text = "&New"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Image = CType(resources.GetObject("OpenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OpenToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(304, 38)
        Me.OpenToolStripMenuItem.Text = "&Open"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(301, 6)
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Image = CType(resources.GetObject("CloseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CloseToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CloseToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(304, 38)
        Me.CloseToolStripMenuItem.Text = "Close"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(301, 6)
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Image = CType(resources.GetObject("SaveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SaveToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveToolStripMenuItem.Size = New System.Drawing.Size(304, 38)
        Me.SaveToolStripMenuItem.Text = "&Save"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Image = CType(resources.GetObject("SaveAsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveAsToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SaveAsToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        Me.SaveAsToolStripMenuItem.Size = New System.Drawing.Size(304, 38)
        Me.SaveAsToolStripMenuItem.Text = "Save &As..."
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(301, 6)
        '
        'ExportAllRawDataToTXTFileToolStripMenuItem
        '
        Me.ExportAllRawDataToTXTFileToolStripMenuItem.Image = CType(resources.GetObject("ExportAllRawDataToTXTFileToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExportAllRawDataToTXTFileToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExportAllRawDataToTXTFileToolStripMenuItem.Name = "ExportAllRawDataToTXTFileToolStripMenuItem"
        Me.ExportAllRawDataToTXTFileToolStripMenuItem.Size = New System.Drawing.Size(304, 38)
        Me.ExportAllRawDataToTXTFileToolStripMenuItem.Text = "Export All Raw Data to TXT File"
        '
        'ExportRawDataToTABFileToolStripMenuItem
        '
        Me.ExportRawDataToTABFileToolStripMenuItem.Image = CType(resources.GetObject("ExportRawDataToTABFileToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExportRawDataToTABFileToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExportRawDataToTABFileToolStripMenuItem.Name = "ExportRawDataToTABFileToolStripMenuItem"
        Me.ExportRawDataToTABFileToolStripMenuItem.Size = New System.Drawing.Size(304, 38)
        Me.ExportRawDataToTABFileToolStripMenuItem.Text = "Export Raw Data Spreadsheet to TAB File"
        '
        'ExportRawTTLeDataToTABFileToolStripMenuItem
        '
        Me.ExportRawTTLeDataToTABFileToolStripMenuItem.Enabled = False
        Me.ExportRawTTLeDataToTABFileToolStripMenuItem.Image = CType(resources.GetObject("ExportRawTTLeDataToTABFileToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExportRawTTLeDataToTABFileToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExportRawTTLeDataToTABFileToolStripMenuItem.Name = "ExportRawTTLeDataToTABFileToolStripMenuItem"
        Me.ExportRawTTLeDataToTABFileToolStripMenuItem.Size = New System.Drawing.Size(304, 38)
        Me.ExportRawTTLeDataToTABFileToolStripMenuItem.Text = "Export Raw TTLe Spreadsheet to TAB File"
        '
        'ExportLineByLineAnalysisToTABFileToolStripMenuItem
        '
        Me.ExportLineByLineAnalysisToTABFileToolStripMenuItem.Image = CType(resources.GetObject("ExportLineByLineAnalysisToTABFileToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExportLineByLineAnalysisToTABFileToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExportLineByLineAnalysisToTABFileToolStripMenuItem.Name = "ExportLineByLineAnalysisToTABFileToolStripMenuItem"
        Me.ExportLineByLineAnalysisToTABFileToolStripMenuItem.Size = New System.Drawing.Size(304, 38)
        Me.ExportLineByLineAnalysisToTABFileToolStripMenuItem.Text = "Export Line by Line Analysis to TAB File"
        '
        'ExportOscilloscopePlotToImageToolStripMenuItem
        '
        Me.ExportOscilloscopePlotToImageToolStripMenuItem.Image = CType(resources.GetObject("ExportOscilloscopePlotToImageToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExportOscilloscopePlotToImageToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExportOscilloscopePlotToImageToolStripMenuItem.Name = "ExportOscilloscopePlotToImageToolStripMenuItem"
        Me.ExportOscilloscopePlotToImageToolStripMenuItem.Size = New System.Drawing.Size(304, 38)
        Me.ExportOscilloscopePlotToImageToolStripMenuItem.Text = "Export Logic Analyser Plot to PNG File"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(301, 6)
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Image = CType(resources.GetObject("PrintToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PrintToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(304, 38)
        Me.PrintToolStripMenuItem.Text = "&Print"
        Me.PrintToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(301, 6)
        Me.ToolStripSeparator5.Visible = False
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = CType(resources.GetObject("ExitToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExitToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(304, 38)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'EditMenu
        '
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyRawDataToClipboardToolStripMenuItem, Me.CopyRawDataSpreadsheetToolStripMenuItem, Me.CopyRawTTLeDataToClipboardToolStripMenuItem, Me.CopyRawTTLeSpreadsheetToClipboardToolStripMenuItem, Me.ToolStripSeparator15, Me.CopyCombinedRawDataToClipboardToolStripMenuItem, Me.ToolStripSeparator35, Me.CopyLineByLineAnalysisToClipboardToolStripMenuItem, Me.ToolStripSeparator18, Me.CopyOscilloscpePlotToClipboardToolStripMenuItem, Me.ToolStripSeparator19, Me.CopyNotesToClipboardToolStripMenuItem})
        Me.EditMenu.Name = "EditMenu"
        Me.EditMenu.Size = New System.Drawing.Size(39, 20)
        Me.EditMenu.Text = "&Edit"
        '
        'CopyRawDataToClipboardToolStripMenuItem
        '
        Me.CopyRawDataToClipboardToolStripMenuItem.Image = CType(resources.GetObject("CopyRawDataToClipboardToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyRawDataToClipboardToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CopyRawDataToClipboardToolStripMenuItem.Name = "CopyRawDataToClipboardToolStripMenuItem"
        Me.CopyRawDataToClipboardToolStripMenuItem.Size = New System.Drawing.Size(308, 38)
        Me.CopyRawDataToClipboardToolStripMenuItem.Text = "Copy Raw Data to Clipboard"
        Me.CopyRawDataToClipboardToolStripMenuItem.Visible = False
        '
        'CopyRawDataSpreadsheetToolStripMenuItem
        '
        Me.CopyRawDataSpreadsheetToolStripMenuItem.Image = CType(resources.GetObject("CopyRawDataSpreadsheetToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyRawDataSpreadsheetToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CopyRawDataSpreadsheetToolStripMenuItem.Name = "CopyRawDataSpreadsheetToolStripMenuItem"
        Me.CopyRawDataSpreadsheetToolStripMenuItem.Size = New System.Drawing.Size(308, 38)
        Me.CopyRawDataSpreadsheetToolStripMenuItem.Text = "Copy Raw Data Spreadsheet to Clipboard"
        '
        'CopyRawTTLeDataToClipboardToolStripMenuItem
        '
        Me.CopyRawTTLeDataToClipboardToolStripMenuItem.Image = CType(resources.GetObject("CopyRawTTLeDataToClipboardToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyRawTTLeDataToClipboardToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CopyRawTTLeDataToClipboardToolStripMenuItem.Name = "CopyRawTTLeDataToClipboardToolStripMenuItem"
        Me.CopyRawTTLeDataToClipboardToolStripMenuItem.Size = New System.Drawing.Size(308, 38)
        Me.CopyRawTTLeDataToClipboardToolStripMenuItem.Text = "Copy Raw TTLe Data to Clipboard"
        Me.CopyRawTTLeDataToClipboardToolStripMenuItem.Visible = False
        '
        'CopyRawTTLeSpreadsheetToClipboardToolStripMenuItem
        '
        Me.CopyRawTTLeSpreadsheetToClipboardToolStripMenuItem.Enabled = False
        Me.CopyRawTTLeSpreadsheetToClipboardToolStripMenuItem.Image = CType(resources.GetObject("CopyRawTTLeSpreadsheetToClipboardToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyRawTTLeSpreadsheetToClipboardToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CopyRawTTLeSpreadsheetToClipboardToolStripMenuItem.Name = "CopyRawTTLeSpreadsheetToClipboardToolStripMenuItem"
        Me.CopyRawTTLeSpreadsheetToClipboardToolStripMenuItem.Size = New System.Drawing.Size(308, 38)
        Me.CopyRawTTLeSpreadsheetToClipboardToolStripMenuItem.Text = "Copy Raw TTLe Spreadsheet to Clipboard"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(305, 6)
        Me.ToolStripSeparator15.Visible = False
        '
        'CopyCombinedRawDataToClipboardToolStripMenuItem
        '
        Me.CopyCombinedRawDataToClipboardToolStripMenuItem.Image = CType(resources.GetObject("CopyCombinedRawDataToClipboardToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyCombinedRawDataToClipboardToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CopyCombinedRawDataToClipboardToolStripMenuItem.Name = "CopyCombinedRawDataToClipboardToolStripMenuItem"
        Me.CopyCombinedRawDataToClipboardToolStripMenuItem.Size = New System.Drawing.Size(308, 38)
        Me.CopyCombinedRawDataToClipboardToolStripMenuItem.Text = "Copy All Source Raw Data to Clipboard"
        Me.CopyCombinedRawDataToClipboardToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(305, 6)
        '
        'CopyLineByLineAnalysisToClipboardToolStripMenuItem
        '
        Me.CopyLineByLineAnalysisToClipboardToolStripMenuItem.Image = CType(resources.GetObject("CopyLineByLineAnalysisToClipboardToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyLineByLineAnalysisToClipboardToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CopyLineByLineAnalysisToClipboardToolStripMenuItem.Name = "CopyLineByLineAnalysisToClipboardToolStripMenuItem"
        Me.CopyLineByLineAnalysisToClipboardToolStripMenuItem.Size = New System.Drawing.Size(308, 38)
        Me.CopyLineByLineAnalysisToClipboardToolStripMenuItem.Text = "Copy Line by Line Analysis to Clipboard"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(305, 6)
        '
        'CopyOscilloscpePlotToClipboardToolStripMenuItem
        '
        Me.CopyOscilloscpePlotToClipboardToolStripMenuItem.Image = CType(resources.GetObject("CopyOscilloscpePlotToClipboardToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyOscilloscpePlotToClipboardToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CopyOscilloscpePlotToClipboardToolStripMenuItem.Name = "CopyOscilloscpePlotToClipboardToolStripMenuItem"
        Me.CopyOscilloscpePlotToClipboardToolStripMenuItem.Size = New System.Drawing.Size(308, 38)
        Me.CopyOscilloscpePlotToClipboardToolStripMenuItem.Text = "Copy Logic Analyser Plot to Clipboard"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(305, 6)
        '
        'CopyNotesToClipboardToolStripMenuItem
        '
        Me.CopyNotesToClipboardToolStripMenuItem.Image = CType(resources.GetObject("CopyNotesToClipboardToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyNotesToClipboardToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CopyNotesToClipboardToolStripMenuItem.Name = "CopyNotesToClipboardToolStripMenuItem"
        Me.CopyNotesToClipboardToolStripMenuItem.Size = New System.Drawing.Size(308, 38)
        Me.CopyNotesToClipboardToolStripMenuItem.Text = "Copy Notes to Clipboard"
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolBarToolStripMenuItem, Me.StatusBarToolStripMenuItem, Me.ToolStripSeparator30, Me.LogicAnalyserLineWidthToolStripMenuItem, Me.CursorThicknessToolStripMenuItem, Me.LogicAnalyserBackgroundToolStripMenuItem})
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(44, 20)
        Me.ViewMenu.Text = "&View"
        '
        'ToolBarToolStripMenuItem
        '
        Me.ToolBarToolStripMenuItem.Checked = True
        Me.ToolBarToolStripMenuItem.CheckOnClick = True
        Me.ToolBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolBarToolStripMenuItem.Name = "ToolBarToolStripMenuItem"
        Me.ToolBarToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.ToolBarToolStripMenuItem.Text = "&Toolbar"
        '
        'StatusBarToolStripMenuItem
        '
        Me.StatusBarToolStripMenuItem.Checked = True
        Me.StatusBarToolStripMenuItem.CheckOnClick = True
        Me.StatusBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusBarToolStripMenuItem.Name = "StatusBarToolStripMenuItem"
        Me.StatusBarToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.StatusBarToolStripMenuItem.Text = "&Status Bar"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(241, 6)
        '
        'LogicAnalyserLineWidthToolStripMenuItem
        '
        Me.LogicAnalyserLineWidthToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlotWidth1ToolStripMenuItem, Me.PlotWidth2ToolStripMenuItem, Me.PlotWidth3ToolStripMenuItem})
        Me.LogicAnalyserLineWidthToolStripMenuItem.Name = "LogicAnalyserLineWidthToolStripMenuItem"
        Me.LogicAnalyserLineWidthToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.LogicAnalyserLineWidthToolStripMenuItem.Text = "Logic Analyser Line Width"
        '
        'PlotWidth1ToolStripMenuItem
        '
        Me.PlotWidth1ToolStripMenuItem.Checked = True
        Me.PlotWidth1ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PlotWidth1ToolStripMenuItem.Name = "PlotWidth1ToolStripMenuItem"
        Me.PlotWidth1ToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.PlotWidth1ToolStripMenuItem.Text = "1 (Default)"
        '
        'PlotWidth2ToolStripMenuItem
        '
        Me.PlotWidth2ToolStripMenuItem.Name = "PlotWidth2ToolStripMenuItem"
        Me.PlotWidth2ToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.PlotWidth2ToolStripMenuItem.Text = "2"
        '
        'PlotWidth3ToolStripMenuItem
        '
        Me.PlotWidth3ToolStripMenuItem.Name = "PlotWidth3ToolStripMenuItem"
        Me.PlotWidth3ToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.PlotWidth3ToolStripMenuItem.Text = "3"
        '
        'CursorThicknessToolStripMenuItem
        '
        Me.CursorThicknessToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CursorWidth1ToolStripMenuItem, Me.CursorWidth2ToolStripMenuItem, Me.CursorWidth3ToolStripMenuItem})
        Me.CursorThicknessToolStripMenuItem.Name = "CursorThicknessToolStripMenuItem"
        Me.CursorThicknessToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.CursorThicknessToolStripMenuItem.Text = "Logic Analyser Cursor Thickness"
        '
        'CursorWidth1ToolStripMenuItem
        '
        Me.CursorWidth1ToolStripMenuItem.Checked = True
        Me.CursorWidth1ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CursorWidth1ToolStripMenuItem.Name = "CursorWidth1ToolStripMenuItem"
        Me.CursorWidth1ToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.CursorWidth1ToolStripMenuItem.Text = "1 (Default)"
        '
        'CursorWidth2ToolStripMenuItem
        '
        Me.CursorWidth2ToolStripMenuItem.Name = "CursorWidth2ToolStripMenuItem"
        Me.CursorWidth2ToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.CursorWidth2ToolStripMenuItem.Text = "2"
        '
        'CursorWidth3ToolStripMenuItem
        '
        Me.CursorWidth3ToolStripMenuItem.Name = "CursorWidth3ToolStripMenuItem"
        Me.CursorWidth3ToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.CursorWidth3ToolStripMenuItem.Text = "3"
        '
        'LogicAnalyserBackgroundToolStripMenuItem
        '
        Me.LogicAnalyserBackgroundToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlotBlackDefaultToolStripMenuItem, Me.PlotWhiteToolStripMenuItem})
        Me.LogicAnalyserBackgroundToolStripMenuItem.Name = "LogicAnalyserBackgroundToolStripMenuItem"
        Me.LogicAnalyserBackgroundToolStripMenuItem.Size = New System.Drawing.Size(244, 22)
        Me.LogicAnalyserBackgroundToolStripMenuItem.Text = "Logic Analyser Background"
        '
        'PlotBlackDefaultToolStripMenuItem
        '
        Me.PlotBlackDefaultToolStripMenuItem.Checked = True
        Me.PlotBlackDefaultToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PlotBlackDefaultToolStripMenuItem.Name = "PlotBlackDefaultToolStripMenuItem"
        Me.PlotBlackDefaultToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.PlotBlackDefaultToolStripMenuItem.Text = "Black (Default)"
        '
        'PlotWhiteToolStripMenuItem
        '
        Me.PlotWhiteToolStripMenuItem.Name = "PlotWhiteToolStripMenuItem"
        Me.PlotWhiteToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.PlotWhiteToolStripMenuItem.Text = "White"
        '
        'SelfValidateToolStripMenuItem
        '
        Me.SelfValidateToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DigitalStimulusCaptureDSCToolStripMenuItem, Me.EventGenerationEGToolStripMenuItem, Me.DigitalStimulusCaptureAndResponseDSCARToolStripMenuItem, Me.ToolStripSeparator32, Me.EventGenerationPulseTrainEGPTToolStripMenuItem, Me.DigitalStimulusResponseEchoDSREToolStripMenuItem, Me.ToolStripSeparator11, Me.LabelBBTKInputOutputLinesToolStripMenuItem, Me.ToolStripSeparator34, Me.BBTKEliteExtensionsToolStripMenuItem})
        Me.SelfValidateToolStripMenuItem.Name = "SelfValidateToolStripMenuItem"
        Me.SelfValidateToolStripMenuItem.Size = New System.Drawing.Size(85, 20)
        Me.SelfValidateToolStripMenuItem.Text = "Self-Validate"
        '
        'DigitalStimulusCaptureDSCToolStripMenuItem
        '
        Me.DigitalStimulusCaptureDSCToolStripMenuItem.Image = CType(resources.GetObject("DigitalStimulusCaptureDSCToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DigitalStimulusCaptureDSCToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DigitalStimulusCaptureDSCToolStripMenuItem.Name = "DigitalStimulusCaptureDSCToolStripMenuItem"
        Me.DigitalStimulusCaptureDSCToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.DigitalStimulusCaptureDSCToolStripMenuItem.Size = New System.Drawing.Size(363, 38)
        Me.DigitalStimulusCaptureDSCToolStripMenuItem.Text = "Digital Stimulus Capture (DSC)"
        '
        'EventGenerationEGToolStripMenuItem
        '
        Me.EventGenerationEGToolStripMenuItem.Image = CType(resources.GetObject("EventGenerationEGToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EventGenerationEGToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EventGenerationEGToolStripMenuItem.Name = "EventGenerationEGToolStripMenuItem"
        Me.EventGenerationEGToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.EventGenerationEGToolStripMenuItem.Size = New System.Drawing.Size(363, 38)
        Me.EventGenerationEGToolStripMenuItem.Text = "Event Generation (EG)"
        '
        'DigitalStimulusCaptureAndResponseDSCARToolStripMenuItem
        '
        Me.DigitalStimulusCaptureAndResponseDSCARToolStripMenuItem.Image = CType(resources.GetObject("DigitalStimulusCaptureAndResponseDSCARToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DigitalStimulusCaptureAndResponseDSCARToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DigitalStimulusCaptureAndResponseDSCARToolStripMenuItem.Name = "DigitalStimulusCaptureAndResponseDSCARToolStripMenuItem"
        Me.DigitalStimulusCaptureAndResponseDSCARToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.DigitalStimulusCaptureAndResponseDSCARToolStripMenuItem.Size = New System.Drawing.Size(363, 38)
        Me.DigitalStimulusCaptureAndResponseDSCARToolStripMenuItem.Text = "Digital Stimulus Capture And Response (DSCAR)"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(360, 6)
        '
        'EventGenerationPulseTrainEGPTToolStripMenuItem
        '
        Me.EventGenerationPulseTrainEGPTToolStripMenuItem.Image = CType(resources.GetObject("EventGenerationPulseTrainEGPTToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EventGenerationPulseTrainEGPTToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EventGenerationPulseTrainEGPTToolStripMenuItem.Name = "EventGenerationPulseTrainEGPTToolStripMenuItem"
        Me.EventGenerationPulseTrainEGPTToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.EventGenerationPulseTrainEGPTToolStripMenuItem.Size = New System.Drawing.Size(363, 38)
        Me.EventGenerationPulseTrainEGPTToolStripMenuItem.Text = "Event Generation Pulse Train (EGPT)"
        '
        'DigitalStimulusResponseEchoDSREToolStripMenuItem
        '
        Me.DigitalStimulusResponseEchoDSREToolStripMenuItem.Image = CType(resources.GetObject("DigitalStimulusResponseEchoDSREToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DigitalStimulusResponseEchoDSREToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DigitalStimulusResponseEchoDSREToolStripMenuItem.Name = "DigitalStimulusResponseEchoDSREToolStripMenuItem"
        Me.DigitalStimulusResponseEchoDSREToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.DigitalStimulusResponseEchoDSREToolStripMenuItem.Size = New System.Drawing.Size(363, 38)
        Me.DigitalStimulusResponseEchoDSREToolStripMenuItem.Text = "Digital Stimulus Response Echo (DSRE)"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(360, 6)
        '
        'LabelBBTKInputOutputLinesToolStripMenuItem
        '
        Me.LabelBBTKInputOutputLinesToolStripMenuItem.Image = CType(resources.GetObject("LabelBBTKInputOutputLinesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LabelBBTKInputOutputLinesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.LabelBBTKInputOutputLinesToolStripMenuItem.Name = "LabelBBTKInputOutputLinesToolStripMenuItem"
        Me.LabelBBTKInputOutputLinesToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.LabelBBTKInputOutputLinesToolStripMenuItem.Size = New System.Drawing.Size(363, 38)
        Me.LabelBBTKInputOutputLinesToolStripMenuItem.Text = "Label BBTK Input/Output Lines"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(360, 6)
        '
        'BBTKEliteExtensionsToolStripMenuItem
        '
        Me.BBTKEliteExtensionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DigitalStimulusCaptureDSCToolStripMenuItem1, Me.EliteEventGenerationEGToolStripMenuItem, Me.EliteDigitalStimulusCaptureAndResponseDSCARToolStripMenuItem, Me.ToolStripSeparator36, Me.EventGenerationPulseTrainEGPTToolStripMenuItem1, Me.DigitalStimulusResponseEchoDSREToolStripMenuItem1})
        Me.BBTKEliteExtensionsToolStripMenuItem.Image = CType(resources.GetObject("BBTKEliteExtensionsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BBTKEliteExtensionsToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BBTKEliteExtensionsToolStripMenuItem.Name = "BBTKEliteExtensionsToolStripMenuItem"
        Me.BBTKEliteExtensionsToolStripMenuItem.Size = New System.Drawing.Size(363, 38)
        Me.BBTKEliteExtensionsToolStripMenuItem.Text = "Elite Extensions"
        '
        'DigitalStimulusCaptureDSCToolStripMenuItem1
        '
        Me.DigitalStimulusCaptureDSCToolStripMenuItem1.Enabled = False
        Me.DigitalStimulusCaptureDSCToolStripMenuItem1.Image = CType(resources.GetObject("DigitalStimulusCaptureDSCToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.DigitalStimulusCaptureDSCToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DigitalStimulusCaptureDSCToolStripMenuItem1.Name = "DigitalStimulusCaptureDSCToolStripMenuItem1"
        Me.DigitalStimulusCaptureDSCToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.DigitalStimulusCaptureDSCToolStripMenuItem1.Size = New System.Drawing.Size(415, 38)
        Me.DigitalStimulusCaptureDSCToolStripMenuItem1.Text = "Elite Digital Stimulus Capture (DSC)"
        '
        'EliteEventGenerationEGToolStripMenuItem
        '
        Me.EliteEventGenerationEGToolStripMenuItem.Enabled = False
        Me.EliteEventGenerationEGToolStripMenuItem.Image = CType(resources.GetObject("EliteEventGenerationEGToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EliteEventGenerationEGToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EliteEventGenerationEGToolStripMenuItem.Name = "EliteEventGenerationEGToolStripMenuItem"
        Me.EliteEventGenerationEGToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.EliteEventGenerationEGToolStripMenuItem.Size = New System.Drawing.Size(415, 38)
        Me.EliteEventGenerationEGToolStripMenuItem.Text = "Elite Event Generation (EG)"
        '
        'EliteDigitalStimulusCaptureAndResponseDSCARToolStripMenuItem
        '
        Me.EliteDigitalStimulusCaptureAndResponseDSCARToolStripMenuItem.Enabled = False
        Me.EliteDigitalStimulusCaptureAndResponseDSCARToolStripMenuItem.Image = CType(resources.GetObject("EliteDigitalStimulusCaptureAndResponseDSCARToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EliteDigitalStimulusCaptureAndResponseDSCARToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EliteDigitalStimulusCaptureAndResponseDSCARToolStripMenuItem.Name = "EliteDigitalStimulusCaptureAndResponseDSCARToolStripMenuItem"
        Me.EliteDigitalStimulusCaptureAndResponseDSCARToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.EliteDigitalStimulusCaptureAndResponseDSCARToolStripMenuItem.Size = New System.Drawing.Size(415, 38)
        Me.EliteDigitalStimulusCaptureAndResponseDSCARToolStripMenuItem.Text = "Elite Digital Stimulus Capture And Response (DSCAR)"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(412, 6)
        '
        'EventGenerationPulseTrainEGPTToolStripMenuItem1
        '
        Me.EventGenerationPulseTrainEGPTToolStripMenuItem1.Enabled = False
        Me.EventGenerationPulseTrainEGPTToolStripMenuItem1.Image = CType(resources.GetObject("EventGenerationPulseTrainEGPTToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.EventGenerationPulseTrainEGPTToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EventGenerationPulseTrainEGPTToolStripMenuItem1.Name = "EventGenerationPulseTrainEGPTToolStripMenuItem1"
        Me.EventGenerationPulseTrainEGPTToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F7), System.Windows.Forms.Keys)
        Me.EventGenerationPulseTrainEGPTToolStripMenuItem1.Size = New System.Drawing.Size(415, 38)
        Me.EventGenerationPulseTrainEGPTToolStripMenuItem1.Text = "Elite Event Generation Pulse Train (EGPT)"
        '
        'DigitalStimulusResponseEchoDSREToolStripMenuItem1
        '
        Me.DigitalStimulusResponseEchoDSREToolStripMenuItem1.Enabled = False
        Me.DigitalStimulusResponseEchoDSREToolStripMenuItem1.Image = CType(resources.GetObject("DigitalStimulusResponseEchoDSREToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.DigitalStimulusResponseEchoDSREToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DigitalStimulusResponseEchoDSREToolStripMenuItem1.Name = "DigitalStimulusResponseEchoDSREToolStripMenuItem1"
        Me.DigitalStimulusResponseEchoDSREToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F8), System.Windows.Forms.Keys)
        Me.DigitalStimulusResponseEchoDSREToolStripMenuItem1.Size = New System.Drawing.Size(415, 38)
        Me.DigitalStimulusResponseEchoDSREToolStripMenuItem1.Text = "Elite Digital Stimulus Response Echo (DSRE)"
        '
        'TimestampToolStripMenuItem
        '
        Me.TimestampToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MBBTKToolStripMenuItem1, Me.EventMarkToolStripMenuItem})
        Me.TimestampToolStripMenuItem.Name = "TimestampToolStripMenuItem"
        Me.TimestampToolStripMenuItem.Size = New System.Drawing.Size(79, 20)
        Me.TimestampToolStripMenuItem.Text = "Timestamp"
        '
        'MBBTKToolStripMenuItem1
        '
        Me.MBBTKToolStripMenuItem1.Image = CType(resources.GetObject("MBBTKToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.MBBTKToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MBBTKToolStripMenuItem1.Name = "MBBTKToolStripMenuItem1"
        Me.MBBTKToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F12), System.Windows.Forms.Keys)
        Me.MBBTKToolStripMenuItem1.Size = New System.Drawing.Size(277, 38)
        Me.MBBTKToolStripMenuItem1.Text = "Timestamp && Event Mark"
        Me.MBBTKToolStripMenuItem1.Visible = False
        '
        'EventMarkToolStripMenuItem
        '
        Me.EventMarkToolStripMenuItem.Image = CType(resources.GetObject("EventMarkToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EventMarkToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EventMarkToolStripMenuItem.Name = "EventMarkToolStripMenuItem"
        Me.EventMarkToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.EventMarkToolStripMenuItem.Size = New System.Drawing.Size(277, 38)
        Me.EventMarkToolStripMenuItem.Text = "Event Mark"
        '
        'SelfCertifyToolStripMenuItem
        '
        Me.SelfCertifyToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SummaryReportToolStripMenuItem, Me.SelfCertifyWithTheProofRepositoryToolStripMenuItem1})
        Me.SelfCertifyToolStripMenuItem.Name = "SelfCertifyToolStripMenuItem"
        Me.SelfCertifyToolStripMenuItem.Size = New System.Drawing.Size(78, 20)
        Me.SelfCertifyToolStripMenuItem.Text = "Self-Certify"
        '
        'SummaryReportToolStripMenuItem
        '
        Me.SummaryReportToolStripMenuItem.Image = CType(resources.GetObject("SummaryReportToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SummaryReportToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SummaryReportToolStripMenuItem.Name = "SummaryReportToolStripMenuItem"
        Me.SummaryReportToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.SummaryReportToolStripMenuItem.Size = New System.Drawing.Size(291, 38)
        Me.SummaryReportToolStripMenuItem.Text = "Summary Report"
        '
        'SelfCertifyWithTheProofRepositoryToolStripMenuItem1
        '
        Me.SelfCertifyWithTheProofRepositoryToolStripMenuItem1.Image = CType(resources.GetObject("SelfCertifyWithTheProofRepositoryToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.SelfCertifyWithTheProofRepositoryToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SelfCertifyWithTheProofRepositoryToolStripMenuItem1.Name = "SelfCertifyWithTheProofRepositoryToolStripMenuItem1"
        Me.SelfCertifyWithTheProofRepositoryToolStripMenuItem1.Size = New System.Drawing.Size(291, 38)
        Me.SelfCertifyWithTheProofRepositoryToolStripMenuItem1.Text = "Self-Certify With The Proof Repository"
        Me.SelfCertifyWithTheProofRepositoryToolStripMenuItem1.Visible = False
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InputLineCheckToolStripMenuItem, Me.tbbOutputLineCheck, Me.RoboticKeyActuatorCalibrationToolStripMenuItem, Me.ToolStripSeparator20, Me.SensorCheckUtilityToolStripMenuItem, Me.SensorThresholdManagerToolStripMenuItem, Me.CRTTFTCorrectionToolStripMenuItem, Me.MicrophoneSmoothingToolStripMenuItem, Me.ToolStripSeparator21, Me.FormatBBTKMemoryToolStripMenuItem, Me.BBTKMemoryDiagnosticCheckToolStripMenuItem, Me.FlushUSBBufferToolStripMenuItem1, Me.ResetARMToolStripMenuItem, Me.ToolStripSeparator31, Me.OptionsToolStripMenuItem, Me.CurrentOperatingModeToolStripMenuItem, Me.ToolStripSeparator37, Me.EliteExtensionsToolStripMenuItem, Me.ToolStripSeparator23, Me.DEBUGToolStripMenuItem})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(48, 20)
        Me.ToolsMenu.Text = "&Tools"
        '
        'InputLineCheckToolStripMenuItem
        '
        Me.InputLineCheckToolStripMenuItem.Image = CType(resources.GetObject("InputLineCheckToolStripMenuItem.Image"), System.Drawing.Image)
        Me.InputLineCheckToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.InputLineCheckToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.InputLineCheckToolStripMenuItem.Name = "InputLineCheckToolStripMenuItem"
        Me.InputLineCheckToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.InputLineCheckToolStripMenuItem.Size = New System.Drawing.Size(294, 38)
        Me.InputLineCheckToolStripMenuItem.Text = "Input Line Check"
        '
        'tbbOutputLineCheck
        '
        Me.tbbOutputLineCheck.Image = CType(resources.GetObject("tbbOutputLineCheck.Image"), System.Drawing.Image)
        Me.tbbOutputLineCheck.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tbbOutputLineCheck.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbbOutputLineCheck.Name = "tbbOutputLineCheck"
        Me.tbbOutputLineCheck.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.tbbOutputLineCheck.Size = New System.Drawing.Size(294, 38)
        Me.tbbOutputLineCheck.Text = "Output Line Check"
        '
        'RoboticKeyActuatorCalibrationToolStripMenuItem
        '
        Me.RoboticKeyActuatorCalibrationToolStripMenuItem.Image = CType(resources.GetObject("RoboticKeyActuatorCalibrationToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RoboticKeyActuatorCalibrationToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.RoboticKeyActuatorCalibrationToolStripMenuItem.Name = "RoboticKeyActuatorCalibrationToolStripMenuItem"
        Me.RoboticKeyActuatorCalibrationToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.RoboticKeyActuatorCalibrationToolStripMenuItem.Size = New System.Drawing.Size(294, 38)
        Me.RoboticKeyActuatorCalibrationToolStripMenuItem.Text = "Robotic Key Actuator Calibration"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(291, 6)
        '
        'SensorCheckUtilityToolStripMenuItem
        '
        Me.SensorCheckUtilityToolStripMenuItem.Image = CType(resources.GetObject("SensorCheckUtilityToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SensorCheckUtilityToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SensorCheckUtilityToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.SensorCheckUtilityToolStripMenuItem.Name = "SensorCheckUtilityToolStripMenuItem"
        Me.SensorCheckUtilityToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.SensorCheckUtilityToolStripMenuItem.Size = New System.Drawing.Size(294, 38)
        Me.SensorCheckUtilityToolStripMenuItem.Text = "Sensor Check Utility"
        '
        'SensorThresholdManagerToolStripMenuItem
        '
        Me.SensorThresholdManagerToolStripMenuItem.Image = CType(resources.GetObject("SensorThresholdManagerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SensorThresholdManagerToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SensorThresholdManagerToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.SensorThresholdManagerToolStripMenuItem.Name = "SensorThresholdManagerToolStripMenuItem"
        Me.SensorThresholdManagerToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F10
        Me.SensorThresholdManagerToolStripMenuItem.Size = New System.Drawing.Size(294, 38)
        Me.SensorThresholdManagerToolStripMenuItem.Text = "Sensor Threshold Manager (STM)"
        '
        'CRTTFTCorrectionToolStripMenuItem
        '
        Me.CRTTFTCorrectionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BlockOpto1ToolStripMenuItem, Me.BlockOpto2ToolStripMenuItem, Me.BlockOpto3ToolStripMenuItem, Me.BlockOpto4ToolStripMenuItem, Me.ToolStripSeparator16, Me.RefreshesBlockedOnAllOptosToolStripMenuItem})
        Me.CRTTFTCorrectionToolStripMenuItem.Image = CType(resources.GetObject("CRTTFTCorrectionToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CRTTFTCorrectionToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CRTTFTCorrectionToolStripMenuItem.Name = "CRTTFTCorrectionToolStripMenuItem"
        Me.CRTTFTCorrectionToolStripMenuItem.Size = New System.Drawing.Size(294, 38)
        Me.CRTTFTCorrectionToolStripMenuItem.Text = "CRT Refresh Correction (Blocking)"
        '
        'BlockOpto1ToolStripMenuItem
        '
        Me.BlockOpto1ToolStripMenuItem.CheckOnClick = True
        Me.BlockOpto1ToolStripMenuItem.Name = "BlockOpto1ToolStripMenuItem"
        Me.BlockOpto1ToolStripMenuItem.Size = New System.Drawing.Size(291, 22)
        Me.BlockOpto1ToolStripMenuItem.Text = "Block Refreshes Together On Opto 1"
        '
        'BlockOpto2ToolStripMenuItem
        '
        Me.BlockOpto2ToolStripMenuItem.CheckOnClick = True
        Me.BlockOpto2ToolStripMenuItem.Name = "BlockOpto2ToolStripMenuItem"
        Me.BlockOpto2ToolStripMenuItem.Size = New System.Drawing.Size(291, 22)
        Me.BlockOpto2ToolStripMenuItem.Text = "Block Refreshes Together On Opto 2"
        '
        'BlockOpto3ToolStripMenuItem
        '
        Me.BlockOpto3ToolStripMenuItem.CheckOnClick = True
        Me.BlockOpto3ToolStripMenuItem.Name = "BlockOpto3ToolStripMenuItem"
        Me.BlockOpto3ToolStripMenuItem.Size = New System.Drawing.Size(291, 22)
        Me.BlockOpto3ToolStripMenuItem.Text = "Block Refreshes Together On Opto 3"
        '
        'BlockOpto4ToolStripMenuItem
        '
        Me.BlockOpto4ToolStripMenuItem.CheckOnClick = True
        Me.BlockOpto4ToolStripMenuItem.Name = "BlockOpto4ToolStripMenuItem"
        Me.BlockOpto4ToolStripMenuItem.Size = New System.Drawing.Size(291, 22)
        Me.BlockOpto4ToolStripMenuItem.Text = "Block Refreshes Together On Opto 4"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(288, 6)
        '
        'RefreshesBlockedOnAllOptosToolStripMenuItem
        '
        Me.RefreshesBlockedOnAllOptosToolStripMenuItem.CheckOnClick = True
        Me.RefreshesBlockedOnAllOptosToolStripMenuItem.Name = "RefreshesBlockedOnAllOptosToolStripMenuItem"
        Me.RefreshesBlockedOnAllOptosToolStripMenuItem.Size = New System.Drawing.Size(291, 22)
        Me.RefreshesBlockedOnAllOptosToolStripMenuItem.Text = "Refreshes Blocked Together On All Optos"
        '
        'MicrophoneSmoothingToolStripMenuItem
        '
        Me.MicrophoneSmoothingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Mic1ToolStripMenuItem, Me.Mic2ToolStripMenuItem, Me.ToolStripSeparator33, Me.BothMicsToolStripMenuItem})
        Me.MicrophoneSmoothingToolStripMenuItem.Image = CType(resources.GetObject("MicrophoneSmoothingToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MicrophoneSmoothingToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.MicrophoneSmoothingToolStripMenuItem.Name = "MicrophoneSmoothingToolStripMenuItem"
        Me.MicrophoneSmoothingToolStripMenuItem.Size = New System.Drawing.Size(294, 38)
        Me.MicrophoneSmoothingToolStripMenuItem.Text = "Microphone Smoothing"
        '
        'Mic1ToolStripMenuItem
        '
        Me.Mic1ToolStripMenuItem.CheckOnClick = True
        Me.Mic1ToolStripMenuItem.Name = "Mic1ToolStripMenuItem"
        Me.Mic1ToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.Mic1ToolStripMenuItem.Text = "Mic 1"
        '
        'Mic2ToolStripMenuItem
        '
        Me.Mic2ToolStripMenuItem.CheckOnClick = True
        Me.Mic2ToolStripMenuItem.Name = "Mic2ToolStripMenuItem"
        Me.Mic2ToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.Mic2ToolStripMenuItem.Text = "Mic 2"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(124, 6)
        '
        'BothMicsToolStripMenuItem
        '
        Me.BothMicsToolStripMenuItem.CheckOnClick = True
        Me.BothMicsToolStripMenuItem.Name = "BothMicsToolStripMenuItem"
        Me.BothMicsToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.BothMicsToolStripMenuItem.Text = "Both Mics"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(291, 6)
        '
        'FormatBBTKMemoryToolStripMenuItem
        '
        Me.FormatBBTKMemoryToolStripMenuItem.Image = CType(resources.GetObject("FormatBBTKMemoryToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FormatBBTKMemoryToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.FormatBBTKMemoryToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.FormatBBTKMemoryToolStripMenuItem.Name = "FormatBBTKMemoryToolStripMenuItem"
        Me.FormatBBTKMemoryToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.FormatBBTKMemoryToolStripMenuItem.Size = New System.Drawing.Size(294, 38)
        Me.FormatBBTKMemoryToolStripMenuItem.Text = "Format BBTK Memory"
        '
        'BBTKMemoryDiagnosticCheckToolStripMenuItem
        '
        Me.BBTKMemoryDiagnosticCheckToolStripMenuItem.Image = CType(resources.GetObject("BBTKMemoryDiagnosticCheckToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BBTKMemoryDiagnosticCheckToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.BBTKMemoryDiagnosticCheckToolStripMenuItem.Name = "BBTKMemoryDiagnosticCheckToolStripMenuItem"
        Me.BBTKMemoryDiagnosticCheckToolStripMenuItem.Size = New System.Drawing.Size(294, 38)
        Me.BBTKMemoryDiagnosticCheckToolStripMenuItem.Text = "BBTK Memory Diagnostic Check"
        '
        'FlushUSBBufferToolStripMenuItem1
        '
        Me.FlushUSBBufferToolStripMenuItem1.Image = CType(resources.GetObject("FlushUSBBufferToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.FlushUSBBufferToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.FlushUSBBufferToolStripMenuItem1.Name = "FlushUSBBufferToolStripMenuItem1"
        Me.FlushUSBBufferToolStripMenuItem1.Size = New System.Drawing.Size(294, 38)
        Me.FlushUSBBufferToolStripMenuItem1.Text = "Flush USB Buffer"
        '
        'ResetARMToolStripMenuItem
        '
        Me.ResetARMToolStripMenuItem.Image = CType(resources.GetObject("ResetARMToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ResetARMToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ResetARMToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ResetARMToolStripMenuItem.Name = "ResetARMToolStripMenuItem"
        Me.ResetARMToolStripMenuItem.Size = New System.Drawing.Size(294, 38)
        Me.ResetARMToolStripMenuItem.Text = "Reset BBTK"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(291, 6)
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Image = CType(resources.GetObject("OptionsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OptionsToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OptionsToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(294, 38)
        Me.OptionsToolStripMenuItem.Text = "Startup &Options..."
        '
        'CurrentOperatingModeToolStripMenuItem
        '
        Me.CurrentOperatingModeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BBTKV2EntryToolStripMenuItem, Me.BBTKV2EntryProToolStripMenuItem, Me.BBTKV2EliteToolStripMenuItem, Me.MBBTKToolStripMenuItem})
        Me.CurrentOperatingModeToolStripMenuItem.Image = CType(resources.GetObject("CurrentOperatingModeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CurrentOperatingModeToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CurrentOperatingModeToolStripMenuItem.Name = "CurrentOperatingModeToolStripMenuItem"
        Me.CurrentOperatingModeToolStripMenuItem.Size = New System.Drawing.Size(294, 38)
        Me.CurrentOperatingModeToolStripMenuItem.Text = "Current Operating Mode"
        '
        'BBTKV2EntryToolStripMenuItem
        '
        Me.BBTKV2EntryToolStripMenuItem.Name = "BBTKV2EntryToolStripMenuItem"
        Me.BBTKV2EntryToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.BBTKV2EntryToolStripMenuItem.Text = "BBTK v2 Entry"
        '
        'BBTKV2EntryProToolStripMenuItem
        '
        Me.BBTKV2EntryProToolStripMenuItem.Name = "BBTKV2EntryProToolStripMenuItem"
        Me.BBTKV2EntryProToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.BBTKV2EntryProToolStripMenuItem.Text = "BBTK v2 Pro"
        '
        'BBTKV2EliteToolStripMenuItem
        '
        Me.BBTKV2EliteToolStripMenuItem.Name = "BBTKV2EliteToolStripMenuItem"
        Me.BBTKV2EliteToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.BBTKV2EliteToolStripMenuItem.Text = "BBTK v2 Elite"
        '
        'MBBTKToolStripMenuItem
        '
        Me.MBBTKToolStripMenuItem.Name = "MBBTKToolStripMenuItem"
        Me.MBBTKToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.MBBTKToolStripMenuItem.Text = "mBBTK v1"
        Me.MBBTKToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(291, 6)
        '
        'EliteExtensionsToolStripMenuItem
        '
        Me.EliteExtensionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EliteInputLineCheckToolStripMenuItem, Me.EliteOutputLineCheckToolStripMenuItem})
        Me.EliteExtensionsToolStripMenuItem.Image = CType(resources.GetObject("EliteExtensionsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EliteExtensionsToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EliteExtensionsToolStripMenuItem.Name = "EliteExtensionsToolStripMenuItem"
        Me.EliteExtensionsToolStripMenuItem.Size = New System.Drawing.Size(294, 38)
        Me.EliteExtensionsToolStripMenuItem.Text = "Elite Extensions"
        '
        'EliteInputLineCheckToolStripMenuItem
        '
        Me.EliteInputLineCheckToolStripMenuItem.Enabled = False
        Me.EliteInputLineCheckToolStripMenuItem.Image = CType(resources.GetObject("EliteInputLineCheckToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EliteInputLineCheckToolStripMenuItem.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EliteInputLineCheckToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EliteInputLineCheckToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EliteInputLineCheckToolStripMenuItem.Name = "EliteInputLineCheckToolStripMenuItem"
        Me.EliteInputLineCheckToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F2), System.Windows.Forms.Keys)
        Me.EliteInputLineCheckToolStripMenuItem.Size = New System.Drawing.Size(263, 38)
        Me.EliteInputLineCheckToolStripMenuItem.Text = "Elite Input Line Check"
        '
        'EliteOutputLineCheckToolStripMenuItem
        '
        Me.EliteOutputLineCheckToolStripMenuItem.Enabled = False
        Me.EliteOutputLineCheckToolStripMenuItem.Image = CType(resources.GetObject("EliteOutputLineCheckToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EliteOutputLineCheckToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EliteOutputLineCheckToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EliteOutputLineCheckToolStripMenuItem.Name = "EliteOutputLineCheckToolStripMenuItem"
        Me.EliteOutputLineCheckToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F3), System.Windows.Forms.Keys)
        Me.EliteOutputLineCheckToolStripMenuItem.Size = New System.Drawing.Size(263, 38)
        Me.EliteOutputLineCheckToolStripMenuItem.Text = "Elite Output Line Check"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(291, 6)
        '
        'DEBUGToolStripMenuItem
        '
        Me.DEBUGToolStripMenuItem.Image = CType(resources.GetObject("DEBUGToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DEBUGToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DEBUGToolStripMenuItem.Name = "DEBUGToolStripMenuItem"
        Me.DEBUGToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.DEBUGToolStripMenuItem.Size = New System.Drawing.Size(294, 38)
        Me.DEBUGToolStripMenuItem.Text = "DEBUG"
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CascadeToolStripMenuItem, Me.TileVerticalToolStripMenuItem, Me.TileHorizontalToolStripMenuItem, Me.CloseAllToolStripMenuItem, Me.ArrangeIconsToolStripMenuItem, Me.ToolStripSeparator29, Me.DefaultPositonsToolStripMenuItem, Me.ActiveModuleSeperator, Me.ActiveModuleToolStripMenuItem})
        Me.WindowsMenu.Name = "WindowsMenu"
        Me.WindowsMenu.Size = New System.Drawing.Size(63, 20)
        Me.WindowsMenu.Text = "&Window"
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Image = CType(resources.GetObject("CascadeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CascadeToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(226, 38)
        Me.CascadeToolStripMenuItem.Text = "&Cascade"
        '
        'TileVerticalToolStripMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Image = CType(resources.GetObject("TileVerticalToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TileVerticalToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
        Me.TileVerticalToolStripMenuItem.Size = New System.Drawing.Size(226, 38)
        Me.TileVerticalToolStripMenuItem.Text = "Tile &Vertical"
        '
        'TileHorizontalToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Image = CType(resources.GetObject("TileHorizontalToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TileHorizontalToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
        Me.TileHorizontalToolStripMenuItem.Size = New System.Drawing.Size(226, 38)
        Me.TileHorizontalToolStripMenuItem.Text = "Tile &Horizontal"
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Image = CType(resources.GetObject("CloseAllToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CloseAllToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(226, 38)
        Me.CloseAllToolStripMenuItem.Text = "C&lose All"
        '
        'ArrangeIconsToolStripMenuItem
        '
        Me.ArrangeIconsToolStripMenuItem.Image = CType(resources.GetObject("ArrangeIconsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ArrangeIconsToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ArrangeIconsToolStripMenuItem.Name = "ArrangeIconsToolStripMenuItem"
        Me.ArrangeIconsToolStripMenuItem.Size = New System.Drawing.Size(226, 38)
        Me.ArrangeIconsToolStripMenuItem.Text = "&Arrange Icons"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(223, 6)
        Me.ToolStripSeparator29.Visible = False
        '
        'DefaultPositonsToolStripMenuItem
        '
        Me.DefaultPositonsToolStripMenuItem.Image = CType(resources.GetObject("DefaultPositonsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DefaultPositonsToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DefaultPositonsToolStripMenuItem.Name = "DefaultPositonsToolStripMenuItem"
        Me.DefaultPositonsToolStripMenuItem.Size = New System.Drawing.Size(226, 38)
        Me.DefaultPositonsToolStripMenuItem.Text = "Show At Default Positions"
        '
        'ActiveModuleSeperator
        '
        Me.ActiveModuleSeperator.Name = "ActiveModuleSeperator"
        Me.ActiveModuleSeperator.Size = New System.Drawing.Size(223, 6)
        Me.ActiveModuleSeperator.Visible = False
        '
        'ActiveModuleToolStripMenuItem
        '
        Me.ActiveModuleToolStripMenuItem.Image = My.Resources.Resources.play
        Me.ActiveModuleToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ActiveModuleToolStripMenuItem.Name = "ActiveModuleToolStripMenuItem"
        Me.ActiveModuleToolStripMenuItem.Size = New System.Drawing.Size(226, 38)
        Me.ActiveModuleToolStripMenuItem.Text = "ActiveModule"
        Me.ActiveModuleToolStripMenuItem.Visible = False
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.ToolStripSeparator7, Me.IndexToolStripMenuItem, Me.SearchToolStripMenuItem, Me.ToolStripSeparator8, Me.PSRToolStripMenuItem, Me.CheckForUpdatesToolStripMenuItem, Me.ToolStripSeparator22, Me.AboutHardwareToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(44, 20)
        Me.HelpMenu.Text = "&Help"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KnowWhatICanUseValdeFenForToolStripMenuItem, Me.ShowMeHowToUseToolStripMenuItem, Me.ToolStripSeparator28, Me.SelfValidateMyExperimentToolStripMenuItem, Me.UseTheProofRepositoryToSelfCertifyMyStudyToolStripMenuItem, Me.ToolStripSeparator27, Me.SetSensorThresholdsToolStripMenuItem, Me.CheckInputLinesToolStripMenuItem, Me.CheckOutputLinesToolStripMenuItem, Me.UseTheSensorCheckUtilityToolStripMenuItem, Me.SetProgramOptionsToolStripMenuItem, Me.ToolStripSeparator24, Me.CaptureTimingDataWithDigitalStimulsCaptureDSCToolStripMenuItem, Me.GenerateEventsWithEventGenerationEGToolStripMenuItem, Me.SimulateAHumanStimulusReponseWithMillisecondAccuracyToolStripMenuItem, Me.ToolStripSeparator25, Me.GenerateAnUnlimitedNumberOfEventsWithEventGenerationPulseTrainEGPTToolStripMenuItem, Me.RespondToAnUnlimitedNumberOfEventsWithDigitalStimulusResponseEchoDSTREToolStripMenuItem, Me.ToolStripSeparator26, Me.GetSupportToolStripMenuItem})
        Me.ContentsToolStripMenuItem.Image = CType(resources.GetObject("ContentsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ContentsToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContentsToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(226, 38)
        Me.ContentsToolStripMenuItem.Text = "&How Do I..."
        Me.ContentsToolStripMenuItem.Visible = False
        '
        'KnowWhatICanUseValdeFenForToolStripMenuItem
        '
        Me.KnowWhatICanUseValdeFenForToolStripMenuItem.Image = My.Resources.Resources.play
        Me.KnowWhatICanUseValdeFenForToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.KnowWhatICanUseValdeFenForToolStripMenuItem.Name = "KnowWhatICanUseValdeFenForToolStripMenuItem"
        Me.KnowWhatICanUseValdeFenForToolStripMenuItem.Size = New System.Drawing.Size(560, 38)
        Me.KnowWhatICanUseValdeFenForToolStripMenuItem.Text = "Know What I Can Use the TelviZo For"
        '
        'ShowMeHowToUseToolStripMenuItem
        '
        Me.ShowMeHowToUseToolStripMenuItem.Image = My.Resources.Resources.play
        Me.ShowMeHowToUseToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ShowMeHowToUseToolStripMenuItem.Name = "ShowMeHowToUseToolStripMenuItem"
        Me.ShowMeHowToUseToolStripMenuItem.Size = New System.Drawing.Size(560, 38)
        Me.ShowMeHowToUseToolStripMenuItem.Text = "Analyse Data"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(557, 6)
        '
        'SelfValidateMyExperimentToolStripMenuItem
        '
        Me.SelfValidateMyExperimentToolStripMenuItem.Image = My.Resources.Resources.play
        Me.SelfValidateMyExperimentToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SelfValidateMyExperimentToolStripMenuItem.Name = "SelfValidateMyExperimentToolStripMenuItem"
        Me.SelfValidateMyExperimentToolStripMenuItem.Size = New System.Drawing.Size(560, 38)
        Me.SelfValidateMyExperimentToolStripMenuItem.Text = "Self-Validate My Experiment With The TelviZo (BBTK)"
        '
        'UseTheProofRepositoryToSelfCertifyMyStudyToolStripMenuItem
        '
        Me.UseTheProofRepositoryToSelfCertifyMyStudyToolStripMenuItem.Image = My.Resources.Resources.play
        Me.UseTheProofRepositoryToSelfCertifyMyStudyToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.UseTheProofRepositoryToSelfCertifyMyStudyToolStripMenuItem.Name = "UseTheProofRepositoryToSelfCertifyMyStudyToolStripMenuItem"
        Me.UseTheProofRepositoryToSelfCertifyMyStudyToolStripMenuItem.Size = New System.Drawing.Size(560, 38)
        Me.UseTheProofRepositoryToSelfCertifyMyStudyToolStripMenuItem.Text = "Use The ""Proof"" Repository To Self-Certify My Accuracy And Share Results With Oth" & _
            "ers"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(557, 6)
        '
        'SetSensorThresholdsToolStripMenuItem
        '
        Me.SetSensorThresholdsToolStripMenuItem.Image = My.Resources.Resources.play
        Me.SetSensorThresholdsToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SetSensorThresholdsToolStripMenuItem.Name = "SetSensorThresholdsToolStripMenuItem"
        Me.SetSensorThresholdsToolStripMenuItem.Size = New System.Drawing.Size(560, 38)
        Me.SetSensorThresholdsToolStripMenuItem.Text = "Set Sensor Thresholds"
        '
        'CheckInputLinesToolStripMenuItem
        '
        Me.CheckInputLinesToolStripMenuItem.Image = My.Resources.Resources.play
        Me.CheckInputLinesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CheckInputLinesToolStripMenuItem.Name = "CheckInputLinesToolStripMenuItem"
        Me.CheckInputLinesToolStripMenuItem.Size = New System.Drawing.Size(560, 38)
        Me.CheckInputLinesToolStripMenuItem.Text = "Check Input Lines"
        '
        'CheckOutputLinesToolStripMenuItem
        '
        Me.CheckOutputLinesToolStripMenuItem.Image = My.Resources.Resources.play
        Me.CheckOutputLinesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CheckOutputLinesToolStripMenuItem.Name = "CheckOutputLinesToolStripMenuItem"
        Me.CheckOutputLinesToolStripMenuItem.Size = New System.Drawing.Size(560, 38)
        Me.CheckOutputLinesToolStripMenuItem.Text = "Check Output Lines"
        '
        'UseTheSensorCheckUtilityToolStripMenuItem
        '
        Me.UseTheSensorCheckUtilityToolStripMenuItem.Image = My.Resources.Resources.play
        Me.UseTheSensorCheckUtilityToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.UseTheSensorCheckUtilityToolStripMenuItem.Name = "UseTheSensorCheckUtilityToolStripMenuItem"
        Me.UseTheSensorCheckUtilityToolStripMenuItem.Size = New System.Drawing.Size(560, 38)
        Me.UseTheSensorCheckUtilityToolStripMenuItem.Text = "Use The Sensor Check Utility"
        '
        'SetProgramOptionsToolStripMenuItem
        '
        Me.SetProgramOptionsToolStripMenuItem.Image = My.Resources.Resources.play
        Me.SetProgramOptionsToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SetProgramOptionsToolStripMenuItem.Name = "SetProgramOptionsToolStripMenuItem"
        Me.SetProgramOptionsToolStripMenuItem.Size = New System.Drawing.Size(560, 38)
        Me.SetProgramOptionsToolStripMenuItem.Text = "Configure Program Options"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(557, 6)
        '
        'CaptureTimingDataWithDigitalStimulsCaptureDSCToolStripMenuItem
        '
        Me.CaptureTimingDataWithDigitalStimulsCaptureDSCToolStripMenuItem.Image = My.Resources.Resources.play
        Me.CaptureTimingDataWithDigitalStimulsCaptureDSCToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CaptureTimingDataWithDigitalStimulsCaptureDSCToolStripMenuItem.Name = "CaptureTimingDataWithDigitalStimulsCaptureDSCToolStripMenuItem"
        Me.CaptureTimingDataWithDigitalStimulsCaptureDSCToolStripMenuItem.Size = New System.Drawing.Size(560, 38)
        Me.CaptureTimingDataWithDigitalStimulsCaptureDSCToolStripMenuItem.Text = "Capture Timing Data With Digital Stimuls Capture (DSC)"
        '
        'GenerateEventsWithEventGenerationEGToolStripMenuItem
        '
        Me.GenerateEventsWithEventGenerationEGToolStripMenuItem.Image = My.Resources.Resources.play
        Me.GenerateEventsWithEventGenerationEGToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GenerateEventsWithEventGenerationEGToolStripMenuItem.Name = "GenerateEventsWithEventGenerationEGToolStripMenuItem"
        Me.GenerateEventsWithEventGenerationEGToolStripMenuItem.Size = New System.Drawing.Size(560, 38)
        Me.GenerateEventsWithEventGenerationEGToolStripMenuItem.Text = "Generate A Series Of Events With Event Generation (EG)"
        '
        'SimulateAHumanStimulusReponseWithMillisecondAccuracyToolStripMenuItem
        '
        Me.SimulateAHumanStimulusReponseWithMillisecondAccuracyToolStripMenuItem.Image = My.Resources.Resources.play
        Me.SimulateAHumanStimulusReponseWithMillisecondAccuracyToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SimulateAHumanStimulusReponseWithMillisecondAccuracyToolStripMenuItem.Name = "SimulateAHumanStimulusReponseWithMillisecondAccuracyToolStripMenuItem"
        Me.SimulateAHumanStimulusReponseWithMillisecondAccuracyToolStripMenuItem.Size = New System.Drawing.Size(560, 38)
        Me.SimulateAHumanStimulusReponseWithMillisecondAccuracyToolStripMenuItem.Text = "Use The BBTK As A Virtual Human With Digitial Stimulus Capture And Response (DSCA" & _
            "R)"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(557, 6)
        '
        'GenerateAnUnlimitedNumberOfEventsWithEventGenerationPulseTrainEGPTToolStripMenuItem
        '
        Me.GenerateAnUnlimitedNumberOfEventsWithEventGenerationPulseTrainEGPTToolStripMenuItem.Image = My.Resources.Resources.play
        Me.GenerateAnUnlimitedNumberOfEventsWithEventGenerationPulseTrainEGPTToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GenerateAnUnlimitedNumberOfEventsWithEventGenerationPulseTrainEGPTToolStripMenuItem.Name = "GenerateAnUnlimitedNumberOfEventsWithEventGenerationPulseTrainEGPTToolStripMenuIt" & _
            "em"
        Me.GenerateAnUnlimitedNumberOfEventsWithEventGenerationPulseTrainEGPTToolStripMenuItem.Size = New System.Drawing.Size(560, 38)
        Me.GenerateAnUnlimitedNumberOfEventsWithEventGenerationPulseTrainEGPTToolStripMenuItem.Text = "Generate An Unlimited Number Of Events With Event Generation Pulse Train (EGPT)"
        '
        'RespondToAnUnlimitedNumberOfEventsWithDigitalStimulusResponseEchoDSTREToolStripMenuItem
        '
        Me.RespondToAnUnlimitedNumberOfEventsWithDigitalStimulusResponseEchoDSTREToolStripMenuItem.Image = My.Resources.Resources.play
        Me.RespondToAnUnlimitedNumberOfEventsWithDigitalStimulusResponseEchoDSTREToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.RespondToAnUnlimitedNumberOfEventsWithDigitalStimulusResponseEchoDSTREToolStripMenuItem.Name = "RespondToAnUnlimitedNumberOfEventsWithDigitalStimulusResponseEchoDSTREToolStripMe" & _
            "nuItem"
        Me.RespondToAnUnlimitedNumberOfEventsWithDigitalStimulusResponseEchoDSTREToolStripMenuItem.Size = New System.Drawing.Size(560, 38)
        Me.RespondToAnUnlimitedNumberOfEventsWithDigitalStimulusResponseEchoDSTREToolStripMenuItem.Text = "Respond To An Unlimited Number Of Events With Digital Stimulus Response Echo (DSRE" & _
            ")"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(557, 6)
        '
        'GetSupportToolStripMenuItem
        '
        Me.GetSupportToolStripMenuItem.Image = My.Resources.Resources.play
        Me.GetSupportToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.GetSupportToolStripMenuItem.Name = "GetSupportToolStripMenuItem"
        Me.GetSupportToolStripMenuItem.Size = New System.Drawing.Size(560, 38)
        Me.GetSupportToolStripMenuItem.Text = "Get Support"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(223, 6)
        Me.ToolStripSeparator7.Visible = False
        '
        'IndexToolStripMenuItem
        '
        Me.IndexToolStripMenuItem.Image = CType(resources.GetObject("IndexToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IndexToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.IndexToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        Me.IndexToolStripMenuItem.Size = New System.Drawing.Size(226, 38)
        Me.IndexToolStripMenuItem.Text = "Printed Documentation"
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.Image = CType(resources.GetObject("SearchToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SearchToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SearchToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(226, 38)
        Me.SearchToolStripMenuItem.Text = "TelviZo Website"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(223, 6)
        '
        'PSRToolStripMenuItem
        '
        Me.PSRToolStripMenuItem.Image = CType(resources.GetObject("PSRToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PSRToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PSRToolStripMenuItem.Name = "PSRToolStripMenuItem"
        Me.PSRToolStripMenuItem.Size = New System.Drawing.Size(226, 38)
        Me.PSRToolStripMenuItem.Text = "Problem Steps Recorder"
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Image = CType(resources.GetObject("CheckForUpdatesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CheckForUpdatesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(226, 38)
        Me.CheckForUpdatesToolStripMenuItem.Text = "Check for Updates"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(223, 6)
        '
        'AboutHardwareToolStripMenuItem
        '
        Me.AboutHardwareToolStripMenuItem.Image = CType(resources.GetObject("AboutHardwareToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AboutHardwareToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AboutHardwareToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AboutHardwareToolStripMenuItem.Name = "AboutHardwareToolStripMenuItem"
        Me.AboutHardwareToolStripMenuItem.Size = New System.Drawing.Size(226, 38)
        Me.AboutHardwareToolStripMenuItem.Text = "About &Hardware"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = CType(resources.GetObject("AboutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AboutToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AboutToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(226, 38)
        Me.AboutToolStripMenuItem.Text = "&About Software"
        '
        'StatusStrip
        '
        Me.StatusStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel, Me.lblStatusBarText, Me.prgProgressBar})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 757)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1371, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel.Text = "Status:"
        '
        'lblStatusBarText
        '
        Me.lblStatusBarText.AutoSize = False
        Me.lblStatusBarText.Name = "lblStatusBarText"
        Me.lblStatusBarText.Size = New System.Drawing.Size(250, 17)
        Me.lblStatusBarText.Text = "Ready"
        Me.lblStatusBarText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'prgProgressBar
        '
        Me.prgProgressBar.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.prgProgressBar.AutoSize = False
        Me.prgProgressBar.MarqueeAnimationSpeed = 50
        Me.prgProgressBar.Name = "prgProgressBar"
        Me.prgProgressBar.Size = New System.Drawing.Size(500, 16)
        Me.prgProgressBar.Step = 5
        '
        'comPort
        '
        Me.comPort.BaudRate = 19200
        Me.comPort.PortName = "COM8"
        '
        'ToolStrip
        '
        Me.ToolStrip.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.SaveToolStripButton, Me.SaveAsToolStripButton, Me.ToolStripSeparator1, Me.PrintToolStripButton, Me.ToolStripSeparator9, Me.OptionsToolStripButton, Me.ToolStripSeparator12, Me.DSCToolStripButton, Me.EGToolStripButton, Me.DSCARToolStripButton, Me.EGPTToolStripButton, Me.DSREToolStripButton, Me.ToolStripLabel, Me.ToolStripSeparator14, Me.TEMToolStripButton, Me.EMToolStripButton, Me.ToolStripSeparator38, Me.SummaryReport, Me.ProofToolStripButton, Me.ToolStripSeparator13, Me.SCUToolStripButton, Me.STMToolStripButton, Me.ResetToolStripButton, Me.DebugToolStripButton, Me.ToolStripSeparator10, Me.HelpToolStripButton, Me.ToolStripSeparator2})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(1371, 39)
        Me.ToolStrip.TabIndex = 13
        Me.ToolStrip.Text = "ToolStrip"
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = CType(resources.GetObject("NewToolStripButton.Image"), System.Drawing.Image)
        Me.NewToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NewToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewToolStripButton.Name = "NewToolStripButton"
        Me.NewToolStripButton.Overflow = System.Windows.Forms.ToolStripItemOverflow.Never
        Me.NewToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.NewToolStripButton.Text = "New (CTRL+N)"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = CType(resources.GetObject("OpenToolStripButton.Image"), System.Drawing.Image)
        Me.OpenToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OpenToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.OpenToolStripButton.Text = "Open (CTRL+O)"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveToolStripButton.Image = CType(resources.GetObject("SaveToolStripButton.Image"), System.Drawing.Image)
        Me.SaveToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SaveToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.SaveToolStripButton.Text = "Save (CRTL+S)"
        '
        'SaveAsToolStripButton
        '
        Me.SaveAsToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveAsToolStripButton.Image = CType(resources.GetObject("SaveAsToolStripButton.Image"), System.Drawing.Image)
        Me.SaveAsToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SaveAsToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SaveAsToolStripButton.Name = "SaveAsToolStripButton"
        Me.SaveAsToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.SaveAsToolStripButton.Text = "Save As"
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
        Me.PrintToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        Me.PrintToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.PrintToolStripButton.Text = "Print (CTRL+P)"
        Me.PrintToolStripButton.Visible = False
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 39)
        Me.ToolStripSeparator9.Visible = False
        '
        'OptionsToolStripButton
        '
        Me.OptionsToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OptionsToolStripButton.Image = CType(resources.GetObject("OptionsToolStripButton.Image"), System.Drawing.Image)
        Me.OptionsToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OptionsToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.OptionsToolStripButton.Name = "OptionsToolStripButton"
        Me.OptionsToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.OptionsToolStripButton.Text = "Options"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 39)
        '
        'DSCToolStripButton
        '
        Me.DSCToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DSCToolStripButton.Image = CType(resources.GetObject("DSCToolStripButton.Image"), System.Drawing.Image)
        Me.DSCToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DSCToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DSCToolStripButton.Name = "DSCToolStripButton"
        Me.DSCToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.DSCToolStripButton.Text = "Digital Stimulus Capture - DSC (F4)"
        '
        'EGToolStripButton
        '
        Me.EGToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EGToolStripButton.Image = CType(resources.GetObject("EGToolStripButton.Image"), System.Drawing.Image)
        Me.EGToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EGToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EGToolStripButton.Name = "EGToolStripButton"
        Me.EGToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.EGToolStripButton.Text = "Event Generation - EG (F5)"
        '
        'DSCARToolStripButton
        '
        Me.DSCARToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DSCARToolStripButton.Image = CType(resources.GetObject("DSCARToolStripButton.Image"), System.Drawing.Image)
        Me.DSCARToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DSCARToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DSCARToolStripButton.Name = "DSCARToolStripButton"
        Me.DSCARToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.DSCARToolStripButton.Text = "Digitial Stimulus Capture And Response - DSCAR (F6)"
        '
        'EGPTToolStripButton
        '
        Me.EGPTToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EGPTToolStripButton.Image = CType(resources.GetObject("EGPTToolStripButton.Image"), System.Drawing.Image)
        Me.EGPTToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EGPTToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EGPTToolStripButton.Name = "EGPTToolStripButton"
        Me.EGPTToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.EGPTToolStripButton.Text = "Event Generation Pulse Train - EGPT (F7)"
        '
        'DSREToolStripButton
        '
        Me.DSREToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DSREToolStripButton.Image = CType(resources.GetObject("DSREToolStripButton.Image"), System.Drawing.Image)
        Me.DSREToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DSREToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DSREToolStripButton.Name = "DSREToolStripButton"
        Me.DSREToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.DSREToolStripButton.Text = "Digital Stimulus Response Echo - DSRE (F8)"
        '
        'ToolStripLabel
        '
        Me.ToolStripLabel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripLabel.Image = CType(resources.GetObject("ToolStripLabel.Image"), System.Drawing.Image)
        Me.ToolStripLabel.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripLabel.Name = "ToolStripLabel"
        Me.ToolStripLabel.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripLabel.Text = "Label BBTK Input/Output Lines (CTRL+L)"
        Me.ToolStripLabel.ToolTipText = "Label BBTK Input/Output Lines (CTRL+L)"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 39)
        '
        'TEMToolStripButton
        '
        Me.TEMToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.TEMToolStripButton.Image = CType(resources.GetObject("TEMToolStripButton.Image"), System.Drawing.Image)
        Me.TEMToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TEMToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.TEMToolStripButton.Name = "TEMToolStripButton"
        Me.TEMToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.TEMToolStripButton.Text = "Timestamp & Event Marking - TEM (SHIFT+F4)"
        Me.TEMToolStripButton.Visible = False
        '
        'EMToolStripButton
        '
        Me.EMToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EMToolStripButton.Image = CType(resources.GetObject("EMToolStripButton.Image"), System.Drawing.Image)
        Me.EMToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EMToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EMToolStripButton.Name = "EMToolStripButton"
        Me.EMToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.EMToolStripButton.Text = "Event Mark - EM (F12)"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(6, 39)
        '
        'SummaryReport
        '
        Me.SummaryReport.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SummaryReport.Image = CType(resources.GetObject("SummaryReport.Image"), System.Drawing.Image)
        Me.SummaryReport.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SummaryReport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SummaryReport.Name = "SummaryReport"
        Me.SummaryReport.Size = New System.Drawing.Size(36, 36)
        Me.SummaryReport.Text = "Summary Report (CTRL+R)"
        '
        'ProofToolStripButton
        '
        Me.ProofToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ProofToolStripButton.Image = CType(resources.GetObject("ProofToolStripButton.Image"), System.Drawing.Image)
        Me.ProofToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ProofToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ProofToolStripButton.Name = "ProofToolStripButton"
        Me.ProofToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.ProofToolStripButton.Text = "Self-Certify With The Proof Repository"
        Me.ProofToolStripButton.Visible = False
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 39)
        '
        'SCUToolStripButton
        '
        Me.SCUToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SCUToolStripButton.Image = CType(resources.GetObject("SCUToolStripButton.Image"), System.Drawing.Image)
        Me.SCUToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SCUToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SCUToolStripButton.Name = "SCUToolStripButton"
        Me.SCUToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.SCUToolStripButton.Text = "Sensor Check Utility (F9)"
        '
        'STMToolStripButton
        '
        Me.STMToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.STMToolStripButton.Image = CType(resources.GetObject("STMToolStripButton.Image"), System.Drawing.Image)
        Me.STMToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.STMToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.STMToolStripButton.Name = "STMToolStripButton"
        Me.STMToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.STMToolStripButton.Text = "Sensor Threshold Manager - STM (F10)"
        '
        'ResetToolStripButton
        '
        Me.ResetToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ResetToolStripButton.Image = CType(resources.GetObject("ResetToolStripButton.Image"), System.Drawing.Image)
        Me.ResetToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ResetToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ResetToolStripButton.Name = "ResetToolStripButton"
        Me.ResetToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.ResetToolStripButton.Text = "Reset BBTK (CRTL+R)"
        '
        'DebugToolStripButton
        '
        Me.DebugToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DebugToolStripButton.Image = CType(resources.GetObject("DebugToolStripButton.Image"), System.Drawing.Image)
        Me.DebugToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DebugToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DebugToolStripButton.Name = "DebugToolStripButton"
        Me.DebugToolStripButton.Size = New System.Drawing.Size(36, 36)
        Me.DebugToolStripButton.Text = "DEBUG (CTRL+D)"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 39)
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
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        Me.ToolStripSeparator2.Visible = False
        '
        'tmrSTM
        '
        Me.tmrSTM.Interval = 1000
        '
        'lblCursorA
        '
        Me.lblCursorA.AutoSize = True
        Me.lblCursorA.BackColor = System.Drawing.SystemColors.Control
        Me.lblCursorA.Location = New System.Drawing.Point(659, 30)
        Me.lblCursorA.Name = "lblCursorA"
        Me.lblCursorA.Size = New System.Drawing.Size(10, 13)
        Me.lblCursorA.TabIndex = 15
        Me.lblCursorA.Text = "-"
        Me.lblCursorA.Visible = False
        '
        'lblCursorB
        '
        Me.lblCursorB.AutoSize = True
        Me.lblCursorB.Location = New System.Drawing.Point(659, 47)
        Me.lblCursorB.Name = "lblCursorB"
        Me.lblCursorB.Size = New System.Drawing.Size(10, 13)
        Me.lblCursorB.TabIndex = 16
        Me.lblCursorB.Text = "-"
        Me.lblCursorB.Visible = False
        '
        'lblMeasure
        '
        Me.lblMeasure.AutoSize = True
        Me.lblMeasure.BackColor = System.Drawing.SystemColors.Control
        Me.lblMeasure.Location = New System.Drawing.Point(836, 47)
        Me.lblMeasure.Name = "lblMeasure"
        Me.lblMeasure.Size = New System.Drawing.Size(10, 13)
        Me.lblMeasure.TabIndex = 17
        Me.lblMeasure.Text = "-"
        Me.lblMeasure.Visible = False
        '
        'rtbReceived
        '
        Me.rtbReceived.Location = New System.Drawing.Point(12, 76)
        Me.rtbReceived.Name = "rtbReceived"
        Me.rtbReceived.Size = New System.Drawing.Size(288, 391)
        Me.rtbReceived.TabIndex = 30
        Me.rtbReceived.TabStop = False
        Me.rtbReceived.Text = ""
        Me.rtbReceived.Visible = False
        '
        'tmrRAMCheck
        '
        Me.tmrRAMCheck.Interval = 250
        '
        'tmrFormatCheck
        '
        Me.tmrFormatCheck.Interval = 250
        '
        'wwwUpdateCheck
        '
        Me.wwwUpdateCheck.Location = New System.Drawing.Point(1059, 76)
        Me.wwwUpdateCheck.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wwwUpdateCheck.Name = "wwwUpdateCheck"
        Me.wwwUpdateCheck.Size = New System.Drawing.Size(303, 204)
        Me.wwwUpdateCheck.TabIndex = 32
        Me.wwwUpdateCheck.Visible = False
        '
        'tmrUpdateCheck
        '
        Me.tmrUpdateCheck.Interval = 2000
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(1056, 327)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 54
        Me.Label4.Text = "ARM ver"
        Me.Label4.Visible = False
        '
        'txtARMVer
        '
        Me.txtARMVer.Location = New System.Drawing.Point(1117, 327)
        Me.txtARMVer.Name = "txtARMVer"
        Me.txtARMVer.Size = New System.Drawing.Size(66, 20)
        Me.txtARMVer.TabIndex = 53
        Me.txtARMVer.Text = "99999999"
        Me.txtARMVer.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(1056, 297)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "PC ver"
        Me.Label3.Visible = False
        '
        'txtPCVer
        '
        Me.txtPCVer.Location = New System.Drawing.Point(1117, 297)
        Me.txtPCVer.Name = "txtPCVer"
        Me.txtPCVer.Size = New System.Drawing.Size(66, 20)
        Me.txtPCVer.TabIndex = 51
        Me.txtPCVer.Visible = False
        '
        'tmrStartup
        '
        Me.tmrStartup.Interval = 60000
        '
        'txtSourceRawData
        '
        Me.txtSourceRawData.Location = New System.Drawing.Point(342, 78)
        Me.txtSourceRawData.MaxLength = 0
        Me.txtSourceRawData.Multiline = True
        Me.txtSourceRawData.Name = "txtSourceRawData"
        Me.txtSourceRawData.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSourceRawData.Size = New System.Drawing.Size(288, 202)
        Me.txtSourceRawData.TabIndex = 56
        Me.txtSourceRawData.Visible = False
        '
        'cmdDebug
        '
        Me.cmdDebug.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.cmdDebug.Location = New System.Drawing.Point(1050, 12)
        Me.cmdDebug.Name = "cmdDebug"
        Me.cmdDebug.Size = New System.Drawing.Size(312, 40)
        Me.cmdDebug.TabIndex = 58
        Me.cmdDebug.Text = "DEBUG"
        Me.cmdDebug.UseVisualStyleBackColor = False
        Me.cmdDebug.Visible = False
        '
        'lblKey
        '
        Me.lblKey.AutoSize = True
        Me.lblKey.BackColor = System.Drawing.SystemColors.Control
        Me.lblKey.Location = New System.Drawing.Point(836, 30)
        Me.lblKey.Name = "lblKey"
        Me.lblKey.Size = New System.Drawing.Size(79, 13)
        Me.lblKey.TabIndex = 60
        Me.lblKey.Text = "HH:MM:SS.mS"
        Me.lblKey.Visible = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ClientSize = New System.Drawing.Size(1371, 779)
        Me.Controls.Add(Me.lblKey)
        Me.Controls.Add(Me.cmdDebug)
        Me.Controls.Add(Me.txtSourceRawData)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtARMVer)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtPCVer)
        Me.Controls.Add(Me.wwwUpdateCheck)
        Me.Controls.Add(Me.rtbReceived)
        Me.Controls.Add(Me.lblMeasure)
        Me.Controls.Add(Me.lblCursorB)
        Me.Controls.Add(Me.lblCursorA)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.DoubleBuffered = True
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "frmMain"
        Me.Text = "SelroNex"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArrangeIconsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CascadeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileVerticalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileHorizontalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblStatusBarText As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents AboutHardwareToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents comPort As System.IO.Ports.SerialPort
    Friend WithEvents prgProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SaveToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents CopyRawDataToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyRawDataSpreadsheetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyLineByLineAnalysisToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopyOscilloscpePlotToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExportRawDataToTABFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportLineByLineAnalysisToTABFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportOscilloscopePlotToImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tmrSTM As System.Windows.Forms.Timer
    Friend WithEvents ShowMeHowToUseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelfValidateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InputLineCheckToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbbOutputLineCheck As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SensorCheckUtilityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SensorThresholdManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FormatBBTKMemoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetARMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DEBUGToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator23 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DigitalStimulusCaptureDSCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EventGenerationEGToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DigitalStimulusCaptureAndResponseDSCARToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EventGenerationPulseTrainEGPTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DigitalStimulusResponseEchoDSREToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents DSCToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents EGToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents DSCARToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents EGPTToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents DSREToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SCUToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents STMToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents DebugToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ResetToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OptionsToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ProofToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SelfCertifyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelfCertifyWithTheProofRepositoryToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblCursorA As System.Windows.Forms.Label
    Friend WithEvents lblCursorB As System.Windows.Forms.Label
    Friend WithEvents lblMeasure As System.Windows.Forms.Label
    Friend WithEvents SetSensorThresholdsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CaptureTimingDataWithDigitalStimulsCaptureDSCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GenerateEventsWithEventGenerationEGToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SimulateAHumanStimulusReponseWithMillisecondAccuracyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator28 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelfValidateMyExperimentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UseTheProofRepositoryToSelfCertifyMyStudyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator27 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckInputLinesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckOutputLinesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UseTheSensorCheckUtilityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetProgramOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator24 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator25 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GenerateAnUnlimitedNumberOfEventsWithEventGenerationPulseTrainEGPTToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RespondToAnUnlimitedNumberOfEventsWithDigitalStimulusResponseEchoDSTREToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GetSupportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KnowWhatICanUseValdeFenForToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActiveModuleSeperator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ActiveModuleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CRTTFTCorrectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlockOpto1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlockOpto2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlockOpto3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlockOpto4ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RefreshesBlockedOnAllOptosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FlushUSBBufferToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JALROTECMemoryDiagnosticCheckToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DefaultPositonsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator29 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents rtbReceived As System.Windows.Forms.RichTextBox
    Friend WithEvents tmrRAMCheck As System.Windows.Forms.Timer
    Friend WithEvents tmrFormatCheck As System.Windows.Forms.Timer
    Friend WithEvents CopyNotesToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator31 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents wwwUpdateCheck As System.Windows.Forms.WebBrowser
    Friend WithEvents CheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator22 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator32 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LabelJALROTECInputOutputLinesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrUpdateCheck As System.Windows.Forms.Timer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtARMVer As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPCVer As System.Windows.Forms.TextBox
    Friend WithEvents tmrStartup As System.Windows.Forms.Timer
    Friend WithEvents SummaryReport As System.Windows.Forms.ToolStripButton
    Friend WithEvents SummaryReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MicrophoneSmoothingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mic1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Mic2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BothMicsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator30 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LogicAnalyserLineWidthToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlotWidth1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlotWidth2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlotWidth3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LogicAnalyserBackgroundToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CursorThicknessToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CursorWidth1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CursorWidth2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CursorWidth3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlotBlackDefaultToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PlotWhiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PSRToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RoboticKeyActuatorCalibrationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator34 As System.Windows.Forms.ToolStripSeparator
End Class
