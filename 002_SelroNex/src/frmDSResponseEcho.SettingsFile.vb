' Loads and saves the echo settings as a text file of bracketed section headers, each followed by
' one value line. Loading calls ReadSettingsFile and then a series of FileSectionData lookups.
' Each lookup leaves its value in the shared strFileData field, which is copied out or used before
' the next lookup. Three 12-character input trigger patterns and one 8-character output pattern
' become LED states, and the response settings go to numeric and checkbox controls. Saving writes
' the same headers in the same order, and the toolbar and menu handlers only forward to these
' routines.
Imports System.IO.Ports
Imports NationalInstruments

Partial Public Class frmDSResponseEcho
    Inherits System.Windows.Forms.Form

    Public Delegate Sub SetTextCallback(ByVal [text] As String)

#Region "Digital Stimulus Response Echo (DSRE)"
    ''' <summary>
    ''' Reads the file named by strDSREFilename into the form. Every section is looked up and
    ''' converted before any LED is touched, so a bad numeric value stops the load before the LED
    ''' arrays are reset.
    ''' </summary>
    Private Sub LoadDSREFile()
        cmdStart.Enabled = False
        cmdProgramJALROTEC.Enabled = True

        ' Runs before the FileSectionData lookups below, which read from what it loaded.
        ReadSettingsFile(strDSREFilename)

        Dim strTempPortDataA As String
        Dim strTempPortDataB As String
        Dim strTempPortDataC As String
        Dim strTempPortData As String

        FileSectionData("[Port Trigger A]")

        ' Copied out because the next FileSectionData call reuses strFileData.
        strTempPortDataA = strFileData

        FileSectionData("[Port Trigger B]")

        strTempPortDataB = strFileData

        FileSectionData("[Port Trigger C]")

        strTempPortDataC = strFileData

        FileSectionData("[RT]")

        ' CDec raises an exception when the section is missing, empty or not a number, which stops
        ' the rest of the load.
        numRT.Value = CDec(strFileData)

        FileSectionData("[Respond To Individual Lines In A Pattern]")

        ' An empty value counts as unchecked. Otherwise CBool accepts "True" or "False" in any
        ' letter case, or a number where nonzero means checked; any other text raises an
        ' exception.
        If strFileData = "" Then
            chkIndividualLine.Checked = False
        ElseIf CBool(strFileData) = True Then
            chkIndividualLine.Checked = True
        Else
            chkIndividualLine.Checked = False
        End If

        FileSectionData("[Port Out]")

        strTempPortData = strFileData

        FileSectionData("[RT Duration]")

        ' Same conversion rule as [RT]: an empty or non-numeric value raises an exception here.
        numRTDuration.Value = CDec(strFileData)

        ' Every A LED is cleared first, so only positions holding "1" end up lit. Mid returns ""
        ' past the end of the string, so a short pattern leaves its later LEDs off. Positions 1 to
        ' 12 map to KeyPad 4..1, Opto 4..1, TTL In 2..1 and Mic 2..1; for example, "100000000001"
        ' lights only KeyPad 4 and Mic 1.
        ledKeyPad4A.Value = False
        ledKeyPad3A.Value = False
        ledKeyPad2A.Value = False
        ledKeyPad1A.Value = False
        ledOpto4A.Value = False
        ledOpto3A.Value = False
        ledOpto2A.Value = False
        ledOpto1A.Value = False
        ledTTLIn2A.Value = False
        ledTTLIn1A.Value = False
        ledMic2A.Value = False
        ledMic1A.Value = False

        ' KeyPad 4
        If Mid(strTempPortDataA, 1, 1) = "1" Then
            ledKeyPad4A.Value = True
        End If

        ' KeyPad 3
        If Mid(strTempPortDataA, 2, 1) = "1" Then
            ledKeyPad3A.Value = True
        End If

        ' KeyPad 2
        If Mid(strTempPortDataA, 3, 1) = "1" Then
            ledKeyPad2A.Value = True
        End If

        ' KeyPad 1
        If Mid(strTempPortDataA, 4, 1) = "1" Then
            ledKeyPad1A.Value = True
        End If

        ' Opto 4
        If Mid(strTempPortDataA, 5, 1) = "1" Then
            ledOpto4A.Value = True
        End If

        ' Opto 3
        If Mid(strTempPortDataA, 6, 1) = "1" Then
            ledOpto3A.Value = True
        End If

        ' Opto 2
        If Mid(strTempPortDataA, 7, 1) = "1" Then
            ledOpto2A.Value = True
        End If

        ' Opto 1
        If Mid(strTempPortDataA, 8, 1) = "1" Then
            ledOpto1A.Value = True
        End If

        ' TTL In 2
        If Mid(strTempPortDataA, 9, 1) = "1" Then
            ledTTLIn2A.Value = True
        End If

        ' TTL In 1
        If Mid(strTempPortDataA, 10, 1) = "1" Then
            ledTTLIn1A.Value = True
        End If

        ' Mic 2
        If Mid(strTempPortDataA, 11, 1) = "1" Then
            ledMic2A.Value = True
        End If

        ' Mic 1
        If Mid(strTempPortDataA, 12, 1) = "1" Then
            ledMic1A.Value = True
        End If

        ' Trigger B uses the same 12-position layout and clearing rule as trigger A.
        ledKeyPad4B.Value = False
        ledKeyPad3B.Value = False
        ledKeyPad2B.Value = False
        ledKeyPad1B.Value = False
        ledOpto4B.Value = False
        ledOpto3B.Value = False
        ledOpto2B.Value = False
        ledOpto1B.Value = False
        ledTTLIn2B.Value = False
        ledTTLIn1B.Value = False
        ledMic2B.Value = False
        ledMic1B.Value = False

        ' KeyPad 4
        If Mid(strTempPortDataB, 1, 1) = "1" Then
            ledKeyPad4B.Value = True
        End If

        ' KeyPad 3
        If Mid(strTempPortDataB, 2, 1) = "1" Then
            ledKeyPad3B.Value = True
        End If

        ' KeyPad 2
        If Mid(strTempPortDataB, 3, 1) = "1" Then
            ledKeyPad2B.Value = True
        End If

        ' KeyPad 1
        If Mid(strTempPortDataB, 4, 1) = "1" Then
            ledKeyPad1B.Value = True
        End If

        ' Opto 4
        If Mid(strTempPortDataB, 5, 1) = "1" Then
            ledOpto4B.Value = True
        End If

        ' Opto 3
        If Mid(strTempPortDataB, 6, 1) = "1" Then
            ledOpto3B.Value = True
        End If

        ' Opto 2
        If Mid(strTempPortDataB, 7, 1) = "1" Then
            ledOpto2B.Value = True
        End If

        ' Opto 1
        If Mid(strTempPortDataB, 8, 1) = "1" Then
            ledOpto1B.Value = True
        End If

        ' TTL In 2
        If Mid(strTempPortDataB, 9, 1) = "1" Then
            ledTTLIn2B.Value = True
        End If

        ' TTL In 1
        If Mid(strTempPortDataB, 10, 1) = "1" Then
            ledTTLIn1B.Value = True
        End If

        ' Mic 2
        If Mid(strTempPortDataB, 11, 1) = "1" Then
            ledMic2B.Value = True
        End If

        ' Mic 1
        If Mid(strTempPortDataB, 12, 1) = "1" Then
            ledMic1B.Value = True
        End If

        ' Trigger C uses the same 12-position layout and clearing rule as triggers A and B.
        ledKeyPad4C.Value = False
        ledKeyPad3C.Value = False
        ledKeyPad2C.Value = False
        ledKeyPad1C.Value = False
        ledOpto4C.Value = False
        ledOpto3C.Value = False
        ledOpto2C.Value = False
        ledOpto1C.Value = False
        ledTTLIn2C.Value = False
        ledTTLIn1C.Value = False
        ledMic2C.Value = False
        ledMic1C.Value = False

        ' KeyPad 4
        If Mid(strTempPortDataC, 1, 1) = "1" Then
            ledKeyPad4C.Value = True
        End If

        ' KeyPad 3
        If Mid(strTempPortDataC, 2, 1) = "1" Then
            ledKeyPad3C.Value = True
        End If

        ' KeyPad 2
        If Mid(strTempPortDataC, 3, 1) = "1" Then
            ledKeyPad2C.Value = True
        End If

        ' KeyPad 1
        If Mid(strTempPortDataC, 4, 1) = "1" Then
            ledKeyPad1C.Value = True
        End If

        ' Opto 4
        If Mid(strTempPortDataC, 5, 1) = "1" Then
            ledOpto4C.Value = True
        End If

        ' Opto 3
        If Mid(strTempPortDataC, 6, 1) = "1" Then
            ledOpto3C.Value = True
        End If

        ' Opto 2
        If Mid(strTempPortDataC, 7, 1) = "1" Then
            ledOpto2C.Value = True
        End If

        ' Opto 1
        If Mid(strTempPortDataC, 8, 1) = "1" Then
            ledOpto1C.Value = True
        End If

        ' TTL In 2
        If Mid(strTempPortDataC, 9, 1) = "1" Then
            ledTTLIn2C.Value = True
        End If

        ' TTL In 1
        If Mid(strTempPortDataC, 10, 1) = "1" Then
            ledTTLIn1C.Value = True
        End If

        ' Mic 2
        If Mid(strTempPortDataC, 11, 1) = "1" Then
            ledMic2C.Value = True
        End If

        ' Mic 1
        If Mid(strTempPortDataC, 12, 1) = "1" Then
            ledMic1C.Value = True
        End If

        ' The output pattern has 8 positions: TTL Out 2 and 1, Aud Out 2 and 1, then ASC 4..1. For
        ' example, "01000001" lights TTL Out 1 and ASC 1.
        ledTTL2.Value = False
        ledTTL1.Value = False
        ledAud2.Value = False
        ledAud1.Value = False
        ledASC4.Value = False
        ledASC3.Value = False
        ledASC2.Value = False
        ledASC1.Value = False

        ' TTL Out 2
        If Mid(strTempPortData, 1, 1) = "1" Then
            ledTTL2.Value = True
        End If

        ' TTL Out 1
        If Mid(strTempPortData, 2, 1) = "1" Then
            ledTTL1.Value = True
        End If

        ' Aud Out 2
        If Mid(strTempPortData, 3, 1) = "1" Then
            ledAud2.Value = True
        End If

        ' Aud Out 1
        If Mid(strTempPortData, 4, 1) = "1" Then
            ledAud1.Value = True
        End If

        ' ASC 4
        If Mid(strTempPortData, 5, 1) = "1" Then
            ledASC4.Value = True
        End If

        ' ASC 3
        If Mid(strTempPortData, 6, 1) = "1" Then
            ledASC3.Value = True
        End If

        ' ASC 2
        If Mid(strTempPortData, 7, 1) = "1" Then
            ledASC2.Value = True
        End If

        ' ASC 1
        If Mid(strTempPortData, 8, 1) = "1" Then
            ledASC1.Value = True
        End If

        ' Called only after all four LED groups hold their final state from the file.
        CheckLEDs()

    End Sub
#End Region

#Region "Load / Save DSRE File"

    ' Subroutine     : OpenToolStripButton_Click
    ' Created        : 20080703
    '   Last revision date:   20100924
    ' Purpose : Open the Open File Dialog
    ' 20100924 : Removed the dialog, just call the function directly.
    Private Sub OpenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click

        ' The file is opened through OpenDSREFile directly; no dialog is shown from this handler.
        OpenDSREFile()

    End Sub


    ' Subroutine     : SaveToolStripMenuItem_Click
    ' Created        : 20080703
    '   Last revision date:   20080703
    ' Purpose : Call the Save File routine.
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click

        SaveDSREFile()

    End Sub

    ' Subroutine     : SaveDSREFile
    ' Created        : 20080703
    '   Last revision date:   20100924
    ' Purpose : Save any changed settings.
    ' 20100924 : Small refactoring, just so that I understand what is going on
    Private Sub SaveDSREFile()
        Dim objFileStream As System.IO.FileStream
        Dim objStreamWriter As IO.StreamWriter


        ' Len returns 0 for both an empty string and Nothing, so either case goes to save-as.
        If Len(strDSREFilename) < 1 Then
            SaveAsDSREFile()
            Exit Sub
        Else
            ' FileMode.Create truncates an existing file, so every save replaces the whole file
            ' rather than merging with it.
            objFileStream = New System.IO.FileStream(strDSREFilename, System.IO.FileMode.Create, System.IO.FileAccess.Write)

            objStreamWriter = New System.IO.StreamWriter(objFileStream)

            ' The header strings must match those passed to FileSectionData in LoadDSREFile
            ' character for character, with the value on the very next line, or a reload cannot
            ' find the value.
            objStreamWriter.WriteLine("[Port Trigger A]")
            ' Concatenating with "" writes an empty line when the text is Nothing, so each header
            ' still has a value line after it.
            objStreamWriter.WriteLine("" & txtInPortValueA.Text)

            objStreamWriter.WriteLine("[Port Trigger B]")
            objStreamWriter.WriteLine("" & txtInPortValueB.Text)

            objStreamWriter.WriteLine("[Port Trigger C]")
            objStreamWriter.WriteLine("" & txtInPortValueC.Text)

            objStreamWriter.WriteLine("[RT]")
            ' The decimal is written as text in the current culture, the same culture CDec uses
            ' when the file is read back.
            objStreamWriter.WriteLine("" & numRT.Value)

            objStreamWriter.WriteLine("[Respond To Individual Lines In A Pattern]")
            ' The literal "True" or "False" is what CBool reads back in LoadDSREFile.
            If chkIndividualLine.Checked = True Then
                objStreamWriter.WriteLine("True")
            Else
                objStreamWriter.WriteLine("False")
            End If

            objStreamWriter.WriteLine("[Port Out]")
            objStreamWriter.WriteLine("" & txtOutPortValue.Text)

            objStreamWriter.WriteLine("[RT Duration]")
            objStreamWriter.WriteLine("" & numRTDuration.Value)

            ' Closing the writer flushes its buffered lines into the file stream before the stream
            ' itself is closed.
            objStreamWriter.Close()
            objFileStream.Close()

            ' The title and menu captions change only after the file has been fully written.
            Me.Text = "Digital Stimulus Response Echo (DSRE) settings - " & strshortDSREFilename
            SaveToolStripMenuItem.Text = "&Save " & strshortDSREFilename
            SaveAsToolStripMenuItem.Text = "Save " & strshortDSREFilename & " As..."
        End If

    End Sub

    ' Subroutine     : SaveToolStripButton_Click
    ' Created        : 20080703
    '   Last revision date:   20080703
    ' Purpose : Call the Save System Files routine.
    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click

        ' Does the same as the Save menu item.
        SaveDSREFile()

    End Sub

    ' Subroutine     : CloseToolStripMenuItem_Click
    ' Created        : 20080701
    '   Last revision date:   20080703
    ' Purpose : Close Form.
    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click

        ' Module buttons are enabled again before this form closes.
        EnableModuleButtons()
        Me.Close()

    End Sub

#End Region

End Class
