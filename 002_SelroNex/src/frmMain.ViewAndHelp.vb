Option Explicit On
Imports Microsoft.Win32
Imports FarPoint.Win.Spread
Imports System.Threading
Imports System.Threading.Thread
Imports FarPoint.Win.Chart


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'BBTK Update Checking Variables

    Private Sub tmrRAMCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRAMCheck.Tick

        ' InStr returns the 1-based position of the text, or 0 when it is absent, and any nonzero
        ' position counts as True here. The memory test is therefore judged by whether a "0" or a
        ' "1" appears anywhere in strBuffer. The timer keeps ticking until one of them does.
        If InStr(strBuffer, "0") Then

            'BBTK response detected, enable main interface
            tmrRAMCheck.Enabled = False
            ' The cursor and status text are restored before the modal message box, so the form no
            ' longer looks busy while the user reads the result.
            Me.Cursor = Cursors.Default
            lblStatusBarText.Text = "Ready"
            MessageBox.Show("Your internal BBTK memory has been verified successfully.", "BBTK Memory Status", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Enable_Main_Interface()
            ' MessageBox.Show blocks until the user dismisses it, so the port stays open until the
            ' result has been acknowledged and the interface re-enabled.
            comPort.Close()

        End If

        ' This check is separate from the "0" check above rather than an Else. Both run on every
        ' tick, and each has its own stop-and-report sequence.
        If InStr(strBuffer, "1") Then

            'BBTK response detected, enable main interface
            tmrRAMCheck.Enabled = False
            Me.Cursor = Cursors.Default
            lblStatusBarText.Text = "Ready"
            MessageBox.Show("A memory parity error has been detected in your BBTK's internal RAM. Please contact the BBTK for advice.", "BBTK Memory Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Enable_Main_Interface()
            comPort.Close()

        End If

    End Sub

    ''' <summary>
    ''' Polls strBuffer until the completion marker appears. This handler has no tick counter or
    ''' time limit, so the timer runs until "DONE;" is seen.
    ''' </summary>
    Private Sub tmrFormatCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFormatCheck.Tick

        'BBTK formatting is pretty quick, only a second or so ,should be enough time
        'to push everything through in the buffer and return the DONE; message. So
        'this looks for that message, which is enough to tell us the format has finished
        'successfully.

        If InStr(strBuffer, "DONE;") Then

            ' Stopping the timer first keeps later ticks from showing the success message again
            ' while the modal dialog is open.
            tmrFormatCheck.Enabled = False       'Stop the tmr
            Me.Cursor = Cursors.Default         'Restore original cursor
            lblStatusBarText.Text = "Ready"     'Re-enable main interface
            MessageBox.Show("Your internal BBTK memory has been formatted successfully.", "BBTK Format Status", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Enable_Main_Interface()             'Re-enable main interface
            comPort.Close()
            Exit Sub

        End If

    End Sub

    ''' <summary>
    ''' Puts the notes window's text on the clipboard as plain text.
    ''' </summary>
    Private Sub CopyNotesToClipboardToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CopyNotesToClipboardToolStripMenuItem.Click
        ' This local named Text hides the form's own Text property inside this method, so the
        ' assignment below does not change the window caption.
        Dim Text As String

        ' Nothing converted to Integer is 0, so this exits when the notes are empty.
        ' Clipboard.SetText rejects an empty string.
        If frmNotes.txtNotes.Text.Length = Nothing Then
            Exit Sub
        End If

        'Get the text on the input line
        Text = frmNotes.txtNotes.Text
        'This line will copy the text from the input line on the main form to the clipboard
        Clipboard.SetText(Text, TextDataFormat.Text)

    End Sub

    ''' <summary>
    ''' Builds an update query from the PC and firmware versions, then hands the reply to
    ''' tmrUpdateCheck_Tick, which polls for it. The firmware version is asked of the device only
    ''' when a connection flag is set.
    ''' </summary>
    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        Dim tmpFIRM As String

        'Send FIRM command to get BBTK version
        If booCOMPortOrJALROTECConnected = True Then
            strBuffer = ""            'Clear buffer
            rtbReceived.Text = ""     'Remove all text from the rich text box
            comPort.PortName = strCOMPort
            comPort.Open()
            ' The command is terminated by a line feed (Chr(10)). The 200 ms Wait gives the reply
            ' time to reach strBuffer before it is read.
            comPort.Write("FIRM" & Chr(10))
            Wait(200)
            tmpFIRM = strBuffer
            ' A reply containing ";" is taken as valid, and its first 8 characters are used as the
            ' firmware date.
            If InStr(tmpFIRM, ";") Then
                txtARMVer.Text = Mid(tmpFIRM, 1, 8)
            Else
                ' 99999999 marks an unknown firmware version. tmrUpdateCheck_Tick tests for
                ' exactly this value and reports it instead of comparing it with the server.
                txtARMVer.Text = "99999999"
                intARMDate = CInt(txtARMVer.Text)
            End If
        Else
            txtARMVer.Text = "99999999"
            intARMDate = CInt(txtARMVer.Text)
        End If

        ' Resets the state that tmrUpdateCheck_Tick accumulates across ticks: the page text, the
        ' count of ticks without an answer, the number of updates found and the message being
        ' built.
        strHTML = ""                'Clear Ret variables
        intUpdateServerWaitCount = 0
        intUpdateCount = 0
        strUpdateMessage = ""

        intARMDate = CInt(txtARMVer.Text)       'Convert to interger
        txtPCVer.Text = CStr(intPCDate)         'The PC software's own version
        intPCDate = CInt(txtPCVer.Text)         'Convert to interger
        ' False marks a manual check. The tick handler then also reports version matches, compares
        ' firmware and offers the support site when nothing is new.
        booAutomaticUpdateCheck = False         'Normal update check
        ' Navigate returns before the page has loaded, so the reply is not read here. It is read
        ' from DocumentText by the timer started next.
        wwwUpdateCheck.Navigate("http://" & strJALROTECUpdateServer & "/bbtk_update_check/update.php?pc=" & CStr(intPCDate) & "&arm=" & CStr(intARMDate) & "&serial=" & strJALROTECSerial)
        tmrUpdateCheck.Enabled = True           'Start the timer to check progress
        comPort.Close()

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripLabel.Click
        frmLineLabels.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs repeatedly until the page holds a reply, an error or too many empty ticks. Each of
    ''' these paths disables the timer.
    ''' </summary>
    Private Sub tmrUpdateCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUpdateCheck.Tick
        Dim strVer() As String            'Ret variable
        Dim Ret As DialogResult             'Ret variable
        Dim Dx As DialogResult            'Ret variable

        'Strip out the version number from the HTML the web browser has returned
        strHTML = wwwUpdateCheck.DocumentText

        'Check to see if we have version numbers, or error message embedded in the HTML and act accordingly
        If InStrRev(strHTML, "EDAT;") Then     'If we have version numbers
            tmrUpdateCheck.Enabled = False 'Disable timer
            ' The whole document text is split on every ";". Fields 0 to 3 are read as the PC
            ' version, the firmware version, the update page and a message.
            strVer = strHTML.Split(";"c)     'Split the message up

            ' With fewer than four pieces, indexes 0 to 3 are not all present. The timer is
            ' already off, so this error appears once.
            If strVer.Length < 4 Then       'Not enough fields in the server reply
                MessageBox.Show("An error has occurred when communicating with the update server.", "BBTK Automatic Update Service", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            intPCServerVersion = strVer(0)  'PC update available on server
            strServerUpdateURL = strVer(2)  'Update web page for software and/or firmware
            strServerPushMessage = strVer(3)    'Push message from the main office - intended to give updates etc

            If booAutomaticUpdateCheck = False Then     'Deal with manual updates first
                ' The match message is shown only on manual checks. Automatic checks stay quiet
                ' when nothing has changed.
                If intPCDate = intPCServerVersion Then  'Version match
                    strUpdateMessage = "You are using the latest version of the PC software." & vbCrLf & vbCrLf
                End If
            End If

            ' For example, intPCDate 20120101 against a server value of 20130101 adds 1 to
            ' intUpdateCount and replaces the message with the "available" text.
            If intPCDate < intPCServerVersion Then
                intUpdateCount = intUpdateCount + 1
                strUpdateMessage = "Software ver " & CStr(intPCServerVersion) & " is now available, " & CStr(intPCDate) & " currently installed." & vbCrLf & vbCrLf
            End If

            ' A local version newer than the server's also raises intUpdateCount. A beta install
            ' therefore leads to the "Updates are available" prompt.
            If intPCDate > intPCServerVersion Then
                intUpdateCount = intUpdateCount + 1
                strUpdateMessage = "You are currently using a BETA version of the PC software and should switch to a final release version when available." & vbCrLf & vbCrLf
            End If

            If booAutomaticUpdateCheck = False Then     'Deal with manual updates first
                ' The firmware is compared only on manual checks, so the automatic check at
                ' startup looks at the PC version alone.
                intARMServerVersion = strVer(1) 'ARM update available on server

                ' The unknown-version value set when the device gave no usable reply. Comparing it
                ' would always look newer than the server, so it is reported separately.
                If intARMDate = 99999999 Then
                    strUpdateMessage = strUpdateMessage & "Cannot determine your current version of the BBTK firmware." & vbCrLf & vbCrLf
                Else

                    If intARMDate = intARMServerVersion Then    'Version match
                        strUpdateMessage = strUpdateMessage & "You are using the latest version of the BBTK firmware." & vbCrLf & vbCrLf
                    End If

                    If intARMDate < intARMServerVersion Then
                        intUpdateCount = intUpdateCount + 1
                        strUpdateMessage = strUpdateMessage & "Firmware ver " & CStr(intARMServerVersion) & " is now available, " & CStr(intARMDate) & " currently installed." & vbCrLf & vbCrLf
                    End If

                    If intARMDate > intARMServerVersion Then
                        intUpdateCount = intUpdateCount + 1
                        strUpdateMessage = strUpdateMessage & "You are currently using a BETA version of the BBTK firmware and should switch to a final release version when available." & vbCrLf & vbCrLf

                    End If

                End If


            End If

        Else
            ' Counts ticks without a complete reply. The timeout test at the end of the handler
            ' uses this count.
            intUpdateServerWaitCount = intUpdateServerWaitCount + 1
        End If

        ' The same test as above. The report is built only after all the fields have been read and
        ' the messages put together.
        If InStrRev(strHTML, "EDAT;") Then     'Only report once the server has answered

            ' The server's message always goes last, after the version lines.
            strUpdateMessage = strUpdateMessage & strServerPushMessage & vbCrLf & vbCrLf

            If intUpdateCount > 0 Then
                'Some updates seem to be avaliable
                Ret = MessageBox.Show("Updates are available for your TelviZo." & vbCrLf & vbCrLf & strUpdateMessage & "Would you like to update?", "BBTK Automatic Update Service", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

                If Ret = DialogResult.Yes Then
                    If strServerUpdateURL.StartsWith("http://", StringComparison.OrdinalIgnoreCase) OrElse strServerUpdateURL.StartsWith("https://", StringComparison.OrdinalIgnoreCase) Then
                        Process.Start("" & strServerUpdateURL)
                    End If
                End If

            Else

                'No updates seem to be avaliable
                If booAutomaticUpdateCheck = False Then     'Deal with manual updates first
                    ' Shown only for manual checks. An automatic check with nothing new ends
                    ' without any dialog.
                    Dx = MessageBox.Show("There are currently no available updates for your TelviZo." & vbCrLf & vbCrLf & strUpdateMessage & "Would you like to vist the support website anyway?", "BBTK Automatic Update Service", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

                    If Dx = DialogResult.Yes Then
                        If strServerUpdateURL.StartsWith("http://", StringComparison.OrdinalIgnoreCase) OrElse strServerUpdateURL.StartsWith("https://", StringComparison.OrdinalIgnoreCase) Then
                            Process.Start("" & strServerUpdateURL)
                        End If
                    End If

                End If

            End If

        End If

        ' Any "ERROR" in the page stops polling, whether or not a reply marker has also been seen.
        If InStrRev(strHTML, "ERROR") Then    'If we receive an error message from the web server
            tmrUpdateCheck.Enabled = False 'Disable timer
            MessageBox.Show("An error has occurred when communicating with the update server.", "BBTK Automatic Update Service", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        ' The timeout fires on the 16th tick without "EDAT;". How long that takes depends on the
        ' timer interval.
        If intUpdateServerWaitCount > 15 Then
            tmrUpdateCheck.Enabled = False 'Disable timer
            MessageBox.Show("A timeout has occurred when contacting the update server. Please check your network connection.", "BBTK Automatic Update Service", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    ''' <summary>
    ''' A one-shot startup check. The timer disables itself first, so the query is sent once per
    ''' run, marked as automatic.
    ''' </summary>
    Private Sub tmrStartup_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrStartup.Tick

        ' An exception here ends the startup check without a message. If it is raised before
        ' tmrUpdateCheck is enabled, no polling takes place.
        Try

            tmrStartup.Enabled = False                              'Disable timer
            strHTML = ""                                            'Clear Ret variables on startup
            intUpdateServerWaitCount = 0
            intUpdateCount = 0
            strUpdateMessage = ""
            booAutomaticUpdateCheck = True
            wwwUpdateCheck.Navigate("http://" & strJALROTECUpdateServer & "/bbtk_update_check/update.php?pc=" & CStr(intPCDate) & "&arm=" & CStr(intARMDate) & "&serial=" & strJALROTECSerial)
            tmrUpdateCheck.Enabled = True                           'Start the timer to check progress

        Catch exc As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The toolbar button and the menu item below open the same modal summary dialog.
    ''' </summary>
    Private Sub SummaryReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SummaryReport.Click
        frmSummaryReport.ShowDialog()
    End Sub

    Private Sub SummaryReportToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SummaryReportToolStripMenuItem.Click
        frmSummaryReport.ShowDialog()
    End Sub

    Private Sub PrintToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintToolStripButton.Click

        ' Prints the text currently in the raw data window, in 8-point Tahoma.
        Dim Strings As New TextPrint(frmRawData.txtRawData.Text)
        Strings.Font = New Font("Tahoma", 8)
        Strings.Print()

    End Sub

    ''' <summary>
    ''' Keeps the three width menu checks in step with the width applied to the scope plots. A value
    ''' other than 1, 2 or 3 leaves every item unchecked but is still applied to the plots.
    ''' </summary>
    Public Sub PlotLineWidth(ByVal intWidth As Integer)

        'Uncheck all boxes
        PlotWidth1ToolStripMenuItem.Checked = False
        PlotWidth2ToolStripMenuItem.Checked = False
        PlotWidth3ToolStripMenuItem.Checked = False

        'Check selected option
        If intWidth = 1 Then
            PlotWidth1ToolStripMenuItem.Checked = True
        End If

        If intWidth = 2 Then
            PlotWidth2ToolStripMenuItem.Checked = True
        End If

        If intWidth = 3 Then
            PlotWidth3ToolStripMenuItem.Checked = True
        End If

        ' The same width goes to each of the twenty scatter plots on the scope form.
        frmScopeNew.ScatterPlot1.LineWidth = intWidth
        frmScopeNew.ScatterPlot2.LineWidth = intWidth
        frmScopeNew.ScatterPlot3.LineWidth = intWidth
        frmScopeNew.ScatterPlot4.LineWidth = intWidth
        frmScopeNew.ScatterPlot5.LineWidth = intWidth
        frmScopeNew.ScatterPlot6.LineWidth = intWidth
        frmScopeNew.ScatterPlot7.LineWidth = intWidth
        frmScopeNew.ScatterPlot8.LineWidth = intWidth
        frmScopeNew.ScatterPlot9.LineWidth = intWidth
        frmScopeNew.ScatterPlot10.LineWidth = intWidth
        frmScopeNew.ScatterPlot11.LineWidth = intWidth
        frmScopeNew.ScatterPlot12.LineWidth = intWidth
        frmScopeNew.ScatterPlot13.LineWidth = intWidth
        frmScopeNew.ScatterPlot14.LineWidth = intWidth
        frmScopeNew.ScatterPlot15.LineWidth = intWidth
        frmScopeNew.ScatterPlot16.LineWidth = intWidth
        frmScopeNew.ScatterPlot17.LineWidth = intWidth
        frmScopeNew.ScatterPlot18.LineWidth = intWidth
        frmScopeNew.ScatterPlot19.LineWidth = intWidth
        frmScopeNew.ScatterPlot20.LineWidth = intWidth

    End Sub

    Private Sub PlotWidth1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlotWidth1ToolStripMenuItem.Click
        PlotLineWidth(1)
    End Sub

    Private Sub PlotWidth2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlotWidth2ToolStripMenuItem.Click
        PlotLineWidth(2)
    End Sub

    Private Sub PlotWidth3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlotWidth3ToolStripMenuItem.Click
        PlotLineWidth(3)
    End Sub

    ''' <summary>
    ''' Works the same way as PlotLineWidth, but for the three cursors on the scope form.
    ''' </summary>
    Public Sub PlotCursorWidth(ByVal intCursorWidth As Integer)

        'Uncheck all boxes
        CursorWidth1ToolStripMenuItem.Checked = False
        CursorWidth2ToolStripMenuItem.Checked = False
        CursorWidth3ToolStripMenuItem.Checked = False

        'Check selected option
        If intCursorWidth = 1 Then
            CursorWidth1ToolStripMenuItem.Checked = True
        End If

        If intCursorWidth = 2 Then
            CursorWidth2ToolStripMenuItem.Checked = True
        End If

        If intCursorWidth = 3 Then
            CursorWidth3ToolStripMenuItem.Checked = True
        End If

        frmScopeNew.XYCursor.LineWidth = intCursorWidth
        frmScopeNew.StartCursor.LineWidth = intCursorWidth
        frmScopeNew.StopCursor.LineWidth = intCursorWidth


    End Sub

    Private Sub CursorWidth1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CursorWidth1ToolStripMenuItem.Click
        PlotCursorWidth(1)
    End Sub

    Private Sub CursorWidth2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CursorWidth2ToolStripMenuItem.Click
        PlotCursorWidth(2)
    End Sub

    Private Sub CursorWidth3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CursorWidth3ToolStripMenuItem.Click
        PlotCursorWidth(3)
    End Sub

    ''' <summary>
    ''' The two colour items are kept exclusive by hand. Cursors are set to the opposite colour of
    ''' the plot area so they stay visible.
    ''' </summary>
    Private Sub PlotBlackDefaultToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlotBlackDefaultToolStripMenuItem.Click
        PlotBlackDefaultToolStripMenuItem.Checked = True
        PlotWhiteToolStripMenuItem.Checked = False

        frmScopeNew.ScatterGraph.PlotAreaColor = Color.Black
        frmScopeNew.XYCursor.Color = Color.White
        frmScopeNew.StartCursor.Color = Color.White
        frmScopeNew.StopCursor.Color = Color.White

    End Sub

    ''' <summary>
    ''' The mirror of the black setting: white plot area, black cursors.
    ''' </summary>
    Private Sub PlotWhiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlotWhiteToolStripMenuItem.Click

        PlotWhiteToolStripMenuItem.Checked = True
        PlotBlackDefaultToolStripMenuItem.Checked = False

        frmScopeNew.ScatterGraph.PlotAreaColor = Color.White
        frmScopeNew.XYCursor.Color = Color.Black
        frmScopeNew.StartCursor.Color = Color.Black
        frmScopeNew.StopCursor.Color = Color.Black

    End Sub

    Private Sub PSRToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PSRToolStripMenuItem.Click
        Dim lResult As Integer
        ' Shell with Wait set to False starts psr.exe, found by name through the search path, and
        ' returns straight away with its process ID.
        lResult = Shell("psr.exe", AppWinStyle.NormalFocus, False)
    End Sub

    ''' <summary>
    ''' Opens the same modal line-label dialog as the toolbar label above.
    ''' </summary>
    Private Sub LabelBBTKInputOutputLinesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelBBTKInputOutputLinesToolStripMenuItem.Click
        frmLineLabels.ShowDialog()
    End Sub

    Private Sub RoboticKeyActuatorCalibrationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RoboticKeyActuatorCalibrationToolStripMenuItem.Click
        ' Show does not block, so the module buttons are disabled just after the calibration
        ' window opens.
        frmRKACalibration.Show()
        DisableModuleButtons("RKA")
    End Sub

    Private Sub DigitalStimulusCaptureDSCToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DigitalStimulusCaptureDSCToolStripMenuItem1.Click
        ' The buttons are disabled before ShowDialog, because ShowDialog blocks until the dialog
        ' closes and anything after it would run only then.
        DisableModuleButtons("DSC")
        frmDSTTestCode.ShowDialog()
    End Sub
End Class
