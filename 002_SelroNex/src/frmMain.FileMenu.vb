Option Explicit On
Imports Microsoft.Win32
Imports System
Imports System.IO
Imports System.Drawing.Printing
Imports System.Drawing.Image
Imports System.Drawing

Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.CellType

Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'MENU and Toolbar Item Click Events:
    '    New tool strip button
    '      new tool strip menu item
    '      close tool strip menu item
    '    Save tool strip menu item
    '      save tool strip button
#Region "Save"
    ''' <summary>
    ''' Writes the capture to the current strRTLFilename as tag lines, each followed by its value
    ''' line. An empty filename hands over to SaveAsRTLFile instead. FileMode.Create replaces any
    ''' existing file of that name.
    ''' </summary>
    Public Sub SaveRTLFile_ORIGINAL()
        'Writes the data in memory to a comma delimited file
        'See if a filename has been specified
        If Len(strRTLFilename) < 1 Then
            'No - display save as dialog
            Call SaveAsRTLFile()

        Else
            'Yes - filename specified so save data

            'Open data file
            Dim fstream As System.IO.FileStream = New FileStream(strRTLFilename, FileMode.Create, FileAccess.Write)
            Dim Sfstream As System.IO.StreamWriter = New StreamWriter(fstream)


            'Write file header

            Sfstream.WriteLine("[PC Software Version]")
            Sfstream.WriteLine("" & intRTLPCDate)

            ' The tag text includes strJALROTECMode, so this header line differs between device modes.
            Sfstream.WriteLine("[" & strJALROTECMode & " ARM Firmware Version]")
            Sfstream.WriteLine("" & intRTLARMDate)

            Sfstream.WriteLine("[Capture Date]")
            Sfstream.WriteLine("" & strLastCaptureDate)

            Sfstream.WriteLine("[Capture Time]")
            Sfstream.WriteLine("" & strLastCaptureTime)

            Sfstream.WriteLine("[Capture Duration (Secs)]")
            Sfstream.WriteLine("" & lngLastCaptureRuntime)

            Sfstream.WriteLine("[Changes]")
            Sfstream.WriteLine("" & lngLastEventsDetected)

            Sfstream.WriteLine("[Samples]")
            Sfstream.WriteLine("" & lngLastSamplesTaken)

            Sfstream.WriteLine("[Soak Rate]")
            Sfstream.WriteLine("" & dblLastSoakRate)

            Sfstream.WriteLine("[Audio In 1 Threshold]")
            Sfstream.WriteLine("" & intSTMAudioIn1)
            Sfstream.WriteLine("[Audio In 2 Threshold]")
            Sfstream.WriteLine("" & intSTMAudioIn2)

            Sfstream.WriteLine("[Audio Out 1 Threshold]")
            Sfstream.WriteLine("" & intSTMAudioOut1)
            Sfstream.WriteLine("[Audio Out 2 Threshold]")
            Sfstream.WriteLine("" & intSTMAudioOut2)

            Sfstream.WriteLine("[Opto 1 Threshold]")
            Sfstream.WriteLine("" & intSTMOpto1)
            Sfstream.WriteLine("[Opto 2 Threshold]")
            Sfstream.WriteLine("" & intSTMOpto2)

            Sfstream.WriteLine("[Opto 3 Threshold]")
            Sfstream.WriteLine("" & intSTMOpto3)
            Sfstream.WriteLine("[Opto 4 Threshold]")
            Sfstream.WriteLine("" & intSTMOpto4)

            Sfstream.WriteLine("[Opto 1 Refreshes Blocked]")
            Sfstream.WriteLine("" & booOpto1CorrectionOn)
            Sfstream.WriteLine("[Opto 2 Refreshes Blocked]")
            Sfstream.WriteLine("" & booOpto2CorrectionOn)

            Sfstream.WriteLine("[Opto 3 Refreshes Blocked]")
            Sfstream.WriteLine("" & booOpto3CorrectionOn)
            Sfstream.WriteLine("[Opto 4 Refreshes Blocked]")
            Sfstream.WriteLine("" & booOpto4CorrectionOn)

            Dim intLC As Integer

            ' Copies the 20 y-axis custom division texts (indexes 0 to 19) into strLineLabels
            ' before writing. Labels edited on the plot are therefore the ones saved, not stale
            ' values from the last load.
            For intLC = 0 To 19

                Call LabelsToLineDescriptions(frmScopeNEW.yAxis.CustomDivisions(intLC).Text, intLC)

            Next

            ' Each of the 20 lines is written as a label line followed by a description line, with
            ' no section tag. This gives 40 lines in a fixed order. Label index 0 pairs with the
            ' Keypad 4 description and index 19 with Audio Out 1, so the pairing runs from the top
            ' of the plot downwards.
            Sfstream.WriteLine("" & strLineLabels(0))
            Sfstream.WriteLine("" & strRTLKeypad4Description)

            Sfstream.WriteLine("" & strLineLabels(1))
            Sfstream.WriteLine("" & strRTLKeypad3Description)

            Sfstream.WriteLine("" & strLineLabels(2))
            Sfstream.WriteLine("" & strRTLKeypad2Description)

            Sfstream.WriteLine("" & strLineLabels(3))
            Sfstream.WriteLine("" & strRTLKeypad1Description)

            Sfstream.WriteLine("" & strLineLabels(4))
            Sfstream.WriteLine("" & strRTLOpto4Description)

            Sfstream.WriteLine("" & strLineLabels(5))
            Sfstream.WriteLine("" & strRTLOpto3Description)

            Sfstream.WriteLine("" & strLineLabels(6))
            Sfstream.WriteLine("" & strRTLOpto2Description)

            Sfstream.WriteLine("" & strLineLabels(7))
            Sfstream.WriteLine("" & strRTLOpto1Description)

            Sfstream.WriteLine("" & strLineLabels(8))
            Sfstream.WriteLine("" & strRTLTTLIn2Description)

            Sfstream.WriteLine("" & strLineLabels(9))
            Sfstream.WriteLine("" & strRTLTTLIn1Description)

            Sfstream.WriteLine("" & strLineLabels(10))
            Sfstream.WriteLine("" & strRTLAudIn2Description)

            Sfstream.WriteLine("" & strLineLabels(11))
            Sfstream.WriteLine("" & strRTLAudIn1Description)

            Sfstream.WriteLine("" & strLineLabels(12))
            Sfstream.WriteLine("" & strRTLASC4Description)

            Sfstream.WriteLine("" & strLineLabels(13))
            Sfstream.WriteLine("" & strRTLASC3Description)

            Sfstream.WriteLine("" & strLineLabels(14))
            Sfstream.WriteLine("" & strRTLASC2Description)

            Sfstream.WriteLine("" & strLineLabels(15))
            Sfstream.WriteLine("" & strRTLASC1Description)

            Sfstream.WriteLine("" & strLineLabels(16))
            Sfstream.WriteLine("" & strRTLTTLOut2Description)

            Sfstream.WriteLine("" & strLineLabels(17))
            Sfstream.WriteLine("" & strRTLTTLOut1Description)

            Sfstream.WriteLine("" & strLineLabels(18))
            Sfstream.WriteLine("" & strRTLAudOut2Description)

            Sfstream.WriteLine("" & strLineLabels(19))
            Sfstream.WriteLine("" & strRTLAudOut1Description)

            ' Unlike every other tag, this one has no brackets. The notes text is written as is,
            ' so notes containing line breaks take up several lines before [Data].
            Sfstream.WriteLine("Notes")
            Sfstream.WriteLine("" & frmNotes.txtNotes.Text)

            'Write data header
            Sfstream.WriteLine("[Data]")

            'Write data to file

            Dim intDL As Integer

            ' Raw data arrays are 1-based, so entries 1 to intLineCounter are written. A zero
            ' counter writes nothing. The TTLe lines follow straight after the main lines inside
            ' the same [Data] section, with no separator.
            For intDL = 1 To intLineCounter
                Sfstream.WriteLine(strRawData(intDL))
            Next

            For intDL = 1 To intLineCounterTTLe
                Sfstream.WriteLine(strRawDataTTLe(intDL))
            Next


            'Close file
            Sfstream.Close()
            fstream.Close()
        End If

    End Sub


#End Region

    'Open the data file
#Region "Open"
    Public Sub OpenRTLFile()
        'Prompt for file to open
        OpenFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        If Len(strRTLFilename) < 1 Then
            'No directory selected on save so select My Documents to start directory
            OpenFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Else
            ' The start folder is found by cutting the short name off the end of the full path.
            ' This relies on strShortRTLFilename being the tail of strRTLFilename. Example:
            ' "C:\Data\run1.rtl" (16 chars) minus "run1.rtl" (8 chars) gives "C:\Data\".
            OpenFileDialog.InitialDirectory = Microsoft.VisualBasic.Left(strRTLFilename, Len(strRTLFilename) - Len(strShortRTLFilename))
        End If

        ' Cleared so the dialog does not pre-fill the previous name.
        OpenFileDialog.FileName = ""
        OpenFileDialog.Filter = "Data Files (*.rtl)|*.rtl|All Files (*.*)|*.*"
        If OpenFileDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            'Change mouse cursor to hour glass
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            frmRawData.Cursor = System.Windows.Forms.Cursors.WaitCursor
            frmAnalysis.Cursor = System.Windows.Forms.Cursors.WaitCursor
            frmAnalysis.sprLineByLine.Cursor = System.Windows.Forms.Cursors.WaitCursor
            frmScopeNEW.Cursor = System.Windows.Forms.Cursors.WaitCursor
            frmNotes.Cursor = System.Windows.Forms.Cursors.WaitCursor
            frmNotes.txtNotes.Cursor = System.Windows.Forms.Cursors.WaitCursor
            frmScopeNEW.nobPanX.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' The pan knob is disabled during the load, so it cannot be moved while data is being
            ' replaced. It is enabled again once plotting ends.
            frmScopeNEW.nobPanX.Enabled = False

            'Disable interface
            Call Disable_Main_Interface()

            'Possible mouse cursor change flicker fix
            System.Windows.Forms.Application.DoEvents()

            'Update filename
            strRTLFilename = OpenFileDialog.FileName
            Dim intFSL As Integer
            ' InStrRev gives the 1-based position of the last backslash. In "C:\Data\run1.rtl"
            ' that is 8, so Right takes 16 - 8 = 8 chars, giving "run1.rtl". With no backslash the
            ' result is 0 and the short name is left unchanged.
            intFSL = InStrRev(strRTLFilename, "\")
            If intFSL <> 0 Then
                strShortRTLFilename = Microsoft.VisualBasic.Right(strRTLFilename, Len(strRTLFilename) - intFSL)
            End If
            Me.Text = "SelroNex - " & strShortRTLFilename

            'Disable save and enable save as menu options
            SaveToolStripMenuItem.Enabled = False
            SaveToolStripButton.Enabled = False
            SaveAsToolStripMenuItem.Text = "Save " & strShortRTLFilename & " As..."

            'Set no of lines in line by line spreadsheet to 0
            intTotalNoOfAnalysisLines = 0

            'Clear memory variables
            lblStatusBarText.Text = "Loading raw data"
            lblStatusBarText.Invalidate()
            ' Variables are cleared before the file is read, so values from the previous capture
            ' do not carry into the new one. The plot is drawn last, after analysis and opto
            ' correction have run.
            Call Clear_Variables()

            'Load data to raw data grid form
            frmRawData.Load_Raw_Data_From_File()

            'Analyse data
            frmAnalysis.Analyze()

            'Determine if any opto corrections required
            frmAnalysis.OptoCorrection()

            'Plot the data
            frmScopeNEW.ScopePlot()

            'Change mouse cursor back to normal
            Me.Cursor = System.Windows.Forms.Cursors.Default
            frmRawData.Cursor = System.Windows.Forms.Cursors.Default
            frmAnalysis.Cursor = System.Windows.Forms.Cursors.Default
            frmAnalysis.sprLineByLine.Cursor = System.Windows.Forms.Cursors.Default
            frmScopeNEW.Cursor = System.Windows.Forms.Cursors.Default
            frmNotes.Cursor = System.Windows.Forms.Cursors.Default
            frmNotes.txtNotes.Cursor = System.Windows.Forms.Cursors.Default
            frmScopeNEW.nobPanX.Cursor = System.Windows.Forms.Cursors.Default
            frmScopeNEW.nobPanX.Enabled = True

            'Enable interface
            Call Enable_Main_Interface()

            'Possible mouse cursor change flicker fix
            System.Windows.Forms.Application.DoEvents()

        End If

        ' Runs whether the dialog was confirmed or cancelled. The status text and progress bar are
        ' reset in both cases.
        Me.Cursor = System.Windows.Forms.Cursors.Default

        lblStatusBarText.Text = "Ready"
        lblStatusBarText.Invalidate()
        prgProgressBar.Value = 0
        prgProgressBar.Invalidate()

    End Sub


#End Region

    'Clear the spreadsheet
#Region "ClearSpreadsheets"
    ''' <summary>
    ''' RowCount is set to 1 before ClearRange, so each grid keeps one empty row and only that row
    ''' has to be cleared. The final True clears data only and keeps cell formatting.
    ''' </summary>
    Public Sub ClearSpreadsheets()
        'Clear the contents of spreadsheet
        frmRawData.fpRawData.Sheets(0).RowCount = 1
        frmRawData.fpRawData.Sheets(0).ClearRange(0, 0, frmRawData.fpRawData.Sheets(0).RowCount, frmRawData.fpRawData.Sheets(0).ColumnCount, True)

        'Clear the contents of spreadsheet
        frmRawData.fpRawDataTTL.Sheets(0).RowCount = 1
        frmRawData.fpRawDataTTL.Sheets(0).ClearRange(0, 0, frmRawData.fpRawDataTTL.Sheets(0).RowCount, frmRawData.fpRawDataTTL.Sheets(0).ColumnCount, True)

        'Clear line by line spreadsheet
        frmAnalysis.fpLineByLine.Sheets(0).RowCount = 1
        frmAnalysis.fpLineByLine.Sheets(0).ClearRange(0, 0, frmAnalysis.fpLineByLine.Sheets(0).RowCount, frmAnalysis.fpLineByLine.Sheets(0).ColumnCount, True)

    End Sub

#End Region

    'New & Close routine
#Region "NewOrClose"
    ''' <summary>
    ''' Shared by New and Close. Resets the title, menus, correction settings, grids, plot, notes
    ''' and file name to a blank workspace.
    ''' </summary>
    Public Sub NewOrClose()
        Me.Text = "SelroNex"

        'Enable save menu options
        SaveToolStripMenuItem.Text = "&Save"
        SaveToolStripMenuItem.Enabled = True
        SaveToolStripButton.Enabled = True

        EventGenerationEGToolStripMenuItem.Enabled = True
        DigitalStimulusCaptureAndResponseDSCARToolStripMenuItem.Enabled = True
        EventGenerationPulseTrainEGPTToolStripMenuItem.Enabled = True
        DigitalStimulusCaptureDSCToolStripMenuItem.Enabled = True

        EventGenerationPulseTrainEGPTToolStripMenuItem.Enabled = True
        DigitalStimulusResponseEchoDSREToolStripMenuItem.Enabled = True

        'Deselect Optic Correction On menu options
        RefreshesBlockedOnAllOptosToolStripMenuItem.Checked = False
        ' Menu checks and correction flags both come from the config values, where any nonzero
        ' value means on.
        BlockOpto1ToolStripMenuItem.Checked = (intConfigOpto1RefreshBlock <> 0)
        BlockOpto2ToolStripMenuItem.Checked = (intConfigOpto2RefreshBlock <> 0)
        BlockOpto3ToolStripMenuItem.Checked = (intConfigOpto3RefreshBlock <> 0)
        BlockOpto4ToolStripMenuItem.Checked = (intConfigOpto4RefreshBlock <> 0)

        'Deselect Opto Correction On variables
        booOpto1CorrectionOn = (intConfigOpto1RefreshBlock <> 0)
        booOpto2CorrectionOn = (intConfigOpto2RefreshBlock <> 0)
        booOpto3CorrectionOn = (intConfigOpto3RefreshBlock <> 0)
        booOpto4CorrectionOn = (intConfigOpto4RefreshBlock <> 0)

        ' The "all optos" item is checked only when all four optos are on. Otherwise it stays
        ' cleared from above.
        If booOpto1CorrectionOn = True And booOpto2CorrectionOn = True And booOpto3CorrectionOn = True And booOpto4CorrectionOn = True Then
            RefreshesBlockedOnAllOptosToolStripMenuItem.Checked = True
        End If

        'Deselect mic audio correction On menu options
        Mic1ToolStripMenuItem.Checked = (intConfigAudio1Correction <> 0)
        Mic2ToolStripMenuItem.Checked = (intConfigAudio2Correction <> 0)

        'Deselect mic audio correction Ons variables
        booAudio1CorrectionOn = (Not intConfigAudio1Correction = 0)
        booAudio2CorrectionOn = (Not intConfigAudio2Correction = 0)
        BothMicsToolStripMenuItem.Checked = False

        ' "Both mics" is checked only when both audio corrections are on.
        If booAudio1CorrectionOn = True And booAudio2CorrectionOn = True Then
            BothMicsToolStripMenuItem.Checked = True
        End If


        'Remove file path from save as text
        SaveAsToolStripMenuItem.Text = "Save As..."

        'Load config settings for mBBTK
        If strJALROTECMode = "mBBTKv2" Then
            ' Uses the mode in force when New or Close was chosen, since the mode is switched back
            ' to the startup mode only below.
            Call LoadConfigSettings_mJALROTEC()
        End If

        ' If the device type was changed since startup, the interface is rebuilt for the startup
        ' type. Both branches clear the same three grids, but only this one rebuilds the analysis
        ' sheet.
        If strLastIterfaceType <> strStartupJALROTECMode Then

            'Set interface to original start up bbtk type selection
            strJALROTECMode = strStartupJALROTECMode
            ' All three mode variables are made equal, so CheckInterfaceType finds no mismatch
            ' afterwards.
            strLastIterfaceType = strJALROTECMode
            strInterfaceType = strJALROTECMode

            'Show interface for current device type
            frmRawData.Show_Interface_For_BBTK_Type()

            'Clear data grids
            frmRawData.fpRawData.Sheets(0).RowCount = 1
            frmRawData.fpRawData.Sheets(0).ClearRange(0, 0, frmRawData.fpRawData.Sheets(0).RowCount, frmRawData.fpRawData.Sheets(0).ColumnCount, True)
            frmRawData.fpRawDataTTL.Sheets(0).RowCount = 1
            frmRawData.fpRawDataTTL.Sheets(0).ClearRange(0, 0, frmRawData.fpRawDataTTL.Sheets(0).RowCount, frmRawData.fpRawDataTTL.Sheets(0).ColumnCount, True)
            frmAnalysis.fpLineByLine.Sheets(0).RowCount = 1
            frmAnalysis.fpLineByLine.Sheets(0).ClearRange(0, 0, frmAnalysis.fpLineByLine.Sheets(0).RowCount, frmAnalysis.fpLineByLine.Sheets(0).ColumnCount, True)

            'Reload analysis spreadsheet
            frmAnalysis.Prepare_Analysis_Spreadsheet()

        Else

            'Clear data grids
            frmRawData.fpRawData.Sheets(0).RowCount = 1
            frmRawData.fpRawData.Sheets(0).ClearRange(0, 0, frmRawData.fpRawData.Sheets(0).RowCount, frmRawData.fpRawData.Sheets(0).ColumnCount, True)
            frmRawData.fpRawDataTTL.Sheets(0).RowCount = 1
            frmRawData.fpRawDataTTL.Sheets(0).ClearRange(0, 0, frmRawData.fpRawDataTTL.Sheets(0).RowCount, frmRawData.fpRawDataTTL.Sheets(0).ColumnCount, True)
            frmAnalysis.fpLineByLine.Sheets(0).RowCount = 1
            frmAnalysis.fpLineByLine.Sheets(0).ClearRange(0, 0, frmAnalysis.fpLineByLine.Sheets(0).RowCount, frmAnalysis.fpLineByLine.Sheets(0).ColumnCount, True)

        End If

        'Clear oscilloscope plot
        frmScopeNEW.ScatterGraph.ClearData()
        frmScopeNEW.Reset_X_Range()
        frmScopeNEW.Format_Y_axis()
        txtSourceRawData.Text = ""

        'Clear memory variables
        strShortRTLFilename = ""
        ' With the file name empty, the save routine above goes to Save As, and the open and
        ' export dialogs start in My Documents.
        strRTLFilename = ""
        Call Clear_Variables()

        'Clear notes box
        frmNotes.txtNotes.Text = ""

        'Clear rtl file statistics list box
        frmScopeNEW.lstRTLStatistics.Items.Clear()

        'Reset cursors
        frmScopeNEW.CursorToolStripMenuItem.Checked = False
        ' Cursor items 0, 1 and 2 are all hidden, together with their labels.
        frmScopeNEW.ScatterGraph.Cursors().Item(0).Visible = False
        lblCursorA.Visible = False
        lblCursorB.Visible = False
        lblMeasure.Visible = False
        lblKey.Visible = False
        frmScopeNEW.ScatterGraph.Cursors().Item(1).Visible = False
        frmScopeNEW.ScatterGraph.Cursors().Item(2).Visible = False

    End Sub

#End Region

    'Check if data grid is for correct device type selected
#Region "CheckInterfaceType"
    ''' <summary>
    ''' Rebuilds the raw data and analysis layouts only when the device mode has changed.
    ''' strLastIterfaceType is updated last, so a repeat call does nothing.
    ''' </summary>
    Public Sub CheckInterfaceType()
        'See if interface type of data grid is that of what configured bbtk type - if not reconfigure for correct type of device
        If strLastIterfaceType <> strJALROTECMode Then

            'Show interface for current device type
            frmRawData.Show_Interface_For_BBTK_Type()

            'Reload analysis spreadsheet
            frmAnalysis.Prepare_Analysis_Spreadsheet()

            strLastIterfaceType = strJALROTECMode

        End If

    End Sub

#End Region

    Private Sub NewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripButton.Click
        'Create a new file
        Call NewOrClose()

    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        'Create a new file
        Call NewOrClose()

    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        'Close the file
        Call NewOrClose()

    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Call OpenRTLFile()

    End Sub

    Private Sub OpenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click
        Call OpenRTLFile()

    End Sub

    Private Sub SaveAsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripMenuItem.Click
        Call SaveAsRTLFile()

    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Call SaveRTLFile()

    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        Call SaveRTLFile()

    End Sub

    ''' <summary>
    ''' Prints the text of the raw data text box, not the grid contents, in 8 point Tahoma.
    ''' </summary>
    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripMenuItem.Click
        'Define print area
        Dim MyText As Module1.TextPrint = _
            New Module1.TextPrint(frmRawData.txtRawData.Text)
        MyText.Font = New Font("Tahoma", 8)


        MyText.Print()


    End Sub

    Private Sub CopyOscilloscpePlotToClipboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyOscilloscpePlotToClipboardToolStripMenuItem.Click
        lblStatusBarText.Text = "Copying to clipboard..."
        lblStatusBarText.Invalidate()
        ' DoEvents lets the status label repaint before the copy holds the UI thread.
        System.Windows.Forms.Application.DoEvents()

        frmScopeNEW.ScatterGraph.ToClipboard()

        lblStatusBarText.Text = "Ready"
        lblStatusBarText.Invalidate()
        System.Windows.Forms.Application.DoEvents()

    End Sub


    Private Sub ExportOscilloscopePlotToImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportOscilloscopePlotToImageToolStripMenuItem.Click
        Call ExportScopeToPNG()
    End Sub

#Region "ExportScopeToPNG"
    Public Sub ExportScopeToPNG()
        'Export the current scope display to a png image file
        'Prompt for image to export to
        Dim OpenSavePNG As New System.Windows.Forms.SaveFileDialog

        If Len(strRTLFilename) < 1 Then
            'No directory selected on save so select My Documents to start directory
            OpenSavePNG.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Else
            OpenSavePNG.InitialDirectory = Microsoft.VisualBasic.Left(strRTLFilename, Len(strRTLFilename) - Len(strShortRTLFilename))
        End If

        OpenSavePNG.Filter = "Image Files (*.png)|*.png|All Files (*.*)|*.*"
        If OpenSavePNG.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            Dim strImageFileName As String
            strImageFileName = OpenSavePNG.FileName

            ' Always writes PNG data, whatever extension or filter the user picked.
            frmScopeNEW.ScatterGraph.ToFile(strImageFileName, ImageType.Png)


        End If

    End Sub

#End Region

#Region "ExportRawDataToTabFile"
    ''' <summary>
    ''' Writes a header row and then every row of fpRawData, using a fixed 24 columns (0 to 23).
    ''' Columns are separated by tabs, with none after the last column. Example: "A", "B", "C"
    ''' becomes "A&lt;tab&gt;B&lt;tab&gt;C".
    ''' </summary>
    Public Sub ExportRawDataToTabFile()
        'Exports the raw data in the spreadsheet to a tab delimited file
        Dim lngSpreadSheetRow As Integer
        Dim strCurrentValue As String
        Dim strSpreadSheetValue As String
        Dim intColumns As Integer

        'Open file
        'Display save as file directory box

        Dim OpenSaveTextFile As New System.Windows.Forms.SaveFileDialog

        If Len(strRTLFilename) < 1 Then
            'No directory selected on save so select My Documents to start directory
            OpenSaveTextFile.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Else
            OpenSaveTextFile.InitialDirectory = Microsoft.VisualBasic.Left(strRTLFilename, Len(strRTLFilename) - Len(strShortRTLFilename))
        End If

        OpenSaveTextFile.Filter = "Tab Delimited Files (*.txt)|*.txt|All Files (*.*)|*.*"
        If OpenSaveTextFile.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

            Dim strExportFileName As String
            strExportFileName = OpenSaveTextFile.FileName

            lblStatusBarText.Text = "Exporting..."
            lblStatusBarText.Invalidate()
            System.Windows.Forms.Application.DoEvents()

            'Open file
            Dim fstreamExp As System.IO.FileStream = New FileStream(strExportFileName, FileMode.Create, FileAccess.Write)
            Dim StextWriterExp As System.IO.StreamWriter = New StreamWriter(fstreamExp)

            'Get no of rows
            lngSpreadSheetRow = frmRawData.sprRawData.RowCount - 2

            'Get column headers
            strCurrentValue = ""

            For intColumns = 0 To 23
                'Write heading to string
                strSpreadSheetValue = frmRawData.fpRawData.Sheets(0).ColumnHeader.Cells(0, intColumns).Text

                strCurrentValue = strCurrentValue & strSpreadSheetValue
                If intColumns < 23 Then
                    strCurrentValue = strCurrentValue & vbTab
                End If

            Next intColumns

            'Replace any CrLf with a space
            strCurrentValue = Replace(strCurrentValue, vbCrLf, " ")

            'Write current total contents of the string to the file
            StextWriterExp.WriteLine(strCurrentValue)

            ' The row count is read from the sheet itself, so every row present is written,
            ' including a single empty row left by a clear.
            For lngSpreadSheetRow = 0 To frmRawData.fpRawData.Sheets(0).RowCount - 1

                strCurrentValue = ""

                For intColumns = 0 To 23

                    'Write current line of data in the string - maybe terminated by crlf
                    strSpreadSheetValue = frmRawData.fpRawData.Sheets(0).Cells(lngSpreadSheetRow, intColumns).Value

                    'Remove any extraneous spaces
                    strSpreadSheetValue = Trim(strSpreadSheetValue)

                    strCurrentValue = strCurrentValue & strSpreadSheetValue
                    If intColumns < 23 Then
                        strCurrentValue = strCurrentValue & vbTab
                    End If

                Next intColumns

                'Write current total contents of the string to the file
                StextWriterExp.WriteLine(strCurrentValue)

            Next lngSpreadSheetRow

            'Close file
            StextWriterExp.Close()
            fstreamExp.Close()

            lblStatusBarText.Text = "Ready"
            lblStatusBarText.Invalidate()
            System.Windows.Forms.Application.DoEvents()

        End If

    End Sub

#End Region

End Class
