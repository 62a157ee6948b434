' Loads and saves the echo settings as a plain-text file in which each bracketed section header is
' followed by one value line, and shows those values on the form's LED indicators and numeric
' controls. LoadDSREFile reads the whole file with ReadSettingsFile. It then fetches each section
' into the shared strFileData field with FileSectionData and copies the value out before the next
' lookup. SaveDSREFile writes the same headers in the same order, so a file it saves can be loaded
' back. The toolbar and menu handlers call these routines, and state changes on three output LEDs
' call CheckLEDs.
Imports System.IO

Partial Public Class frmDSResponseEchoTTLe
    Inherits Form

    ''' <summary>
    ''' Fills the form from the file named in strDSREFilename. The three trigger patterns and the
    ''' output pattern are strings in which each character position stands for one LED, and a "1"
    ''' turns that LED on. RT and RT Duration go into the numeric controls, and the individual-line
    ''' flag goes into the check box.
    ''' </summary>
    Private Sub LoadDSREFile()
        Dim strInPortA As String
        Dim strInPortB As String
        Dim strInPortC As String
        Dim strOutPort As String

        ' Loading a file disables Start and enables the programming button, whatever the file
        ' contains.
        cmdStart.Enabled = False
        cmdProgramJALROTEC.Enabled = True

        ' This must run before any FileSectionData lookup so that the sections come from the file
        ' named in strDSREFilename.
        ReadSettingsFile(strDSREFilename)
        ' PRESS BUTTONS, OPTO IN, TTL IN, MICROPHONES, ETC
        FileSectionData("[Port Trigger A]")
        ' Each FileSectionData call overwrites the shared strFileData, so every value is copied to
        ' a local or a control before the next section is fetched.
        strInPortA = strFileData
        FileSectionData("[Port Trigger B]")
        strInPortB = strFileData
        FileSectionData("[Port Trigger C]")
        strInPortC = strFileData
        ' Response Time, RT
        FileSectionData("[RT]")
        ' CDec needs numeric text here. An empty or non-numeric RT section raises an exception
        ' before any LED has been updated.
        numRT.Value = CDec(strFileData)
        ' TTL OUT, AUDIO OUT, MICROSCAN 
        FileSectionData("[Respond To Individual Lines In A Pattern]")
        ' An empty section is tested first, because the Boolean conversion in the next branch
        ' would raise an exception on empty text.
        If (strFileData = "") Then
            chkIndividualLine.Checked = False
        ElseIf (strFileData) Then
            chkIndividualLine.Checked = True
        Else
            chkIndividualLine.Checked = False
        End If
        FileSectionData("[Port Out]")
        strOutPort = strFileData

        ' Response Time Duration, RTD
        FileSectionData("[RT Duration]")
        numRTDuration.Value = CDec(strFileData)

        ' Every trigger A light is cleared first. A bit that is missing or not "1" then leaves its
        ' LED off, instead of keeping the state from an earlier file.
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
        ledTTLe8A.Value = False
        ledTTLe7A.Value = False
        ledTTLe6A.Value = False
        ledTTLe5A.Value = False
        ledTTLe4A.Value = False
        ledTTLe3A.Value = False
        ledTTLe2A.Value = False
        ledTTLe1A.Value = False

        ' Characters 1 to 12 map, in order, to keypads 4 down to 1, opto inputs 4 down to 1, TTL
        ' inputs 2 and 1, then microphones 2 and 1, with the highest number first in each group.
        ' For example, "1000100000000000" lights only ledKeyPad4A and ledOpto4A. Mid returns an
        ' empty string past the end of a short pattern, so missing positions count as off.
        If (Mid(strInPortA, 1, 1) = "1") Then
            ledKeyPad4A.Value = True
        End If
        If (Mid(strInPortA, 2, 1) = "1") Then
            ledKeyPad3A.Value = True
        End If
        If (Mid(strInPortA, 3, 1) = "1") Then
            ledKeyPad2A.Value = True
        End If
        If (Mid(strInPortA, 4, 1) = "1") Then
            ledKeyPad1A.Value = True
        End If

        If (Mid(strInPortA, 5, 1) = "1") Then
            ledOpto4A.Value = True
        End If
        If (Mid(strInPortA, 6, 1) = "1") Then
            ledOpto3A.Value = True
        End If
        If (Mid(strInPortA, 7, 1) = "1") Then
            ledOpto2A.Value = True
        End If
        If (Mid(strInPortA, 8, 1) = "1") Then
            ledOpto1A.Value = True
        End If

        If (Mid(strInPortA, 9, 1) = "1") Then
            ledTTLIn2A.Value = True
        End If
        If (Mid(strInPortA, 10, 1) = "1") Then
            ledTTLIn1A.Value = True
        End If

        If (Mid(strInPortA, 11, 1) = "1") Then
            ledMic2A.Value = True
        End If
        If (Mid(strInPortA, 12, 1) = "1") Then
            ledMic1A.Value = True
        End If

        ' TTL Output Echo ports
        If (Mid(strInPortA, 13, 1) = "1") Then
            ledTTLe8A.Value = True
        End If
        If (Mid(strInPortA, 14, 1) = "1") Then
            ledTTLe7A.Value = True
        End If
        If (Mid(strInPortA, 15, 1) = "1") Then
            ledTTLe6A.Value = True
        End If
        If (Mid(strInPortA, 16, 1) = "1") Then
            ledTTLe5A.Value = True
        End If
        If (Mid(strInPortA, 17, 1) = "1") Then
            ledTTLe4A.Value = True
        End If
        If (Mid(strInPortA, 18, 1) = "1") Then
            ledTTLe3A.Value = True
        End If
        If (Mid(strInPortA, 19, 1) = "1") Then
            ledTTLe2A.Value = True
        End If
        If (Mid(strInPortA, 20, 1) = "1") Then
            ledTTLe1A.Value = True
        End If

        ' Trigger B uses the same 20-character layout as trigger A, applied to the B column of
        ' LEDs.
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
        ledTTLe8B.Value = False
        ledTTLe7B.Value = False
        ledTTLe6B.Value = False
        ledTTLe5B.Value = False
        ledTTLe4B.Value = False
        ledTTLe3B.Value = False
        ledTTLe2B.Value = False
        ledTTLe1B.Value = False

        If (Mid(strInPortB, 1, 1) = "1") Then
            ledKeyPad4B.Value = True
        End If
        If (Mid(strInPortB, 2, 1) = "1") Then
            ledKeyPad3B.Value = True
        End If
        If (Mid(strInPortB, 3, 1) = "1") Then
            ledKeyPad2B.Value = True
        End If
        If (Mid(strInPortB, 4, 1) = "1") Then
            ledKeyPad1B.Value = True
        End If

        If (Mid(strInPortB, 5, 1) = "1") Then
            ledOpto4B.Value = True
        End If
        If (Mid(strInPortB, 6, 1) = "1") Then
            ledOpto3B.Value = True
        End If
        If (Mid(strInPortB, 7, 1) = "1") Then
            ledOpto2B.Value = True
        End If
        If (Mid(strInPortB, 8, 1) = "1") Then
            ledOpto1B.Value = True
        End If

        If (Mid(strInPortB, 9, 1) = "1") Then
            ledTTLIn2B.Value = True
        End If
        If (Mid(strInPortB, 10, 1) = "1") Then
            ledTTLIn1B.Value = True
        End If

        If (Mid(strInPortB, 11, 1) = "1") Then
            ledMic2B.Value = True
        End If
        If (Mid(strInPortB, 12, 1) = "1") Then
            ledMic1B.Value = True
        End If

        ' TTL Output Echo ports
        If (Mid(strInPortB, 13, 1) = "1") Then
            ledTTLe8B.Value = True
        End If
        If (Mid(strInPortB, 14, 1) = "1") Then
            ledTTLe7B.Value = True
        End If
        If (Mid(strInPortB, 15, 1) = "1") Then
            ledTTLe6B.Value = True
        End If
        If (Mid(strInPortB, 16, 1) = "1") Then
            ledTTLe5B.Value = True
        End If
        If (Mid(strInPortB, 17, 1) = "1") Then
            ledTTLe4B.Value = True
        End If
        If (Mid(strInPortB, 18, 1) = "1") Then
            ledTTLe3B.Value = True
        End If
        If (Mid(strInPortB, 19, 1) = "1") Then
            ledTTLe2B.Value = True
        End If
        If (Mid(strInPortB, 20, 1) = "1") Then
            ledTTLe1B.Value = True
        End If

        ' Trigger C follows the same 20-character layout, applied to the C column.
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
        ledTTLe8C.Value = False
        ledTTLe7C.Value = False
        ledTTLe6C.Value = False
        ledTTLe5C.Value = False
        ledTTLe4C.Value = False
        ledTTLe3C.Value = False
        ledTTLe2C.Value = False
        ledTTLe1C.Value = False

        If (Mid(strInPortC, 1, 1) = "1") Then
            ledKeyPad4C.Value = True
        End If
        If (Mid(strInPortC, 2, 1) = "1") Then
            ledKeyPad3C.Value = True
        End If
        If (Mid(strInPortC, 3, 1) = "1") Then
            ledKeyPad2C.Value = True
        End If
        If (Mid(strInPortC, 4, 1) = "1") Then
            ledKeyPad1C.Value = True
        End If

        If (Mid(strInPortC, 5, 1) = "1") Then
            ledOpto4C.Value = True
        End If
        If (Mid(strInPortC, 6, 1) = "1") Then
            ledOpto3C.Value = True
        End If
        If (Mid(strInPortC, 7, 1) = "1") Then
            ledOpto2C.Value = True
        End If
        If (Mid(strInPortC, 8, 1) = "1") Then
            ledOpto1C.Value = True
        End If

        If (Mid(strInPortC, 9, 1) = "1") Then
            ledTTLIn2C.Value = True
        End If
        If (Mid(strInPortC, 10, 1) = "1") Then
            ledTTLIn1C.Value = True
        End If

        If (Mid(strInPortC, 11, 1) = "1") Then
            ledMic2C.Value = True
        End If
        If (Mid(strInPortC, 12, 1) = "1") Then
            ledMic1C.Value = True
        End If

        ' TTL Output Echo ports
        If (Mid(strInPortC, 13, 1) = "1") Then
            ledTTLe8C.Value = True
        End If
        If (Mid(strInPortC, 14, 1) = "1") Then
            ledTTLe7C.Value = True
        End If
        If (Mid(strInPortC, 15, 1) = "1") Then
            ledTTLe6C.Value = True
        End If
        If (Mid(strInPortC, 16, 1) = "1") Then
            ledTTLe5C.Value = True
        End If
        If (Mid(strInPortC, 17, 1) = "1") Then
            ledTTLe4C.Value = True
        End If
        If (Mid(strInPortC, 18, 1) = "1") Then
            ledTTLe3C.Value = True
        End If
        If (Mid(strInPortC, 19, 1) = "1") Then
            ledTTLe2C.Value = True
        End If
        If (Mid(strInPortC, 20, 1) = "1") Then
            ledTTLe1C.Value = True
        End If

        ' In the output pattern, characters 1 to 8 map to TTL 2 and 1, audio 2 and 1, then ASC 4
        ' down to 1. For example, "01000001" lights ledTTL1 and ledASC1.
        ledTTL2.Value = False
        ledTTL1.Value = False
        ledAud2.Value = False
        ledAud1.Value = False
        ledASC4.Value = False
        ledASC3.Value = False
        ledASC2.Value = False
        ledASC1.Value = False

        If (Mid(strOutPort, 1, 1) = "1") Then
            ledTTL2.Value = True
        End If
        If (Mid(strOutPort, 2, 1) = "1") Then
            ledTTL1.Value = True
        End If
        If (Mid(strOutPort, 3, 1) = "1") Then
            ledAud2.Value = True
        End If
        If (Mid(strOutPort, 4, 1) = "1") Then
            ledAud1.Value = True
        End If
        If (Mid(strOutPort, 5, 1) = "1") Then
            ledASC4.Value = True
        End If
        If (Mid(strOutPort, 6, 1) = "1") Then
            ledASC3.Value = True
        End If
        If (Mid(strOutPort, 7, 1) = "1") Then
            ledASC2.Value = True
        End If
        If (Mid(strOutPort, 8, 1) = "1") Then
            ledASC1.Value = True
        End If

        ' All eight echo-output LEDs are cleared before the pattern is applied.
        ledTTLeOut8.Value = False
        ledTTLeOut7.Value = False
        ledTTLeOut6.Value = False
        ledTTLeOut5.Value = False
        ledTTLeOut4.Value = False
        ledTTLeOut3.Value = False
        ledTTLeOut2.Value = False
        ledTTLeOut1.Value = False
        ' Characters 10 to 16 of the output pattern map to echo outputs 7 down to 1. For example,
        ' a "1" in position 16 lights ledTTLeOut1.
        If (Mid(strOutPort, 10, 1) = "1") Then
            ledTTLeOut7.Value = True
        End If
        If (Mid(strOutPort, 11, 1) = "1") Then
            ledTTLeOut6.Value = True
        End If
        If (Mid(strOutPort, 12, 1) = "1") Then
            ledTTLeOut5.Value = True
        End If
        If (Mid(strOutPort, 13, 1) = "1") Then
            ledTTLeOut4.Value = True
        End If
        If (Mid(strOutPort, 14, 1) = "1") Then
            ledTTLeOut3.Value = True
        End If
        If (Mid(strOutPort, 15, 1) = "1") Then
            ledTTLeOut2.Value = True
        End If
        If (Mid(strOutPort, 16, 1) = "1") Then
            ledTTLeOut1.Value = True
        End If

        ' Called once, after every trigger and output LED has its final state for this file.
        CheckLEDs()

    End Sub

    Private Sub OpenToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripButton.Click
        OpenDSREFile()

    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        SaveDSREFile()
    End Sub

    ''' <summary>
    ''' Writes the current form values back to strDSREFilename, one header line followed by one
    ''' value line per section. The section order is the same as the order LoadDSREFile reads.
    ''' </summary>
    Private Sub SaveDSREFile()
        ' Len gives 0 for both an empty name and Nothing. With no file chosen yet, the work goes
        ' to SaveAsDSREFile, and this routine stops.
        If Len(strDSREFilename) < 1 Then
            SaveAsDSREFile()
            Exit Sub
        End If

        Dim objWriter As StreamWriter

        ' FileMode.Create replaces any existing file, so the saved file holds exactly the sections
        ' written below.
        Dim objFile As FileStream = New FileStream(strDSREFilename, _
                                                   FileMode.Create, _
                                                   FileAccess.Write)
        objWriter = New StreamWriter(objFile)

        objWriter.WriteLine("[Port Trigger A]")
        ' Prefixing "" turns a Nothing Text into an empty line, so the line after every header is
        ' always written.
        objWriter.WriteLine("" & txtInPortValueA.Text)
        objWriter.WriteLine("[Port Trigger B]")
        objWriter.WriteLine("" & txtInPortValueB.Text)
        objWriter.WriteLine("[Port Trigger C]")
        objWriter.WriteLine("" & txtInPortValueC.Text)
        objWriter.WriteLine("[RT]")
        ' The numeric control values are written as decimal text, which CDec in LoadDSREFile turns
        ' back into a number.
        objWriter.WriteLine("" & numRT.Value)
        objWriter.WriteLine("[Respond To Individual Lines In A Pattern]")
        ' The literal words True and False are written, and both convert back through the Boolean
        ' branch in LoadDSREFile.
        If chkIndividualLine.Checked = True Then
            objWriter.WriteLine("True")
        Else
            objWriter.WriteLine("False")
        End If

        objWriter.WriteLine("[Port Out]")
        objWriter.WriteLine("" & txtOutPortValue.Text)
        objWriter.WriteLine("[RT Duration]")
        objWriter.WriteLine("" & numRTDuration.Value)
        ' Closing the writer first flushes its buffered text into the stream before the file
        ' stream itself is closed.
        objWriter.Close()
        objFile.Close()

        ' The caption and both save menu entries are updated with the short file name after a
        ' successful write.
        Me.Text = "Elite Digital Stimulus Response Echo (DSRE) settings - " & strshortDSREFilename
        SaveToolStripMenuItem.Text = "&Save " & strshortDSREFilename
        SaveAsToolStripMenuItem.Text = "Save " & strshortDSREFilename & " As..."

    End Sub

    Private Sub SaveToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripButton.Click
        SaveDSREFile()

    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        ' EnableModuleButtons is called before the form closes, so it runs while the form is still
        ' open.
        EnableModuleButtons()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Any change on this echo-output LED runs CheckLEDs again, as the handlers for ledTTLeOut7 and
    ''' ledTTLeOut6 below also do.
    ''' </summary>
    Private Sub ledTTLeOut8_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLeOut8.StateChanged
        CheckLEDs()

    End Sub

    Private Sub ledTTLeOut7_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLeOut7.StateChanged
        CheckLEDs()
    End Sub

    Private Sub ledTTLeOut6_StateChanged(ByVal sender As Object, ByVal e As NationalInstruments.UI.ActionEventArgs) Handles ledTTLeOut6.StateChanged
        CheckLEDs()
    End Sub
End Class
