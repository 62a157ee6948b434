Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    'This method is required for Windows Form Designer support.
    'Do not change the method contents inside the source code editor. The Forms designer might
    'not be able to load this method if it was changed manually.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.comPort = New System.IO.Ports.SerialPort(Me.components)
        Me.DSCAR = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.numDSCARRunTimeInSecs = New System.Windows.Forms.NumericUpDown()
        Me.cmdApplyDSCAR = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.numDSCARSecs = New System.Windows.Forms.NumericUpDown()
        Me.numDSCARMins = New System.Windows.Forms.NumericUpDown()
        Me.numDSCARHours = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.DSC = New System.Windows.Forms.TabPage()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.numDSCRunTimeInSecs = New System.Windows.Forms.NumericUpDown()
        Me.cmdApplyDSC = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.numDSCSecs = New System.Windows.Forms.NumericUpDown()
        Me.numDSCMins = New System.Windows.Forms.NumericUpDown()
        Me.numDSCHours = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LineLabels = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.sprLineLabels = New System.Windows.Forms.DataGridView()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BBTK = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cboStartupMode = New System.Windows.Forms.ComboBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.chkMic2 = New System.Windows.Forms.CheckBox()
        Me.chkMic1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.cmdRescan = New System.Windows.Forms.Button()
        Me.lblCOMPortSpeed = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboComPort = New System.Windows.Forms.ComboBox()
        Me.cmdCheck = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.chkOpto4 = New System.Windows.Forms.CheckBox()
        Me.chkOpto3 = New System.Windows.Forms.CheckBox()
        Me.chkOpto2 = New System.Windows.Forms.CheckBox()
        Me.chkOpto1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rtbReceived = New System.Windows.Forms.RichTextBox()
        Me.txtSampleRate = New System.Windows.Forms.TextBox()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.cmdSetSampleRate = New System.Windows.Forms.Button()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.cmdApply = New System.Windows.Forms.Button()
        Me.tabOptions = New System.Windows.Forms.TabControl()
        Me.Lines = New System.Windows.Forms.TabPage()
        Me.cmdLineApply = New System.Windows.Forms.Button()
        Me.cboCustomDiv0 = New System.Windows.Forms.ComboBox()
        Me.cboCustomDiv1 = New System.Windows.Forms.ComboBox()
        Me.cboCustomDiv2 = New System.Windows.Forms.ComboBox()
        Me.cboCustomDiv3 = New System.Windows.Forms.ComboBox()
        Me.cboCustomDiv4 = New System.Windows.Forms.ComboBox()
        Me.cboCustomDiv5 = New System.Windows.Forms.ComboBox()
        Me.cboCustomDiv6 = New System.Windows.Forms.ComboBox()
        Me.cboCustomDiv7 = New System.Windows.Forms.ComboBox()
        Me.cboCustomDiv8 = New System.Windows.Forms.ComboBox()
        Me.cboCustomDiv9 = New System.Windows.Forms.ComboBox()
        Me.cboCustomDiv10 = New System.Windows.Forms.ComboBox()
        Me.cboCustomDiv11 = New System.Windows.Forms.ComboBox()
        Me.cboCustomDiv12 = New System.Windows.Forms.ComboBox()
        Me.cboCustomDiv13 = New System.Windows.Forms.ComboBox()
        Me.cboCustomDiv14 = New System.Windows.Forms.ComboBox()
        Me.cboCustomDiv15 = New System.Windows.Forms.ComboBox()
        Me.cboCustomDiv16 = New System.Windows.Forms.ComboBox()
        Me.cboCustomDiv17 = New System.Windows.Forms.ComboBox()
        Me.cboCustomDiv18 = New System.Windows.Forms.ComboBox()
        Me.cboCustomDiv19 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cmdBBTK = New System.Windows.Forms.Button()
        Me.DSCAR.SuspendLayout()
        CType(Me.numDSCARRunTimeInSecs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.numDSCARSecs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDSCARMins, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDSCARHours, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DSC.SuspendLayout()
        CType(Me.numDSCRunTimeInSecs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.numDSCSecs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDSCMins, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numDSCHours, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LineLabels.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.sprLineLabels, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BBTK.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tabOptions.SuspendLayout()
        Me.Lines.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(501, 448)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 51
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(582, 448)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 52
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'DSCAR
        '
        Me.DSCAR.Controls.Add(Me.Label1)
        Me.DSCAR.Controls.Add(Me.numDSCARRunTimeInSecs)
        Me.DSCAR.Controls.Add(Me.cmdApplyDSCAR)
        Me.DSCAR.Controls.Add(Me.GroupBox3)
        Me.DSCAR.Location = New System.Drawing.Point(4, 22)
        Me.DSCAR.Name = "DSCAR"
        Me.DSCAR.Size = New System.Drawing.Size(656, 404)
        Me.DSCAR.TabIndex = 2
        Me.DSCAR.Text = "DSCAR"
        Me.DSCAR.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(638, 39)
        Me.Label1.TabIndex = 62
        Me.Label1.Text = "DSCAR will generate response events across one or more output lines (up to eight)" & _
    ", e.g. Active Switch Closure, TTL out, tone generator etc. in response to pattern" & _
    "s of trigger stimuli you have defined."
        '
        'numDSCARRunTimeInSecs
        '
        Me.numDSCARRunTimeInSecs.InterceptArrowKeys = False
        Me.numDSCARRunTimeInSecs.Location = New System.Drawing.Point(9, 375)
        Me.numDSCARRunTimeInSecs.Maximum = New Decimal(New Integer() {86400, 0, 0, 0})
        Me.numDSCARRunTimeInSecs.Name = "numDSCARRunTimeInSecs"
        Me.numDSCARRunTimeInSecs.ReadOnly = True
        Me.numDSCARRunTimeInSecs.Size = New System.Drawing.Size(107, 20)
        Me.numDSCARRunTimeInSecs.TabIndex = 59
        Me.numDSCARRunTimeInSecs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numDSCARRunTimeInSecs.Value = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numDSCARRunTimeInSecs.Visible = False
        '
        'cmdApplyDSCAR
        '
        Me.cmdApplyDSCAR.Location = New System.Drawing.Point(572, 375)
        Me.cmdApplyDSCAR.Name = "cmdApplyDSCAR"
        Me.cmdApplyDSCAR.Size = New System.Drawing.Size(75, 23)
        Me.cmdApplyDSCAR.TabIndex = 60
        Me.cmdApplyDSCAR.Text = "&Apply"
        Me.cmdApplyDSCAR.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.numDSCARSecs)
        Me.GroupBox3.Controls.Add(Me.numDSCARMins)
        Me.GroupBox3.Controls.Add(Me.numDSCARHours)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Location = New System.Drawing.Point(9, 50)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(638, 65)
        Me.GroupBox3.TabIndex = 57
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "DSCAR default settings"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(204, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(31, 13)
        Me.Label8.TabIndex = 45
        Me.Label8.Text = "Secs"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(153, 18)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 13)
        Me.Label10.TabIndex = 44
        Me.Label10.Text = "Mins"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(96, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(23, 13)
        Me.Label11.TabIndex = 43
        Me.Label11.Text = "Hrs"
        Me.Label11.Visible = False
        '
        'numDSCARSecs
        '
        Me.numDSCARSecs.Location = New System.Drawing.Point(207, 34)
        Me.numDSCARSecs.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.numDSCARSecs.Name = "numDSCARSecs"
        Me.numDSCARSecs.Size = New System.Drawing.Size(48, 20)
        Me.numDSCARSecs.TabIndex = 42
        Me.numDSCARSecs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numDSCARMins
        '
        Me.numDSCARMins.Location = New System.Drawing.Point(153, 34)
        Me.numDSCARMins.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.numDSCARMins.Name = "numDSCARMins"
        Me.numDSCARMins.Size = New System.Drawing.Size(48, 20)
        Me.numDSCARMins.TabIndex = 41
        Me.numDSCARMins.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numDSCARHours
        '
        Me.numDSCARHours.Location = New System.Drawing.Point(99, 34)
        Me.numDSCARHours.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.numDSCARHours.Name = "numDSCARHours"
        Me.numDSCARHours.Size = New System.Drawing.Size(48, 20)
        Me.numDSCARHours.TabIndex = 40
        Me.numDSCARHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numDSCARHours.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(7, 33)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(86, 13)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "Capture time limit"
        '
        'DSC
        '
        Me.DSC.Controls.Add(Me.Label7)
        Me.DSC.Controls.Add(Me.numDSCRunTimeInSecs)
        Me.DSC.Controls.Add(Me.cmdApplyDSC)
        Me.DSC.Controls.Add(Me.GroupBox2)
        Me.DSC.Location = New System.Drawing.Point(4, 22)
        Me.DSC.Name = "DSC"
        Me.DSC.Padding = New System.Windows.Forms.Padding(3)
        Me.DSC.Size = New System.Drawing.Size(656, 404)
        Me.DSC.TabIndex = 1
        Me.DSC.Text = "DSC"
        Me.DSC.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(9, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(638, 39)
        Me.Label7.TabIndex = 59
        Me.Label7.Text = resources.GetString("Label7.Text")
        '
        'numDSCRunTimeInSecs
        '
        Me.numDSCRunTimeInSecs.InterceptArrowKeys = False
        Me.numDSCRunTimeInSecs.Location = New System.Drawing.Point(9, 378)
        Me.numDSCRunTimeInSecs.Maximum = New Decimal(New Integer() {86400, 0, 0, 0})
        Me.numDSCRunTimeInSecs.Name = "numDSCRunTimeInSecs"
        Me.numDSCRunTimeInSecs.ReadOnly = True
        Me.numDSCRunTimeInSecs.Size = New System.Drawing.Size(107, 20)
        Me.numDSCRunTimeInSecs.TabIndex = 57
        Me.numDSCRunTimeInSecs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numDSCRunTimeInSecs.Value = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numDSCRunTimeInSecs.Visible = False
        '
        'cmdApplyDSC
        '
        Me.cmdApplyDSC.Location = New System.Drawing.Point(572, 375)
        Me.cmdApplyDSC.Name = "cmdApplyDSC"
        Me.cmdApplyDSC.Size = New System.Drawing.Size(75, 23)
        Me.cmdApplyDSC.TabIndex = 58
        Me.cmdApplyDSC.Text = "&Apply"
        Me.cmdApplyDSC.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.numDSCSecs)
        Me.GroupBox2.Controls.Add(Me.numDSCMins)
        Me.GroupBox2.Controls.Add(Me.numDSCHours)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 50)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(638, 65)
        Me.GroupBox2.TabIndex = 56
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "DSC default settings"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(204, 18)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(31, 13)
        Me.Label9.TabIndex = 45
        Me.Label9.Text = "Secs"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(153, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 44
        Me.Label6.Text = "Mins"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(96, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(23, 13)
        Me.Label5.TabIndex = 43
        Me.Label5.Text = "Hrs"
        Me.Label5.Visible = False
        '
        'numDSCSecs
        '
        Me.numDSCSecs.Location = New System.Drawing.Point(207, 34)
        Me.numDSCSecs.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.numDSCSecs.Name = "numDSCSecs"
        Me.numDSCSecs.Size = New System.Drawing.Size(48, 20)
        Me.numDSCSecs.TabIndex = 42
        Me.numDSCSecs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numDSCMins
        '
        Me.numDSCMins.Location = New System.Drawing.Point(153, 34)
        Me.numDSCMins.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.numDSCMins.Name = "numDSCMins"
        Me.numDSCMins.Size = New System.Drawing.Size(48, 20)
        Me.numDSCMins.TabIndex = 41
        Me.numDSCMins.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'numDSCHours
        '
        Me.numDSCHours.Location = New System.Drawing.Point(99, 34)
        Me.numDSCHours.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.numDSCHours.Name = "numDSCHours"
        Me.numDSCHours.Size = New System.Drawing.Size(48, 20)
        Me.numDSCHours.TabIndex = 40
        Me.numDSCHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numDSCHours.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 13)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "Capture time limit"
        '
        'LineLabels
        '
        Me.LineLabels.Controls.Add(Me.GroupBox6)
        Me.LineLabels.Controls.Add(Me.Label13)
        Me.LineLabels.Controls.Add(Me.Button1)
        Me.LineLabels.Location = New System.Drawing.Point(4, 22)
        Me.LineLabels.Name = "LineLabels"
        Me.LineLabels.Padding = New System.Windows.Forms.Padding(3)
        Me.LineLabels.Size = New System.Drawing.Size(656, 404)
        Me.LineLabels.TabIndex = 7
        Me.LineLabels.Text = "Line Labels"
        Me.LineLabels.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.sprLineLabels)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 41)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(639, 328)
        Me.GroupBox6.TabIndex = 63
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Default input/output line descriptions"
        '
        'sprLineLabels
        '
        Me.sprLineLabels.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.sprLineLabels.Location = New System.Drawing.Point(10, 19)
        Me.sprLineLabels.Name = "sprLineLabels"
        Me.sprLineLabels.Size = New System.Drawing.Size(619, 298)
        Me.sprLineLabels.TabIndex = 24
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(5, 7)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(650, 26)
        Me.Label13.TabIndex = 62
        Me.Label13.Text = "The line labeller lets you use custom descriptions for each of the BBTK’s input an" & _
    "d output lines. To set the default descriptions enter them below and click on App" & _
    "ly."
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(572, 375)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 61
        Me.Button1.Text = "&Apply"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'BBTK
        '
        Me.BBTK.Controls.Add(Me.GroupBox8)
        Me.BBTK.Controls.Add(Me.GroupBox7)
        Me.BBTK.Controls.Add(Me.GroupBox5)
        Me.BBTK.Controls.Add(Me.GroupBox4)
        Me.BBTK.Controls.Add(Me.GroupBox1)
        Me.BBTK.Controls.Add(Me.cmdApply)
        Me.BBTK.Location = New System.Drawing.Point(4, 22)
        Me.BBTK.Name = "BBTK"
        Me.BBTK.Padding = New System.Windows.Forms.Padding(3)
        Me.BBTK.Size = New System.Drawing.Size(656, 404)
        Me.BBTK.TabIndex = 0
        Me.BBTK.Text = "BBTK"
        Me.BBTK.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label15)
        Me.GroupBox8.Controls.Add(Me.cboStartupMode)
        Me.GroupBox8.Location = New System.Drawing.Point(9, 213)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(638, 63)
        Me.GroupBox8.TabIndex = 60
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Default BBTK Start-up Mode"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(29, 30)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(34, 13)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Mode"
        '
        'cboStartupMode
        '
        Me.cboStartupMode.FormattingEnabled = True
        Me.cboStartupMode.Location = New System.Drawing.Point(96, 26)
        Me.cboStartupMode.Name = "cboStartupMode"
        Me.cboStartupMode.Size = New System.Drawing.Size(160, 21)
        Me.cboStartupMode.TabIndex = 0
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.chkMic2)
        Me.GroupBox7.Controls.Add(Me.chkMic1)
        Me.GroupBox7.Location = New System.Drawing.Point(9, 75)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(638, 63)
        Me.GroupBox7.TabIndex = 57
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Microphone Smoothing"
        '
        'chkMic2
        '
        Me.chkMic2.AutoSize = True
        Me.chkMic2.Location = New System.Drawing.Point(96, 29)
        Me.chkMic2.Name = "chkMic2"
        Me.chkMic2.Size = New System.Drawing.Size(52, 17)
        Me.chkMic2.TabIndex = 1
        Me.chkMic2.Text = "Mic 2"
        Me.chkMic2.UseVisualStyleBackColor = True
        '
        'chkMic1
        '
        Me.chkMic1.AutoSize = True
        Me.chkMic1.Location = New System.Drawing.Point(32, 29)
        Me.chkMic1.Name = "chkMic1"
        Me.chkMic1.Size = New System.Drawing.Size(52, 17)
        Me.chkMic1.TabIndex = 0
        Me.chkMic1.Text = "Mic 1"
        Me.chkMic1.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cmdRescan)
        Me.GroupBox5.Controls.Add(Me.lblCOMPortSpeed)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.cboComPort)
        Me.GroupBox5.Controls.Add(Me.cmdCheck)
        Me.GroupBox5.Location = New System.Drawing.Point(10, 144)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(638, 63)
        Me.GroupBox5.TabIndex = 59
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "USB/COM Port The BBTK Is Hosted On"
        '
        'cmdRescan
        '
        Me.cmdRescan.Location = New System.Drawing.Point(481, 25)
        Me.cmdRescan.Name = "cmdRescan"
        Me.cmdRescan.Size = New System.Drawing.Size(75, 23)
        Me.cmdRescan.TabIndex = 113
        Me.cmdRescan.Text = "Rescan"
        Me.cmdRescan.UseVisualStyleBackColor = True
        '
        'lblCOMPortSpeed
        '
        Me.lblCOMPortSpeed.AutoSize = True
        Me.lblCOMPortSpeed.Location = New System.Drawing.Point(190, 29)
        Me.lblCOMPortSpeed.Name = "lblCOMPortSpeed"
        Me.lblCOMPortSpeed.Size = New System.Drawing.Size(38, 13)
        Me.lblCOMPortSpeed.TabIndex = 113
        Me.lblCOMPortSpeed.Text = "@ bps"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(29, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "COM port"
        '
        'cboComPort
        '
        Me.cboComPort.FormattingEnabled = True
        Me.cboComPort.Location = New System.Drawing.Point(96, 26)
        Me.cboComPort.Name = "cboComPort"
        Me.cboComPort.Size = New System.Drawing.Size(88, 21)
        Me.cboComPort.TabIndex = 0
        '
        'cmdCheck
        '
        Me.cmdCheck.Location = New System.Drawing.Point(325, 25)
        Me.cmdCheck.Name = "cmdCheck"
        Me.cmdCheck.Size = New System.Drawing.Size(150, 23)
        Me.cmdCheck.TabIndex = 57
        Me.cmdCheck.Text = "Check For BBTK"
        Me.cmdCheck.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.chkOpto4)
        Me.GroupBox4.Controls.Add(Me.chkOpto3)
        Me.GroupBox4.Controls.Add(Me.chkOpto2)
        Me.GroupBox4.Controls.Add(Me.chkOpto1)
        Me.GroupBox4.Location = New System.Drawing.Point(9, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(638, 63)
        Me.GroupBox4.TabIndex = 56
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "CRT Refresh Correction (Blocking)"
        '
        'chkOpto4
        '
        Me.chkOpto4.AutoSize = True
        Me.chkOpto4.Location = New System.Drawing.Point(224, 29)
        Me.chkOpto4.Name = "chkOpto4"
        Me.chkOpto4.Size = New System.Drawing.Size(58, 17)
        Me.chkOpto4.TabIndex = 3
        Me.chkOpto4.Text = "Opto 4"
        Me.chkOpto4.UseVisualStyleBackColor = True
        '
        'chkOpto3
        '
        Me.chkOpto3.AutoSize = True
        Me.chkOpto3.Location = New System.Drawing.Point(160, 29)
        Me.chkOpto3.Name = "chkOpto3"
        Me.chkOpto3.Size = New System.Drawing.Size(58, 17)
        Me.chkOpto3.TabIndex = 2
        Me.chkOpto3.Text = "Opto 3"
        Me.chkOpto3.UseVisualStyleBackColor = True
        '
        'chkOpto2
        '
        Me.chkOpto2.AutoSize = True
        Me.chkOpto2.Location = New System.Drawing.Point(96, 29)
        Me.chkOpto2.Name = "chkOpto2"
        Me.chkOpto2.Size = New System.Drawing.Size(58, 17)
        Me.chkOpto2.TabIndex = 1
        Me.chkOpto2.Text = "Opto 2"
        Me.chkOpto2.UseVisualStyleBackColor = True
        '
        'chkOpto1
        '
        Me.chkOpto1.AutoSize = True
        Me.chkOpto1.Location = New System.Drawing.Point(32, 29)
        Me.chkOpto1.Name = "chkOpto1"
        Me.chkOpto1.Size = New System.Drawing.Size(58, 17)
        Me.chkOpto1.TabIndex = 0
        Me.chkOpto1.Text = "Opto 1"
        Me.chkOpto1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton5)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.rtbReceived)
        Me.GroupBox1.Controls.Add(Me.txtSampleRate)
        Me.GroupBox1.Controls.Add(Me.RadioButton4)
        Me.GroupBox1.Controls.Add(Me.cmdSetSampleRate)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 318)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(556, 67)
        Me.GroupBox1.TabIndex = 55
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "BBTK Default Sampling Rate"
        Me.GroupBox1.Visible = False
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Checked = True
        Me.RadioButton5.Location = New System.Drawing.Point(24, 47)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(56, 17)
        Me.RadioButton5.TabIndex = 60
        Me.RadioButton5.TabStop = True
        Me.RadioButton5.Text = "250uS"
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(169, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 59
        Me.Label3.Text = "Custom rate:"
        '
        'rtbReceived
        '
        Me.rtbReceived.Location = New System.Drawing.Point(478, 23)
        Me.rtbReceived.Name = "rtbReceived"
        Me.rtbReceived.Size = New System.Drawing.Size(72, 38)
        Me.rtbReceived.TabIndex = 58
        Me.rtbReceived.TabStop = False
        Me.rtbReceived.Text = ""
        Me.rtbReceived.Visible = False
        '
        'txtSampleRate
        '
        Me.txtSampleRate.Location = New System.Drawing.Point(238, 23)
        Me.txtSampleRate.Name = "txtSampleRate"
        Me.txtSampleRate.Size = New System.Drawing.Size(77, 20)
        Me.txtSampleRate.TabIndex = 58
        Me.txtSampleRate.Text = "250"
        Me.txtSampleRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(96, 24)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(56, 17)
        Me.RadioButton4.TabIndex = 57
        Me.RadioButton4.Text = "500uS"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'cmdSetSampleRate
        '
        Me.cmdSetSampleRate.Location = New System.Drawing.Point(321, 21)
        Me.cmdSetSampleRate.Name = "cmdSetSampleRate"
        Me.cmdSetSampleRate.Size = New System.Drawing.Size(151, 23)
        Me.cmdSetSampleRate.TabIndex = 53
        Me.cmdSetSampleRate.Text = "Set Sample Rate"
        Me.cmdSetSampleRate.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(24, 24)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(56, 17)
        Me.RadioButton3.TabIndex = 56
        Me.RadioButton3.Text = "100uS"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'cmdApply
        '
        Me.cmdApply.Location = New System.Drawing.Point(572, 375)
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.Size = New System.Drawing.Size(75, 23)
        Me.cmdApply.TabIndex = 1
        Me.cmdApply.Text = "&Apply"
        Me.cmdApply.UseVisualStyleBackColor = True
        '
        'tabOptions
        '
        Me.tabOptions.Controls.Add(Me.BBTK)
        Me.tabOptions.Controls.Add(Me.Lines)
        Me.tabOptions.Controls.Add(Me.LineLabels)
        Me.tabOptions.Controls.Add(Me.DSC)
        Me.tabOptions.Controls.Add(Me.DSCAR)
        Me.tabOptions.Location = New System.Drawing.Point(6, 12)
        Me.tabOptions.Name = "tabOptions"
        Me.tabOptions.SelectedIndex = 0
        Me.tabOptions.Size = New System.Drawing.Size(664, 430)
        Me.tabOptions.TabIndex = 0
        '
        'Lines
        '
        Me.Lines.AutoScroll = True
        Me.Lines.AutoScrollMargin = New System.Drawing.Size(0, 20)
        Me.Lines.Controls.Add(Me.cmdLineApply)
        Me.Lines.Controls.Add(Me.cboCustomDiv0)
        Me.Lines.Controls.Add(Me.cboCustomDiv1)
        Me.Lines.Controls.Add(Me.cboCustomDiv2)
        Me.Lines.Controls.Add(Me.cboCustomDiv3)
        Me.Lines.Controls.Add(Me.cboCustomDiv4)
        Me.Lines.Controls.Add(Me.cboCustomDiv5)
        Me.Lines.Controls.Add(Me.cboCustomDiv6)
        Me.Lines.Controls.Add(Me.cboCustomDiv7)
        Me.Lines.Controls.Add(Me.cboCustomDiv8)
        Me.Lines.Controls.Add(Me.cboCustomDiv9)
        Me.Lines.Controls.Add(Me.cboCustomDiv10)
        Me.Lines.Controls.Add(Me.cboCustomDiv11)
        Me.Lines.Controls.Add(Me.cboCustomDiv12)
        Me.Lines.Controls.Add(Me.cboCustomDiv13)
        Me.Lines.Controls.Add(Me.cboCustomDiv14)
        Me.Lines.Controls.Add(Me.cboCustomDiv15)
        Me.Lines.Controls.Add(Me.cboCustomDiv16)
        Me.Lines.Controls.Add(Me.cboCustomDiv17)
        Me.Lines.Controls.Add(Me.cboCustomDiv18)
        Me.Lines.Controls.Add(Me.cboCustomDiv19)
        Me.Lines.Controls.Add(Me.Label14)
        Me.Lines.Controls.Add(Me.PictureBox1)
        Me.Lines.Location = New System.Drawing.Point(4, 22)
        Me.Lines.Name = "Lines"
        Me.Lines.Padding = New System.Windows.Forms.Padding(3)
        Me.Lines.Size = New System.Drawing.Size(656, 404)
        Me.Lines.TabIndex = 8
        Me.Lines.Text = "Lines"
        Me.Lines.UseVisualStyleBackColor = True
        '
        'cmdLineApply
        '
        Me.cmdLineApply.Location = New System.Drawing.Point(491, 554)
        Me.cmdLineApply.Name = "cmdLineApply"
        Me.cmdLineApply.Size = New System.Drawing.Size(75, 23)
        Me.cmdLineApply.TabIndex = 109
        Me.cmdLineApply.Text = "&Apply"
        Me.cmdLineApply.UseVisualStyleBackColor = True
        '
        'cboCustomDiv0
        '
        Me.cboCustomDiv0.FormattingEnabled = True
        Me.cboCustomDiv0.Location = New System.Drawing.Point(17, 498)
        Me.cboCustomDiv0.Name = "cboCustomDiv0"
        Me.cboCustomDiv0.Size = New System.Drawing.Size(144, 21)
        Me.cboCustomDiv0.TabIndex = 129
        '
        'cboCustomDiv1
        '
        Me.cboCustomDiv1.FormattingEnabled = True
        Me.cboCustomDiv1.Location = New System.Drawing.Point(17, 474)
        Me.cboCustomDiv1.Name = "cboCustomDiv1"
        Me.cboCustomDiv1.Size = New System.Drawing.Size(144, 21)
        Me.cboCustomDiv1.TabIndex = 128
        '
        'cboCustomDiv2
        '
        Me.cboCustomDiv2.FormattingEnabled = True
        Me.cboCustomDiv2.Location = New System.Drawing.Point(17, 450)
        Me.cboCustomDiv2.Name = "cboCustomDiv2"
        Me.cboCustomDiv2.Size = New System.Drawing.Size(144, 21)
        Me.cboCustomDiv2.TabIndex = 127
        '
        'cboCustomDiv3
        '
        Me.cboCustomDiv3.FormattingEnabled = True
        Me.cboCustomDiv3.Location = New System.Drawing.Point(17, 426)
        Me.cboCustomDiv3.Name = "cboCustomDiv3"
        Me.cboCustomDiv3.Size = New System.Drawing.Size(144, 21)
        Me.cboCustomDiv3.TabIndex = 126
        '
        'cboCustomDiv4
        '
        Me.cboCustomDiv4.FormattingEnabled = True
        Me.cboCustomDiv4.Location = New System.Drawing.Point(17, 402)
        Me.cboCustomDiv4.Name = "cboCustomDiv4"
        Me.cboCustomDiv4.Size = New System.Drawing.Size(144, 21)
        Me.cboCustomDiv4.TabIndex = 125
        '
        'cboCustomDiv5
        '
        Me.cboCustomDiv5.FormattingEnabled = True
        Me.cboCustomDiv5.Location = New System.Drawing.Point(17, 378)
        Me.cboCustomDiv5.Name = "cboCustomDiv5"
        Me.cboCustomDiv5.Size = New System.Drawing.Size(144, 21)
        Me.cboCustomDiv5.TabIndex = 124
        '
        'cboCustomDiv6
        '
        Me.cboCustomDiv6.FormattingEnabled = True
        Me.cboCustomDiv6.Location = New System.Drawing.Point(17, 354)
        Me.cboCustomDiv6.Name = "cboCustomDiv6"
        Me.cboCustomDiv6.Size = New System.Drawing.Size(144, 21)
        Me.cboCustomDiv6.TabIndex = 123
        '
        'cboCustomDiv7
        '
        Me.cboCustomDiv7.FormattingEnabled = True
        Me.cboCustomDiv7.Location = New System.Drawing.Point(17, 330)
        Me.cboCustomDiv7.Name = "cboCustomDiv7"
        Me.cboCustomDiv7.Size = New System.Drawing.Size(144, 21)
        Me.cboCustomDiv7.TabIndex = 122
        '
        'cboCustomDiv8
        '
        Me.cboCustomDiv8.FormattingEnabled = True
        Me.cboCustomDiv8.Location = New System.Drawing.Point(17, 306)
        Me.cboCustomDiv8.Name = "cboCustomDiv8"
        Me.cboCustomDiv8.Size = New System.Drawing.Size(144, 21)
        Me.cboCustomDiv8.TabIndex = 121
        '
        'cboCustomDiv9
        '
        Me.cboCustomDiv9.FormattingEnabled = True
        Me.cboCustomDiv9.Location = New System.Drawing.Point(17, 282)
        Me.cboCustomDiv9.Name = "cboCustomDiv9"
        Me.cboCustomDiv9.Size = New System.Drawing.Size(144, 21)
        Me.cboCustomDiv9.TabIndex = 120
        '
        'cboCustomDiv10
        '
        Me.cboCustomDiv10.FormattingEnabled = True
        Me.cboCustomDiv10.Location = New System.Drawing.Point(17, 258)
        Me.cboCustomDiv10.Name = "cboCustomDiv10"
        Me.cboCustomDiv10.Size = New System.Drawing.Size(144, 21)
        Me.cboCustomDiv10.TabIndex = 119
        '
        'cboCustomDiv11
        '
        Me.cboCustomDiv11.FormattingEnabled = True
        Me.cboCustomDiv11.Location = New System.Drawing.Point(17, 234)
        Me.cboCustomDiv11.Name = "cboCustomDiv11"
        Me.cboCustomDiv11.Size = New System.Drawing.Size(144, 21)
        Me.cboCustomDiv11.TabIndex = 118
        '
        'cboCustomDiv12
        '
        Me.cboCustomDiv12.FormattingEnabled = True
        Me.cboCustomDiv12.Location = New System.Drawing.Point(17, 210)
        Me.cboCustomDiv12.Name = "cboCustomDiv12"
        Me.cboCustomDiv12.Size = New System.Drawing.Size(144, 21)
        Me.cboCustomDiv12.TabIndex = 117
        '
        'cboCustomDiv13
        '
        Me.cboCustomDiv13.FormattingEnabled = True
        Me.cboCustomDiv13.Location = New System.Drawing.Point(17, 186)
        Me.cboCustomDiv13.Name = "cboCustomDiv13"
        Me.cboCustomDiv13.Size = New System.Drawing.Size(144, 21)
        Me.cboCustomDiv13.TabIndex = 116
        '
        'cboCustomDiv14
        '
        Me.cboCustomDiv14.FormattingEnabled = True
        Me.cboCustomDiv14.Location = New System.Drawing.Point(17, 162)
        Me.cboCustomDiv14.Name = "cboCustomDiv14"
        Me.cboCustomDiv14.Size = New System.Drawing.Size(144, 21)
        Me.cboCustomDiv14.TabIndex = 115
        '
        'cboCustomDiv15
        '
        Me.cboCustomDiv15.FormattingEnabled = True
        Me.cboCustomDiv15.Location = New System.Drawing.Point(17, 138)
        Me.cboCustomDiv15.Name = "cboCustomDiv15"
        Me.cboCustomDiv15.Size = New System.Drawing.Size(144, 21)
        Me.cboCustomDiv15.TabIndex = 114
        '
        'cboCustomDiv16
        '
        Me.cboCustomDiv16.FormattingEnabled = True
        Me.cboCustomDiv16.Location = New System.Drawing.Point(17, 114)
        Me.cboCustomDiv16.Name = "cboCustomDiv16"
        Me.cboCustomDiv16.Size = New System.Drawing.Size(144, 21)
        Me.cboCustomDiv16.TabIndex = 113
        '
        'cboCustomDiv17
        '
        Me.cboCustomDiv17.FormattingEnabled = True
        Me.cboCustomDiv17.Location = New System.Drawing.Point(17, 90)
        Me.cboCustomDiv17.Name = "cboCustomDiv17"
        Me.cboCustomDiv17.Size = New System.Drawing.Size(144, 21)
        Me.cboCustomDiv17.TabIndex = 112
        '
        'cboCustomDiv18
        '
        Me.cboCustomDiv18.FormattingEnabled = True
        Me.cboCustomDiv18.Location = New System.Drawing.Point(17, 66)
        Me.cboCustomDiv18.Name = "cboCustomDiv18"
        Me.cboCustomDiv18.Size = New System.Drawing.Size(144, 21)
        Me.cboCustomDiv18.TabIndex = 111
        '
        'cboCustomDiv19
        '
        Me.cboCustomDiv19.FormattingEnabled = True
        Me.cboCustomDiv19.Location = New System.Drawing.Point(17, 42)
        Me.cboCustomDiv19.Name = "cboCustomDiv19"
        Me.cboCustomDiv19.Size = New System.Drawing.Size(144, 21)
        Me.cboCustomDiv19.TabIndex = 110
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(6, 14)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(587, 14)
        Me.Label14.TabIndex = 63
        Me.Label14.Text = "Select the lines you would like to appear on the 20 Channel Logic Analyser by def" & _
    "ault then click on Apply to save settings."
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(9, 31)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(602, 536)
        Me.PictureBox1.TabIndex = 149
        Me.PictureBox1.TabStop = False
        '
        'cmdBBTK
        '
        Me.cmdBBTK.Location = New System.Drawing.Point(6, 448)
        Me.cmdBBTK.Name = "cmdBBTK"
        Me.cmdBBTK.Size = New System.Drawing.Size(123, 23)
        Me.cmdBBTK.TabIndex = 112
        Me.cmdBBTK.Text = "Use F&actory Defaults"
        Me.cmdBBTK.UseVisualStyleBackColor = True
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(677, 476)
        Me.Controls.Add(Me.cmdBBTK)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.tabOptions)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Startup Options"
        Me.DSCAR.ResumeLayout(False)
        CType(Me.numDSCARRunTimeInSecs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.numDSCARSecs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDSCARMins, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDSCARHours, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DSC.ResumeLayout(False)
        CType(Me.numDSCRunTimeInSecs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.numDSCSecs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDSCMins, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numDSCHours, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LineLabels.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.sprLineLabels, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BBTK.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tabOptions.ResumeLayout(False)
        Me.Lines.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
