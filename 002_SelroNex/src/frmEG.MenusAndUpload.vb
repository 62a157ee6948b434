' Handles menu and toolbar actions and finishes a serial data upload from the BBTK. Two timers
' work in sequence on the shared strBuffer, which this file only reads: tmrSerialCheck reads the
' event count after the SDAT; tag, and once EDAT; appears it hands over to tmrDone. tmrDone parses
' the event count, runtime and samples taken, fills the labels and soak rate, runs
' VerifyUploadedData and then re-enables the UI. VerifyUploadedData checks the buffer for '?'
' characters, for a line count that matches the event count and for data lines of 33 characters.
' All eight LED controls route their state changes to CheckLEDs.
Option Strict On
Option Explicit On
Imports System
Imports System.Drawing.Color
Imports Microsoft.Win32
Imports System.IO.Ports
Imports System.Threading
Imports System.Windows.Forms
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread
Imports NationalInstruments.UI
Imports System.Media


Partial Public Class frmEG
    Inherits System.Windows.Forms.Form

    'Ext declarations (always check)

    'Timing

    Friend WithEvents cmdProgramBBTK As System.Windows.Forms.Button

    Private Sub HelpToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripButton.Click
        ' Only records the help video file name in strVideoHelpURL; nothing is opened here.
        strVideoHelpURL = "help.mp4"
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewToolStripMenuItem.Click
        NewOrClose()
    End Sub

    Private Sub CopyToClipboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToClipboardToolStripMenuItem.Click
        sprEG.SelectAll() 'Selects everything so that it can be copied to the clipboard
        Clipboard.SetDataObject(sprEG.GetClipboardContent)

        sprEG.ClearSelection() 'Unselect everything
    End Sub

    Private Sub tmrSerialCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSerialCheck.Tick
        ' The count is parsed only while intNoOfEventsDetected is 0, so once a non-zero count is
        ' read later ticks skip this block; a count that parses as 0 is parsed again on every
        ' tick.
        If intNoOfEventsDetected = 0 Then
            intSDATPos = InStr(strBuffer, "SDAT;")
            ' InStr returns 0 when the tag is missing, and Nothing compares as 0 for an Integer,
            ' so this test means "found".
            If intSDATPos <> Nothing Then
                intEventsPos = InStr((intSDATPos + 5), strBuffer, ";") 'We have found the start of the data upload
                If intEventsPos <> Nothing Then
                    ' Example: with SDAT; at position 1 the search starts at 6, and if the next
                    ' ';' is at 10 then Mid(buf, 7, 3) takes characters 7 to 9, skipping the
                    ' single character right after the tag.
                    strLastARMData = Mid(strBuffer, intSDATPos + 6, intEventsPos - (intSDATPos + 6))
                    ' Text between the semicolons that is not numeric parses as 0.
                    Integer.TryParse(strLastARMData, intNoOfEventsDetected)
                    lblEventsDetected.Text = strLastARMData
                    lblEventsDetected.Invalidate()
                    tooStatus.Text = "Uploading"
                    tooStatus.Invalidate()
                    ' DoEvents lets the label and status text repaint while this handler is still
                    ' running.
                    Application.DoEvents()
                    tooStatus.Invalidate()
                End If
            End If
        End If

        ' The guard above 33 keeps InStrRev's start position at 1 or more; EDAT; is only searched
        ' for at or before position intBytesReceived - 33.
        If intBytesReceived > 33 AndAlso InStrRev(strBuffer, "EDAT;", (intBytesReceived - 33)) <> Nothing Then
            ' Polling is stopped before tmrDone is started, so the final parse runs once per
            ' upload.
            tmrSerialCheck.Enabled = False
            tmrDone.Enabled = True
        End If
    End Sub

    Private Sub tmrDone_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrDone.Tick
        ' Disabled first so the timer cannot tick again while the message boxes and DoEvents below
        ' pump messages.
        tmrDone.Enabled = False
        rtbReceived.Text = ""
        rtbReceived.Text = strBuffer

        intSDATPos = InStr(rtbReceived.Text, "SDAT;")
        If intSDATPos <> Nothing Then
            intEventsPos = InStr((intSDATPos + 5), rtbReceived.Text, ";") 'We have found the start of the data upload
            If intEventsPos <> Nothing Then
                strLastARMData = Mid(rtbReceived.Text, intSDATPos + 6, intEventsPos - (intSDATPos + 6))
                lblEventsDetected.Text = strLastARMData
                lblEventsDetected.Invalidate()
                ' Unlike the TryParse in the polling tick, CLng and CDbl here throw on text that
                ' is not numeric.
                lngLastEventsDetected = CLng(strLastARMData)

                'Get the runtime
                intCharPos = InStr(intEventsPos + 2, rtbReceived.Text, ";")
                If intCharPos <> Nothing Then
                    ' Each field starts two characters after the previous ';', skipping one
                    ' separator character.
                    strLastARMData = Mid(rtbReceived.Text, intEventsPos + 2, intCharPos - (intEventsPos + 2))
                    dblRuntime = CDbl(strLastARMData)

                    ' Example: a raw value of 2500000 becomes 2.5 and is shown as "2.500".
                    dblRuntime = dblRuntime / 1000 / 1000

                    lblCaptureRuntime.Text = Format(dblRuntime, "0.000")
                    lblCaptureRuntime.Invalidate()
                    ' CLng rounds halves to even, so 2.5 is stored as 2 and 3.5 as 4.
                    lngLastCaptureRuntime = CLng(dblRuntime)
                End If

                'Get the total samples taken
                intEventsPos = intCharPos
                ' The end of the runtime field becomes the start point for the samples-taken
                ' field.
                intCharPos = InStr(intEventsPos + 2, rtbReceived.Text, ";")
                If intCharPos <> Nothing Then
                    strLastARMData = Mid(rtbReceived.Text, intEventsPos + 2, intCharPos - (intEventsPos + 2))
                    dblTotalSamplesTaken = CDbl(strLastARMData)
                    lblSamplesTaken.Text = CStr(dblTotalSamplesTaken)
                    lblSamplesTaken.Invalidate()
                    lngLastSamplesTaken = CLng(dblTotalSamplesTaken)
                    ' The / operator on two Longs yields a Double, so 30 events over 1200 samples
                    ' gives 2.5, shown as "2.500%"; zero samples gives Infinity or NaN rather than
                    ' an exception.
                    dblLastSoakRate = (lngLastEventsDetected / lngLastSamplesTaken) * 100
                    lblSoakRate.Text = Format(dblLastSoakRate, "0.000") & "%"
                End If
            End If
        End If

        rtbReceived.Invalidate()

        ' Verification runs after the labels are filled and before the controls are re-enabled.
        VerifyUploadedData() 'Perform some data verification on the gathered data
        Wait(1000)

        ' Editing, menus and memory clearing come back, but cmdProgramJALROTEC and cmdStart are
        ' left disabled after an upload.
        cmdDone.Enabled = True
        booDoneEnabled = True
        cmdClearMemory.Enabled = True
        cmdProgramJALROTEC.Enabled = False
        cmdStart.Enabled = False
        cmdAutoSequenceGenerator.Enabled = True
        MenuStrip.Enabled = True
        ToolStrip.Enabled = True
        sprEG.Enabled = True
        prgRunTime.Value = 0

        Me.Cursor = Cursors.Default
        sprEG.Cursor = Cursors.Default
        rtfInstructions.Cursor = Cursors.Default

        tooStatus.Text = "Ready"
        tooStatus.Invalidate()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Splits strBuffer into lines and shows a separate error for each check that fails: a '?' in
    ''' the data, a line count that does not match intNoOfEventsDetected, and data lines that are
    ''' not 33 characters long.
    ''' </summary>
    Public Sub VerifyUploadedData()
        Dim strEDAT As String
        Dim intToProcessToCheck As Integer
        Dim ComMessage As String

        Dim s As String = vbLf
        ' Splits on LF only; RemoveEmptyEntries drops only zero-length pieces, so lines holding
        ' just CR or spaces survive and are handled by the Trim below.
        Dim strValue() As String = strBuffer.Split(s.ToCharArray, StringSplitOptions.RemoveEmptyEntries)

        ' Cleared on each call so the details shown list only this upload's bad lines.
        strMessageTitle = ""
        strMessage = ""

        'If the ARM data was corrupted frmOptions keep returning ?
        intEDATPos = InStr(strBuffer, "?")
        ' Any '?' anywhere in the buffer, header lines included, triggers this message.
        If intEDATPos <> Nothing Then
            MessageBox.Show("A memory parity error has been detected. Please format the BBTK memory and peform a memory diagnostic (Tools menu).", "BBTK Memory Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        'Have all been received if they line up with the count of events detected?
        If intNoOfEventsDetected <> strValue.Length - 7 Then
            ' Seven non-event lines are expected: for 100 events, 107 non-empty lines match, while
            ' 105 would report "Expected: 100 uploaded: 98".
            MessageBox.Show("A data count error has been detected. You should run the Serial COM Check to confirm the data transfer stability from the BBTK to your computer (Tools menu)." & vbCrLf & vbCrLf & "Expected: " & CStr(intNoOfEventsDetected) & " uploaded: " & CStr(strValue.Length - 7), "BBTK Data Upload Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        'Have all been received without any parity (random characters) being sent to the PC?
        For intToProcessToCheck = 0 To strValue.Length - 1
            strEDAT = Trim(strValue(intToProcessToCheck))

            ' A line passes if it has exactly 33 characters, is blank after trimming, is one of
            ' indices 0 to 6, or is exactly "EDAT;".
            If strEDAT.Length < 33 Or strEDAT.Length > 33 Then 'Any parity error causes the line count to become something other than 33
                If strEDAT.Length <> 0 Then 'Blank lines are tolerated but if they appear then the 33 char limit doesn't apply
                    If intToProcessToCheck > 6 Then 'Count 0 to 6 as this is the BBTK specific data
                        'Has the global EDAT; tag line at the end of the upload?
                        If strEDAT <> "EDAT;" Then
                            ComMessage = "Error at line (" & CStr(intToProcessToCheck) & "): " & strEDAT
                            strMessage = strMessage & ComMessage & vbNewLine

                            ' This method only sets booUploadErrorFlag and never clears it, so a
                            ' flag left set from an earlier call shows the dialog again.
                            booUploadErrorFlag = True
                        End If
                    End If
                End If
            End If
        Next

        If booUploadErrorFlag = True Then
            MessageBox.Show("A data transfer parity error has been detected. You should run the Serial COM Check to confirm the data transfer stability from the BBTK to your computer (Tools menu).", "BBTK Data Upload Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' The title and the accumulated strMessage are set just before frmMessage is shown
            ' modally.
            strMessageTitle = "Data Transfer Error Details"
            frmMessage.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Each of the eight LED handlers calls the same CheckLEDs, whichever LED changed.
    ''' </summary>
    Private Sub Led8_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles Led8.StateChanged
        CheckLEDs()
    End Sub

    Private Sub Led7_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles Led7.StateChanged
        CheckLEDs()
    End Sub

    Private Sub Led6_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles Led6.StateChanged
        CheckLEDs()
    End Sub

    Private Sub Led5_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles Led5.StateChanged
        CheckLEDs()
    End Sub

    Private Sub Led4_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles Led4.StateChanged
        CheckLEDs()
    End Sub

    Private Sub Led3_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles Led3.StateChanged
        CheckLEDs()
    End Sub

    Private Sub Led2_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles Led2.StateChanged
        CheckLEDs()
    End Sub

    Private Sub Led1_StateChanged(ByVal sender As System.Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles Led1.StateChanged
        CheckLEDs()
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click

    End Sub

    Public Delegate Sub SetTextCallback(ByVal text As String)
End Class
