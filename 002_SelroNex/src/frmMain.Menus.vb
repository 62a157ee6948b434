' Menu and toolbar handlers for the main window. They export the raw-data and line-by-line
' analysis grids to tab-delimited text, open the module, check and help forms, and arrange the MDI
' child windows. They also send short text commands over the shared serial port comPort, each time
' checking booCOMPortOrJALROTECConnected, setting the port name from strCOMPort, opening, writing
' a four-letter command ended by a line feed and closing again; the memory format and memory check
' leave the port open and start timers instead. The smoothing menus keep per-channel flags and
' check marks in step, then call CheckSmoothing, which rebuilds an eight-character code and sends
' it. DisableModuleButtons keeps only the active test module's button and menu item enabled.
Imports SelroNex.Documentation
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms
Imports NationalInstruments
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the 20 columns of the first sheet of frmRawData's TTL grid to a text file of the
    ''' user's choice: one header line, then one line per sheet row, fields separated by tabs with
    ''' no trailing tab.
    ''' </summary>
    Public Sub ExportRawTTLDataToTabFile()
        Dim I As Integer
        Dim intRow As Integer
        Dim intRows As Integer
        Dim strBuffer As String
        Dim strLine As String
        Dim frsSave As New SaveFileDialog()
        Dim stsStream As FileStream
        Dim strvFile As StreamWriter

        'Present save dialogue to allow user to pick file
        If Len(strRTLFilename) < 1 Then
            ' With no file loaded yet, the dialog starts in the user's Documents folder.
            frsSave.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Else
            ' Cuts the short file name off the end of the full path to leave its folder, e.g.
            ' "C:\Data\run1.rtl" minus "run1.rtl" (8 characters) gives "C:\Data\".
            frsSave.InitialDirectory = Microsoft.VisualBasic.Left(strRTLFilename, Len(strRTLFilename) - Len(strShortRTLFilename))
        End If
        frsSave.Filter = "Tab Delimited Files (*.txt)|*.txt|All Files (*.*)|*.*"
        If (frsSave.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
            Dim strFilename As String = frsSave.FileName

            ' The label is invalidated and DoEvents run so "Exporting..." is painted before the
            ' export loop, which runs on the UI thread and holds it until done.
            lblStatusBarText.Text = "Exporting..."
            lblStatusBarText.Invalidate()
            Application.DoEvents()

            'Open a .txt file in write mode
            stsStream = New FileStream(strFilename, FileMode.Create, FileAccess.Write)
            strvFile = New StreamWriter(stsStream)

            'Write raw data to .txt file
            intRows = frmRawData.sprRawDataTTL.RowCount - 2 'Note that -1 is to avoiding 0 indexing and then one to remove the selection row

            'Create Column Header String
            strBuffer = ""
            ' Header cells 0 to 19 are joined with a tab after every cell but the last, so the
            ' header has exactly 20 fields, matching each data line below.
            For I = 0 To 19
                strLine = frmRawData.fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, I).Text
                strBuffer = strBuffer & strLine
                If I < 19 Then strBuffer = strBuffer & vbTab
            Next I
            ' Header captions may hold line breaks; turning each CrLf into a space keeps the whole
            ' header on a single line of the file.
            strBuffer = Replace(strBuffer, vbCrLf, " ")
            strvFile.WriteLine(strBuffer)

            ' Runs over every row the sheet reports, including an empty last row if present; with
            ' zero rows only the header line is written.
            For intRow = 0 To frmRawData.fpRawDataTTL.Sheets(0).RowCount - 1
                strBuffer = ""
                For I = 0 To 19
                    ' Value is an Object and is converted to String on assignment; Trim turns a
                    ' Nothing cell into an empty field and strips padding, so empty cells still
                    ' produce their tab.
                    strLine = frmRawData.fpRawDataTTL.Sheets(0).Cells(intRow, I).Value
                    strBuffer = strBuffer & Trim(strLine)

                    If I < 19 Then
                        strBuffer = strBuffer & vbTab
                    End If
                Next I
                strvFile.WriteLine(strBuffer)
            Next intRow
            ' The writer is closed before the underlying stream so its buffered text is flushed
            ' into the file first.
            strvFile.Close()
            stsStream.Close()

            ' The status label is set back to "Ready" and repainted the same way once the file is
            ' complete.
            lblStatusBarText.Text = "Ready"
            lblStatusBarText.Invalidate()
            Application.DoEvents()
        End If

    End Sub
    ''' <summary>
    ''' Same procedure as ExportRawTTLDataToTabFile, but for frmAnalysis's line-by-line grid and 108
    ''' columns (indexes 0 to 107).
    ''' </summary>
    Public Sub ExportAnalysisToTabFile()
        Dim I As Integer
        Dim intRow As Integer
        Dim intRows As Integer
        Dim strBuffer As String
        Dim strLine As String
        Dim frsSave As New SaveFileDialog()
        Dim stsStream As FileStream
        Dim strvFile As StreamWriter


        'Present save dialogue to allow user to pick file
        If Len(strRTLFilename) < 1 Then
            frsSave.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Else
            frsSave.InitialDirectory = Microsoft.VisualBasic.Left(strRTLFilename, Len(strRTLFilename) - Len(strShortRTLFilename))
        End If
        frsSave.Filter = "Tab Delimited Files (*.txt)|*.txt|All Files (*.*)|*.*"
        If (frsSave.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
            Dim strFilename As String = frsSave.FileName

            lblStatusBarText.Text = "Exporting..."
            lblStatusBarText.Invalidate()
            Application.DoEvents()

            'Open a .txt file in write mode
            stsStream = New FileStream(strFilename, FileMode.Create, FileAccess.Write)
            strvFile = New StreamWriter(stsStream)

            'Write analysis data to .txt file
            intRows = frmAnalysis.sprLineByLine.RowCount - 2 'Note that -1 is to avoiding 0 indexing and then one to remove the selection row

            'Create Column Header String
            strBuffer = ""
            ' The upper bound 107 must match both the tab test inside this loop and the row loop
            ' below, or header and data lines get different field counts.
            For I = 0 To 107
                strLine = frmAnalysis.fpLineByLine.Sheets(0).ColumnHeader.Cells(0, I).Text
                strBuffer = strBuffer & strLine
                If I < 107 Then strBuffer = strBuffer & vbTab
            Next I
            ' Line breaks in captions become spaces so the header stays on one line.
            strBuffer = Replace(strBuffer, vbCrLf, " ")
            strvFile.WriteLine(strBuffer)

            For intRow = 0 To frmAnalysis.fpLineByLine.Sheets(0).RowCount - 1
                strBuffer = ""
                For I = 0 To 107
                    ' Each cell is converted to text and trimmed; a Nothing cell becomes an empty
                    ' field between tabs.
                    strLine = frmAnalysis.fpLineByLine.Sheets(0).Cells(intRow, I).Value
                    strBuffer = strBuffer & Trim(strLine)

                    If I < 107 Then
                        strBuffer = strBuffer & vbTab
                    End If
                Next I
                strvFile.WriteLine(strBuffer)
            Next intRow
            strvFile.Close()
            stsStream.Close()

            lblStatusBarText.Text = "Ready"
            lblStatusBarText.Invalidate()
            Application.DoEvents()
        End If


    End Sub

    ''' <summary>
    ''' The raw-data menu item goes through ExportRawDataToTabFile.
    ''' </summary>
    Private Sub ExportRawDataToTABFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportRawDataToTABFileToolStripMenuItem.Click
        ExportRawDataToTabFile()
    End Sub

    Private Sub ExportLineByLineAnalysisToTABFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportLineByLineAnalysisToTABFileToolStripMenuItem.Click
        ExportAnalysisToTabFile()
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        frmOptions.ShowDialog()
    End Sub

    Private Sub HelpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripButton.Click

        ' Only records the clip name in strVideoHelpURL; nothing here opens or plays it.
        strVideoHelpURL = "help.mp4"

    End Sub

    ''' <summary>
    ''' Shows what the unit says of itself: the firmware version it answers to FIRM, with the mode
    ''' and port in use.
    ''' </summary>
    Private Sub AboutHardwareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutHardwareToolStripMenuItem.Click
        ' Stays as the shown text unless a connected unit returns a reply containing a semicolon.
        Dim strFirmware As String = "no unit connected"

        If booCOMPortOrJALROTECConnected = True Then
            ' strBuffer and the received-text box are cleared before the request so that any reply
            ' found after the wait belongs to the FIRM command.
            strBuffer = ""
            rtbReceived.Text = ""
            comPort.PortName = strCOMPort
            comPort.Open()
            comPort.Write("FIRM" & Chr(10))
            Wait(200)
            ' InStr gives the semicolon's position or 0, so a nonzero position counts as a valid
            ' reply and its first eight characters are taken as the version; a shorter reply
            ' yields all it has.
            If InStr(strBuffer, ";") Then
                strFirmware = Mid(strBuffer, 1, 8)
            End If
            ' The port is closed again whether or not a reply arrived, leaving it free for the
            ' next command.
            comPort.Close()
        End If

        MessageBox.Show("JALROTEC " & strJALROTECMode & vbCrLf & "Port: " & strCOMPort & vbCrLf & "Firmware version: " & strFirmware, "About Hardware", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        frmAbout.ShowDialog()

    End Sub
    ''' <summary>
    ''' The timer is turned off first so it fires only once; the modal form runs its own message
    ''' loop, and a still-enabled timer would tick again while the form is open.
    ''' </summary>
    Private Sub tmrSTM_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSTM.Tick
        tmrSTM.Enabled = False
        frmRotaryEncoder.ShowDialog()
        frmRotaryEncoder.Focus()
    End Sub
    Private Sub SearchToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchToolStripMenuItem.Click
        ' The address is stored before frmDocumentation is shown, so the form has it when it
        ' opens.
        strBrowserHelpURL = "http://www.toolmaker.example"
        frmDocumentation.Show()
    End Sub

    Private Sub IndexToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndexToolStripMenuItem.Click
        ' Points the documentation form at the user guide PDF in the Documentation folder under
        ' the program's start folder.
        strBrowserHelpURL = "file:\\" & Application.StartupPath & "\Documentation\userguide.pdf"
        frmDocumentation.Show()
    End Sub
    Private Sub InputLineCheckToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InputLineCheckToolStripMenuItem.Click
        frmReadRotayEncoder.ShowDialog()
    End Sub

    Private Sub tbbOutputLineCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbbOutputLineCheck.Click
        frmOutputLineCheck.ShowDialog()
    End Sub

    Private Sub SensorCheckUtilityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SensorCheckUtilityToolStripMenuItem.Click
        frmSensorCheck.Show()

    End Sub

    Private Sub SensorThresholdManagerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SensorThresholdManagerToolStripMenuItem.Click
        frmRotaryEncoder.ShowDialog()
        frmRotaryEncoder.Focus()
    End Sub
    Private Sub FormatBBTKMemoryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FormatBBTKMemoryToolStripMenuItem.Click

        ' The command is sent only when a unit is connected; otherwise the click does nothing.
        If booCOMPortOrJALROTECConnected = True Then
            lblStatusBarText.Text = "Formatting BBTK Internal Memory"
            ' Menus and toolbar are disabled and the wait cursor set before the command goes out.
            Disable_Main_Interface()
            Me.Cursor = Cursors.WaitCursor
            strBuffer = ""
            rtbReceived.Text = ""
            comPort.PortName = strCOMPort
            comPort.Open()
            ' The port stays open and the menus stay disabled when this handler returns;
            ' tmrFormatCheck is enabled to follow up on the format command.
            comPort.Write("SPIF" & vbLf)
            tmrFormatCheck.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Resets only when a unit is connected; when none is, the sensor threshold form is not shown
    ''' either, unlike the toolbar reset button.
    ''' </summary>
    Private Sub ResetARMToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetARMToolStripMenuItem.Click
        If booCOMPortOrJALROTECConnected = True Then
            Reset_BBTK()
        End If

    End Sub
    ''' <summary>
    ''' Holds the serial line in break state, then releases it, and closes the port; the rotary
    ''' encoder form is shown modally afterwards even when no unit is connected.
    ''' </summary>
    Private Sub Reset_BBTK()

        If booCOMPortOrJALROTECConnected = True Then
            comPort.PortName = strCOMPort
            comPort.Open()
            ' BreakState True holds the transmit line in the break condition until it is set back
            ' to False after Wait(1000).
            comPort.BreakState = True
            Wait(1000)
            comPort.BreakState = False
            comPort.Close()
        End If
        frmRotaryEncoder.ShowDialog()

    End Sub
    Private Sub DEBUGToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DEBUGToolStripMenuItem.Click

        frmDebugTest.ShowDialog()

    End Sub
    Private Sub DigitalStimulusCaptureDSCToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DigitalStimulusCaptureDSCToolStripMenuItem.Click
        ' DisableModuleButtons runs first because ShowDialog blocks until the module form closes,
        ' so the one-active-module state has to be in place before it opens.
        DisableModuleButtons("DSC")
        frmDSTTestCode.ShowDialog()
    End Sub
    Private Sub EventGenerationEGToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EventGenerationEGToolStripMenuItem.Click
        DisableModuleButtons("EG")
        frmEG.ShowDialog()

    End Sub
    Private Sub DigitalStimulusCaptureAndResponseDSCARToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DigitalStimulusCaptureAndResponseDSCARToolStripMenuItem.Click
        DisableModuleButtons("DSCAR")
        ' The menu item opens DSCAR modeless with Show, so the main window stays usable; the DSCAR
        ' toolbar button opens the same form modally.
        frmDSCAR.Show()

    End Sub
    Private Sub EventGenerationPulseTrainEGPTToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EventGenerationPulseTrainEGPTToolStripMenuItem.Click
        DisableModuleButtons("EGPT")
        frmEGPluseTrainTTLe.ShowDialog()

    End Sub
    Private Sub DigitalStimulusResponseEchoDSREToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DigitalStimulusResponseEchoDSREToolStripMenuItem.Click
        DisableModuleButtons("DSRE")
        frmDSResponseEcho.ShowDialog()

    End Sub
    Private Sub CloseToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Starts a new file or closes the current one via NewOrClose.
        NewOrClose()
    End Sub
    Private Sub SaveAsToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveAsToolStripButton.Click
        SaveAsRTLFile()
    End Sub
    Private Sub OptionsToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripButton.Click
        frmOptions.ShowDialog()
    End Sub

    Private Sub DSCToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DSCToolStripButton.Click
        DisableModuleButtons("DSC")
        frmDSTTestCode.ShowDialog()
    End Sub

    Private Sub EGToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EGToolStripButton.Click
        DisableModuleButtons("EG")
        frmEG.ShowDialog()
    End Sub

    Private Sub DSCARToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DSCARToolStripButton.Click
        DisableModuleButtons("DSCAR")
        frmDSCAR.ShowDialog()
    End Sub

    Private Sub EGPTToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EGPTToolStripButton.Click
        DisableModuleButtons("EGPT")
        frmEGPluseTrainTTLe.ShowDialog()
    End Sub

    Private Sub DSREToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DSREToolStripButton.Click
        DisableModuleButtons("DSRE")
        frmDSResponseEcho.ShowDialog()
    End Sub
    Private Sub SCUToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SCUToolStripButton.Click
        ' The sensor check form is modeless, so Focus brings it forward when it is already open
        ' behind other windows.
        frmSensorCheck.Show()
        frmSensorCheck.Focus()
    End Sub
    Private Sub STMToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles STMToolStripButton.Click
        frmRotaryEncoder.ShowDialog()
        frmRotaryEncoder.Focus()
    End Sub
    Private Sub ResetToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetToolStripButton.Click
        ' Calls Reset_BBTK without its own connection test; Reset_BBTK tests the connection itself
        ' and still shows the rotary encoder form when none is present.
        Reset_BBTK()
    End Sub
    Private Sub DebugToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DebugToolStripButton.Click

        frmDebugTest.ShowDialog()
    End Sub


    Private Sub ProofToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProofToolStripButton.Click
        frmProof.ShowDialog()
    End Sub

    Private Sub SelfCertifyWithTheProofRepositoryToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelfCertifyWithTheProofRepositoryToolStripMenuItem1.Click
        frmProof.ShowDialog()
    End Sub
    Private Sub ShowMeHowToUseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowMeHowToUseToolStripMenuItem.Click
        ' Both this item and Contents record the same clip name; nothing here plays it.
        strVideoHelpURL = "analyse.mp4"
    End Sub

    Private Sub ContentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContentsToolStripMenuItem.Click
        strVideoHelpURL = "analyse.mp4"
    End Sub

    ''' <summary>Turns the main window's menu and tool bar off during long file and unit operations.</summary>
    Public Sub Disable_Main_Interface()
        MenuStrip.Enabled = False
        ToolStrip.Enabled = False
    End Sub

    ''' <summary>
    ''' Undoes Disable_Main_Interface, enabling both the menu bar and the toolbar again.
    ''' </summary>
    Public Sub Enable_Main_Interface()
        MenuStrip.Enabled = True
        ToolStrip.Enabled = True
    End Sub

    ''' <summary>
    ''' Puts the main window into one-active-module state: all six module toolbar buttons, the five
    ''' module menu items and the three line and threshold check items are disabled, then only the
    ''' chosen module's button and menu item are enabled again.
    ''' </summary>
    Private Sub DisableModuleButtons(ByVal strWhichModuleActive As String)

        DSCToolStripButton.Enabled = False
        EGToolStripButton.Enabled = False
        DSCARToolStripButton.Enabled = False
        EGPTToolStripButton.Enabled = False
        DSREToolStripButton.Enabled = False
        STMToolStripButton.Enabled = False

        DigitalStimulusCaptureDSCToolStripMenuItem.Enabled = False
        EventGenerationEGToolStripMenuItem.Enabled = False
        DigitalStimulusCaptureAndResponseDSCARToolStripMenuItem.Enabled = False
        EventGenerationPulseTrainEGPTToolStripMenuItem.Enabled = False
        DigitalStimulusResponseEchoDSREToolStripMenuItem.Enabled = False

        InputLineCheckToolStripMenuItem.Enabled = False
        tbbOutputLineCheck.Enabled = False
        SensorThresholdManagerToolStripMenuItem.Enabled = False

        ' The separator is shown for every value passed in, even one that matches no case; an
        ' unknown string leaves every module control disabled.
        ActiveModuleSeperator.Visible = True
        Select Case strWhichModuleActive
            ' "RKA" only brings the calibration form forward; all module controls stay disabled
            ' and the active-module menu item is not changed.
            Case "RKA"
                frmRKACalibration.Focus()
            Case "DSC"
                DSCToolStripButton.Enabled = True
                DigitalStimulusCaptureDSCToolStripMenuItem.Enabled = True
                ActiveModuleToolStripMenuItem.Text = "Digital Stimulus Capture (DSC)"
                ActiveModuleToolStripMenuItem.Image = DSCToolStripButton.Image
                ActiveModuleToolStripMenuItem.Visible = True
                ' The Tag holds the same key passed in, so clicking the active-module item can
                ' restore this exact state later.
                ActiveModuleToolStripMenuItem.Tag = "DSC"
                ' Focus here is called before the caller's ShowDialog or Show opens the form.
                frmDSTTestCode.Focus()
            Case "EG"
                EGToolStripButton.Enabled = True
                EventGenerationEGToolStripMenuItem.Enabled = True
                ActiveModuleToolStripMenuItem.Text = "Event Generation (EG)"
                ActiveModuleToolStripMenuItem.Image = EGToolStripButton.Image
                ActiveModuleToolStripMenuItem.Visible = True
                ActiveModuleToolStripMenuItem.Tag = "EG"
                frmEG.Focus()
            Case "DSCAR"
                DSCARToolStripButton.Enabled = True
                DigitalStimulusCaptureAndResponseDSCARToolStripMenuItem.Enabled = True
                ActiveModuleToolStripMenuItem.Text = "Digital Stimulus Capture And Response (DSCAR)"

                ActiveModuleToolStripMenuItem.Image = DSCARToolStripButton.Image
                ActiveModuleToolStripMenuItem.Visible = True
                ActiveModuleToolStripMenuItem.Tag = "DSCAR"
                frmDSCAR.Focus()
            Case "EGPT"
                EGPTToolStripButton.Enabled = True
                EventGenerationPulseTrainEGPTToolStripMenuItem.Enabled = True
                ActiveModuleToolStripMenuItem.Text = "Event Generation Pulse Train (EGPT)"
                ActiveModuleToolStripMenuItem.Image = EGPTToolStripButton.Image
                ActiveModuleToolStripMenuItem.Visible = True
                ActiveModuleToolStripMenuItem.Tag = "EGPT"
                frmEGPluseTrainTTLe.Focus()

            Case "DSRE"
                DSREToolStripButton.Enabled = True
                DigitalStimulusResponseEchoDSREToolStripMenuItem.Enabled = True
                ActiveModuleToolStripMenuItem.Text = "Digital Stimulus Response Echo (DSRE)"
                ActiveModuleToolStripMenuItem.Image = DSREToolStripButton.Image
                ActiveModuleToolStripMenuItem.Visible = True
                ActiveModuleToolStripMenuItem.Tag = "DSRE"
                frmDSResponseEcho.Focus()

        End Select


    End Sub

    Private Sub ActiveModuleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActiveModuleToolStripMenuItem.Click

        ' Tag is an Object converted to String on the call; since it holds the last module key set
        ' above, the click applies that module's state again.
        DisableModuleButtons(ActiveModuleToolStripMenuItem.Tag)

    End Sub
    ''' <summary>
    ''' Builds strSmoothingCorrectionPortValue as eight '1'/'0' characters in a fixed order (Mic1,
    ''' Mic2, Opto4, Opto3, Opto2, Opto1, then two audio bits always "11") and sends it to the unit
    ''' after the SMOO command.
    ''' </summary>
    Public Sub CheckSmoothing()

        'This function sets the correct bit settings that control the autocorrect edge settings
        'The two bits on the end are for audio ... which are always on
        strSmoothingCorrectionPortValue = ""

        ' Each item adds exactly one character, so the string is always eight long; e.g. with only
        ' Mic1 and Opto2 checked the value is "1","0","0","0","1","0" plus "11", i.e. "10001011".
        If Mic1ToolStripMenuItem.Checked = True Then
            strSmoothingCorrectionPortValue = strSmoothingCorrectionPortValue & "1"
        End If
        If Mic1ToolStripMenuItem.Checked = False Then
            strSmoothingCorrectionPortValue = strSmoothingCorrectionPortValue & "0"
        End If

        If Mic2ToolStripMenuItem.Checked = True Then
            strSmoothingCorrectionPortValue = strSmoothingCorrectionPortValue & "1"
        End If
        If Mic2ToolStripMenuItem.Checked = False Then
            strSmoothingCorrectionPortValue = strSmoothingCorrectionPortValue & "0"
        End If

        If BlockOpto4ToolStripMenuItem.Checked = True Then
            strSmoothingCorrectionPortValue = strSmoothingCorrectionPortValue & "1"
        End If
        If BlockOpto4ToolStripMenuItem.Checked = False Then
            strSmoothingCorrectionPortValue = strSmoothingCorrectionPortValue & "0"
        End If

        If BlockOpto3ToolStripMenuItem.Checked = True Then
            strSmoothingCorrectionPortValue = strSmoothingCorrectionPortValue & "1"
        End If
        If BlockOpto3ToolStripMenuItem.Checked = False Then
            strSmoothingCorrectionPortValue = strSmoothingCorrectionPortValue & "0"
        End If

        If BlockOpto2ToolStripMenuItem.Checked = True Then
            strSmoothingCorrectionPortValue = strSmoothingCorrectionPortValue & "1"
        End If
        If BlockOpto2ToolStripMenuItem.Checked = False Then
            strSmoothingCorrectionPortValue = strSmoothingCorrectionPortValue & "0"
        End If

        If BlockOpto1ToolStripMenuItem.Checked = True Then
            strSmoothingCorrectionPortValue = strSmoothingCorrectionPortValue & "1"
        End If
        If BlockOpto1ToolStripMenuItem.Checked = False Then
            strSmoothingCorrectionPortValue = strSmoothingCorrectionPortValue & "0"
        End If

        strSmoothingCorrectionPortValue = strSmoothingCorrectionPortValue & "11"


        'Send Smooth update code to the BBTK
        strBuffer = ""
        rtbReceived.Text = ""
        If booCOMPortOrJALROTECConnected = True Then
            comPort.PortName = strCOMPort
            comPort.Open()
            ' The command line is written first and the bit string on the next line, and the port
            ' is closed again right after.
            comPort.Write("SMOO" & vbLf)
            comPort.Write(strSmoothingCorrectionPortValue & vbLf)
            comPort.Close()
        End If

        ' Sets the cursor back in case a previous operation left the wait cursor on.
        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Checked is read as the item's state after the click. Checking keeps the "all optos" item
    ''' ticked only when all four opto items are checked; unchecking any one clears it.
    ''' CheckSmoothing then sends the new code.
    ''' </summary>
    Private Sub BlockOpto1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlockOpto1ToolStripMenuItem.Click
        If BlockOpto1ToolStripMenuItem.Checked = True Then
            booOpto1CorrectionOn = True
            ' Setting Checked from code does not raise Click, so ticking the "all" item here does
            ' not run its handler and does not reset the other items.
            If BlockOpto1ToolStripMenuItem.Checked = True And BlockOpto2ToolStripMenuItem.Checked = True And BlockOpto3ToolStripMenuItem.Checked = True And BlockOpto4ToolStripMenuItem.Checked = True Then
                RefreshesBlockedOnAllOptosToolStripMenuItem.Checked = True
            End If
        Else
            booOpto1CorrectionOn = False
            RefreshesBlockedOnAllOptosToolStripMenuItem.Checked = False
        End If
        CheckSmoothing()
    End Sub
    ''' <summary>
    ''' Same rule as the Opto 1 handler, for channel 2.
    ''' </summary>
    Private Sub BlockOpto2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlockOpto2ToolStripMenuItem.Click
        If BlockOpto2ToolStripMenuItem.Checked = True Then
            booOpto2CorrectionOn = True
            If BlockOpto1ToolStripMenuItem.Checked = True And BlockOpto2ToolStripMenuItem.Checked = True And BlockOpto3ToolStripMenuItem.Checked = True And BlockOpto4ToolStripMenuItem.Checked = True Then
                RefreshesBlockedOnAllOptosToolStripMenuItem.Checked = True
            End If
        Else
            booOpto2CorrectionOn = False
            RefreshesBlockedOnAllOptosToolStripMenuItem.Checked = False
        End If
        CheckSmoothing()
    End Sub
    ''' <summary>
    ''' Same rule as the Opto 1 handler, for channel 3.
    ''' </summary>
    Private Sub BlockOpto3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlockOpto3ToolStripMenuItem.Click
        If BlockOpto3ToolStripMenuItem.Checked = True Then
            booOpto3CorrectionOn = True
            If BlockOpto1ToolStripMenuItem.Checked = True And BlockOpto2ToolStripMenuItem.Checked = True And BlockOpto3ToolStripMenuItem.Checked = True And BlockOpto4ToolStripMenuItem.Checked = True Then
                RefreshesBlockedOnAllOptosToolStripMenuItem.Checked = True
            End If
        Else
            booOpto3CorrectionOn = False
            RefreshesBlockedOnAllOptosToolStripMenuItem.Checked = False
        End If
        CheckSmoothing()
    End Sub
    ''' <summary>
    ''' Same rule as the Opto 1 handler, for channel 4.
    ''' </summary>
    Private Sub BlockOpto4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlockOpto4ToolStripMenuItem.Click
        If BlockOpto4ToolStripMenuItem.Checked = True Then
            booOpto4CorrectionOn = True
            If BlockOpto1ToolStripMenuItem.Checked = True And BlockOpto2ToolStripMenuItem.Checked = True And BlockOpto3ToolStripMenuItem.Checked = True And BlockOpto4ToolStripMenuItem.Checked = True Then
                RefreshesBlockedOnAllOptosToolStripMenuItem.Checked = True
            End If
        Else
            booOpto4CorrectionOn = False
            RefreshesBlockedOnAllOptosToolStripMenuItem.Checked = False
        End If
        CheckSmoothing()
    End Sub
    ''' <summary>
    ''' Sets all four opto flags and check marks to match the "all" item, then sends a single
    ''' smoothing update rather than one per channel.
    ''' </summary>
    Private Sub RefreshesBlockedOnAllOptosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshesBlockedOnAllOptosToolStripMenuItem.Click
        If RefreshesBlockedOnAllOptosToolStripMenuItem.Checked = True Then
            booOpto1CorrectionOn = True
            booOpto2CorrectionOn = True
            booOpto3CorrectionOn = True
            booOpto4CorrectionOn = True
            BlockOpto1ToolStripMenuItem.Checked = True
            BlockOpto2ToolStripMenuItem.Checked = True
            BlockOpto3ToolStripMenuItem.Checked = True
            BlockOpto4ToolStripMenuItem.Checked = True

        Else
            booOpto1CorrectionOn = False
            booOpto2CorrectionOn = False
            booOpto3CorrectionOn = False
            booOpto4CorrectionOn = False

            BlockOpto1ToolStripMenuItem.Checked = False
            BlockOpto2ToolStripMenuItem.Checked = False
            BlockOpto3ToolStripMenuItem.Checked = False
            BlockOpto4ToolStripMenuItem.Checked = False
        End If
        CheckSmoothing()
    End Sub
    ''' <summary>
    ''' Unlike the opto handlers, the "both" test uses the audio flags, so booAudio1CorrectionOn and
    ''' booAudio2CorrectionOn must stay in step with the Mic check marks for it to be right.
    ''' </summary>
    Private Sub Mic1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mic1ToolStripMenuItem.Click
        If Mic1ToolStripMenuItem.Checked = True Then
            booAudio1CorrectionOn = True
            If booAudio1CorrectionOn = True And booAudio2CorrectionOn = True Then
                BothMicsToolStripMenuItem.Checked = True
            End If
        Else
            booAudio1CorrectionOn = False
            BothMicsToolStripMenuItem.Checked = False
        End If
        CheckSmoothing()
    End Sub
    ''' <summary>
    ''' Same rule as the Mic 1 handler, for the second microphone.
    ''' </summary>
    Private Sub Mic2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mic2ToolStripMenuItem.Click
        If Mic2ToolStripMenuItem.Checked = True Then
            booAudio2CorrectionOn = True
            If booAudio1CorrectionOn = True And booAudio2CorrectionOn = True Then
                BothMicsToolStripMenuItem.Checked = True
            End If
        Else
            booAudio2CorrectionOn = False
            BothMicsToolStripMenuItem.Checked = False
        End If
        CheckSmoothing()
    End Sub
    ''' <summary>
    ''' Sets both audio flags and both mic check marks to match the "both" item, then sends one
    ''' smoothing update.
    ''' </summary>
    Private Sub BothMicsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BothMicsToolStripMenuItem.Click
        If BothMicsToolStripMenuItem.Checked = True Then
            booAudio1CorrectionOn = True
            booAudio2CorrectionOn = True
            Mic1ToolStripMenuItem.Checked = True
            Mic2ToolStripMenuItem.Checked = True
        Else
            booAudio1CorrectionOn = False
            booAudio2CorrectionOn = False
            Mic1ToolStripMenuItem.Checked = False
            Mic2ToolStripMenuItem.Checked = False
        End If

        CheckSmoothing()

    End Sub

    ''' <summary>
    ''' Sends the FLUS command to a connected unit, closing the port straight away without waiting
    ''' for a reply.
    ''' </summary>
    Private Sub FlushUSBBufferToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FlushUSBBufferToolStripMenuItem1.Click
        If booCOMPortOrJALROTECConnected = True Then
            comPort.PortName = strCOMPort
            comPort.Open()
            comPort.Write("FLUS" & vbLf)
            comPort.Close()
        End If
    End Sub

    Private Sub tooTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmDebugTest.ShowDialog()

    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CascadeToolStripMenuItem.Click
        LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TileVerticalToolStripMenuItem.Click
        LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ArrangeIconsToolStripMenuItem.Click
        LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseAllToolStripMenuItem.Click
        ' Asks each open MDI child window in turn to close.
        For Each ChildForm As Form In Me.MdiChildren
            ChildForm.Close()
        Next
    End Sub

    ' Both items check themselves on click, so the bar follows the new check mark.
    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarToolStripMenuItem.Click
        ToolStrip.Visible = ToolBarToolStripMenuItem.Checked
    End Sub

    Private Sub StatusBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusBarToolStripMenuItem.Click
        StatusStrip.Visible = StatusBarToolStripMenuItem.Checked
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ' The splash screen started the program and stays hidden, so it is closed with the main window.
    Private Sub frmMain_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        frmSplash.Close()
    End Sub

    ''' <summary>
    ''' Restores the standard layout: the three data forms are tiled across the main window and the
    ''' notes form is placed to the right of the raw-data form.
    ''' </summary>
    Private Sub DefaultPositonsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultPositonsToolStripMenuItem.Click

        frmRawData.MdiParent = Me
        frmAnalysis.MdiParent = Me
        frmScopeNEW.MdiParent = Me
        frmNotes.MdiParent = Me


        ' Maximized or minimized children are set back to normal first so LayoutMdi and the size
        ' settings below take effect.
        frmScopeNEW.WindowState = FormWindowState.Normal
        frmAnalysis.WindowState = FormWindowState.Normal
        frmRawData.WindowState = FormWindowState.Normal
        frmNotes.WindowState = FormWindowState.Normal

        ' Notes is hidden before tiling so LayoutMdi splits the space among only the scope,
        ' analysis and raw-data forms.
        frmNotes.Hide()
        frmScopeNEW.Show()
        frmAnalysis.Show()
        frmRawData.Show()

        LayoutMdi(MdiLayout.TileHorizontal)


        ' The raw-data form is narrowed to leave room for notes, e.g. a 1400-pixel main window
        ' gives it 930 pixels.
        frmRawData.Width = Me.Width - 470
        frmNotes.Show()
        ' Notes copies the raw-data form's top and height and starts at its right edge, so the two
        ' sit side by side on one row.
        frmNotes.Top = frmRawData.Top
        frmNotes.Height = frmRawData.Height
        frmNotes.Left = frmRawData.Right


    End Sub

    Private Sub BBTKMemoryDiagnosticCheckToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BBTKMemoryDiagnosticCheckToolStripMenuItem.Click
        If booCOMPortOrJALROTECConnected = True Then
            ' The default button is Cancel, and only an explicit Yes starts the check.
            If MessageBox.Show("Are you sure you want to check your BBTK's internal memory? This will take approximately 2 minutes.", "BBTK Memory Check", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button3) = System.Windows.Forms.DialogResult.Yes Then
                lblStatusBarText.Text = "Checking BBTK Internal Memory"
                Disable_Main_Interface()
                Me.Cursor = Cursors.WaitCursor
                Randomize()
                ' Int(26 * Rnd()) is 0 to 25, so the code is 65 to 90, the character codes of the
                ' uppercase letters A to Z; Randomize seeds Rnd so the letter differs from run to
                ' run.
                Dim strCharToWrite As Integer = Int(26 * Rnd()) + 65
                strBuffer = ""
                rtbReceived.Text = ""
                comPort.PortName = strCOMPort
                comPort.Open()
                ' PARC goes first, then the chosen letter on its own line; the port stays open
                ' when this returns.
                comPort.Write("PARC" & vbLf)
                comPort.Write("" & Chr(strCharToWrite) & vbLf)

                ' tmrRAMCheck is enabled to follow up on the memory check; the menus stay disabled
                ' and the wait cursor stays on when this handler returns.
                tmrRAMCheck.Enabled = True
            End If

        End If

    End Sub

End Class
