Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports FarPoint.Win.Spread
Partial Public Class frmRawData
    Inherits System.Windows.Forms.Form

    Sub Load_Raw_Data_From_File()

        'Reads data that has already been collected and is stored in a file.
        Dim I As Integer
        Dim WorkingLine As String
        Dim LiteralLine As String
        Dim strOtherStuff As String ' Stuff that possibly isn't used

        Dim intLocationOfT As Integer ' If stuff is found this acts as the location index. If not found then the value is zero.

        Dim Vopto() As Integer

        'Open the filename for reading
        Dim objReader As StreamReader
        objReader = New StreamReader(strRTLFilename)
        Try

        LiteralLine = "" ' Raw Data from a file
        WorkingLine = ""
        ReDim Vopto(20)
        ' Counters restart at zero so a reload overwrites entries from index 1 rather than
        ' appending.
        intLineCounter = 0
        intLineCounterTTLe = 0

        Call frmMain.ClearSpreadsheets() ' Clear the spreadsheet before we load anything in

        ' Change the main form to let the user know the program is busy
        frmMain.lblStatusBarText.Text = "Loading raw data"
        ' Lets the status text repaint before the form is busy with the read.
        Application.DoEvents()

        ' Header fields come in a fixed order, mostly as a label line (discarded into
        ' strOtherStuff) followed by its value. Adding or dropping one read misaligns every later
        ' field. Values go into typed fields by implicit conversion, so non-numeric text in a
        ' numeric line throws.
        strOtherStuff = objReader.ReadLine() ' Line 1 ' Hope we don't need this anymore
        ' Read some bookkeeping data from the file header
        intRTLPCDate = objReader.ReadLine() ' Line 2
        'Read the interface type from the file
        strLastFileJALROTECMode = objReader.ReadLine() ' Line 3
        Dim strArrayTemp() As String
        strArrayTemp = Split(strLastFileJALROTECMode, " ", -1)
        ' Keeps the first space-separated word minus its first character, so a first word such as
        ' "xBBTKv2ELITE" gives "BBTKv2ELITE"; the Select below only matches the result exactly.
        strLastFileJALROTECMode = Mid(strArrayTemp(0), 2, strArrayTemp(0).Length - 1)
        Select Case strLastFileJALROTECMode
            Case "BBTKv2ENTRY"
                strJALROTECMode = "BBTKv2ENTRY"
                strInterfaceType = strJALROTECMode
            Case "BBTKv2PRO"
                strJALROTECMode = "BBTKv2PRO"
                strInterfaceType = strJALROTECMode
            Case "BBTKv2ELITE"
                strJALROTECMode = "BBTKv2ELITE"
                strInterfaceType = strJALROTECMode
            Case "mBBTKv2"
                strJALROTECMode = "mBBTKv2"
                strInterfaceType = strJALROTECMode
            ' Any unrecognised or empty model name falls back to BBTKv2PRO, so a load never leaves
            ' the interface type unset.
            Case Else
                strJALROTECMode = "BBTKv2PRO"
                strInterfaceType = strJALROTECMode
        End Select
        ' Must run after strInterfaceType is set above, since it acts on the model just read.
        Call frmMain.CheckInterfaceType()
        intRTLARMDate = objReader.ReadLine() ' Line 4
        strOtherStuff = objReader.ReadLine() ' Line 5 ' Hope we don't need this anymore
        strLastCaptureDate = objReader.ReadLine() ' Line 6
        strOtherStuff = objReader.ReadLine() ' Line 7 ' Hope we don't need this anymore
        strLastCaptureTime = objReader.ReadLine() ' Line 8
        strOtherStuff = objReader.ReadLine() ' Line 9
        lngLastCaptureRuntime = objReader.ReadLine() ' Line 10
        strOtherStuff = objReader.ReadLine() ' Line 11 ' Hope we don't need this anymore
        lngLastEventsDetected = objReader.ReadLine() ' Line 12
        strOtherStuff = objReader.ReadLine() ' Line 13 ' Hope we don't need this anymore
        lngLastSamplesTaken = objReader.ReadLine() ' Line 14
        strOtherStuff = objReader.ReadLine() ' Line Corresponding to last sample rate string.
        dblLastSoakRate = objReader.ReadLine() ' Line 16

        'Show the STM names
        strOtherStuff = objReader.ReadLine() ' Line 17 to 20
        intRTLSTMAudioIn1 = objReader.ReadLine()
        strOtherStuff = objReader.ReadLine() ' Line 17 to 20
        intRTLSTMAudioIn2 = objReader.ReadLine()
        strOtherStuff = objReader.ReadLine() ' Line 17 to 20
        intRTLSTMAudioOut1 = objReader.ReadLine()
        strOtherStuff = objReader.ReadLine() ' Line 17 to 20
        intRTLSTMAudioOut2 = objReader.ReadLine()
        strOtherStuff = objReader.ReadLine() ' Line 17 to 20
        intRTLSTMOpto1 = objReader.ReadLine()
        strOtherStuff = objReader.ReadLine() ' Line 17 to 20
        intRTLSTMOpto2 = objReader.ReadLine()
        strOtherStuff = objReader.ReadLine() ' Line 17 to 20
        intRTLSTMOpto3 = objReader.ReadLine()
        strOtherStuff = objReader.ReadLine() ' Line 17 to 20
        intRTLSTMOpto4 = objReader.ReadLine()

        strOtherStuff = objReader.ReadLine() ' Line 21
        booRTLOpto1CorrectionOn = objReader.ReadLine()
        strOtherStuff = objReader.ReadLine() ' Line 22
        booRTLOpto2CorrectionOn = objReader.ReadLine()
        strOtherStuff = objReader.ReadLine() ' Line 23
        booRTLOpto3CorrectionOn = objReader.ReadLine()
        strOtherStuff = objReader.ReadLine() ' Line 24
        booRTLOpto4CorrectionOn = objReader.ReadLine()
        ' Line 25 and 26
        If (intRTLARMDate > 20120901) Then
            strOtherStuff = objReader.ReadLine()
            booRTLAudio1CorrectionOn = objReader.ReadLine() ' Line 25
            strOtherStuff = objReader.ReadLine()
            booRTLAudio2CorrectionOn = objReader.ReadLine() ' Line 26
        End If

        ' Line 27 through to 66
        strLineLabels(0) = objReader.ReadLine() ' Line 27
        strRTLKeypad4Description = objReader.ReadLine() ' Line 28
        strLineLabels(1) = objReader.ReadLine() ' Line 29
        strRTLKeypad3Description = objReader.ReadLine() ' Line 30
        strLineLabels(2) = objReader.ReadLine() ' Line 31
        strRTLKeypad2Description = objReader.ReadLine() ' Line 32
        strLineLabels(3) = objReader.ReadLine() ' Line 33
        strRTLKeypad1Description = objReader.ReadLine() ' Line 34
        strLineLabels(4) = objReader.ReadLine() ' Line 35
        strRTLOpto4Description = objReader.ReadLine() ' Line 36
        strLineLabels(5) = objReader.ReadLine() ' Line 37
        strRTLOpto3Description = objReader.ReadLine() ' Line 38
        strLineLabels(6) = objReader.ReadLine() ' Line 39
        strRTLOpto2Description = objReader.ReadLine() ' Line 40
        strLineLabels(7) = objReader.ReadLine() ' Line 41
        strRTLOpto1Description = objReader.ReadLine() ' Line 42
        strLineLabels(8) = objReader.ReadLine() ' Line 43
        strRTLTTLIn2Description = objReader.ReadLine() ' Line 44
        strLineLabels(9) = objReader.ReadLine() ' Line 45
        strRTLTTLIn1Description = objReader.ReadLine() ' Line 46
        strLineLabels(10) = objReader.ReadLine() ' Line 47
        strRTLAudIn2Description = objReader.ReadLine() ' Line 48
        strLineLabels(11) = objReader.ReadLine() ' Line 49
        strRTLAudIn1Description = objReader.ReadLine() ' Line 50
        strLineLabels(12) = objReader.ReadLine() ' Line 51
        strRTLASC4Description = objReader.ReadLine() ' Line 52
        strLineLabels(13) = objReader.ReadLine() ' Line 53
        strRTLASC3Description = objReader.ReadLine() ' Line 54
        strLineLabels(14) = objReader.ReadLine() ' Line 55
        strRTLASC2Description = objReader.ReadLine() ' Line 56
        strLineLabels(15) = objReader.ReadLine() ' Line 57
        strRTLASC1Description = objReader.ReadLine() ' Line 58
        strLineLabels(16) = objReader.ReadLine() ' Line 59
        strRTLTTLOut2Description = objReader.ReadLine() ' Line 60
        strLineLabels(17) = objReader.ReadLine() ' Line 61
        strRTLTTLOut1Description = objReader.ReadLine() ' Line 62
        strLineLabels(18) = objReader.ReadLine() ' Line 63
        strRTLAudOut2Description = objReader.ReadLine() ' Line 64
        strLineLabels(19) = objReader.ReadLine() ' Line 65
        strRTLAudOut1Description = objReader.ReadLine() ' Line 66

        ' This part of the code looks through the line labels we've taken from the file, and stores them in the frmScopeNew line labels

        For I = 0 To 19 ' All the Line labels we've set.
            LineDescriptionsToLabels(strLineLabels(I), I)
        Next I
        ' Runs only after all 20 labels have been passed on.
        Call frmScopeNEW.CheckLineLabelColour()


        ' Reading in notes
        strOtherStuff = objReader.ReadLine() 'Line 67
        Dim strOrmNotesRaw As String ' String that contains raw notes text.
        strOrmNotesRaw = ""
        ' Stops only on a line exactly equal to "[Data]"; the marker itself is not added to the
        ' notes.
        While strOtherStuff <> ("[Data]") AndAlso Not objReader.EndOfStream
            strOtherStuff = objReader.ReadLine()
            If strOtherStuff <> "[Data]" Then
                strOrmNotesRaw = strOrmNotesRaw & strOtherStuff & vbNewLine
            End If
        End While
        ' The writer ends the notes with a line break of its own, so the last one read is dropped.
        If strOrmNotesRaw.EndsWith(vbNewLine) Then strOrmNotesRaw = strOrmNotesRaw.Substring(0, strOrmNotesRaw.Length - vbNewLine.Length)

        frmNotes.txtNotes.Text = strOrmNotesRaw
        frmNotes.txtNotes.Refresh()

        ' Statistics are shown once the header fields they use have been loaded.
        Call frmScopeNEW.ShowStats()
        frmScopeNEW.lstRTLStatistics.Refresh()
        Application.DoEvents()

        ' Start reading in the raw / TTLe data
        strOtherStuff = objReader.ReadLine() '  Line 69
        Do While objReader.EndOfStream <> True

            ' A line containing "T" anywhere counts as extended-TTL data; all others are raw data.
            intLocationOfT = InStr(strOtherStuff, "T") ' Line 70
            If intLocationOfT = 0 Then

                ' Both arrays fill from index 1, so each counter equals the number of lines
                ' stored.
                intLineCounter = intLineCounter + 1

                strRawData(intLineCounter) = strOtherStuff
            Else
                intLineCounterTTLe = intLineCounterTTLe + 1
                strRawDataTTLe(intLineCounterTTLe) = strOtherStuff
            End If
            strOtherStuff = objReader.ReadLine()
        Loop
        ' The final line is already held in strOtherStuff, so the file can be closed before it is
        ' filed.
        Finally
            objReader.Close() ' Close the file
            objReader.Dispose()
        End Try

        ' This also runs when no data line followed "[Data]". InStr returns 0 for the missing
        ' line, so intLineCounter ends at 1 in that case.
        intLocationOfT = InStr(strOtherStuff, "T") ' Line 70
        If intLocationOfT = 0 Then

            intLineCounter = intLineCounter + 1

            strRawData(intLineCounter) = strOtherStuff
        Else
            intLineCounterTTLe = intLineCounterTTLe + 1
            strRawDataTTLe(intLineCounterTTLe) = strOtherStuff
        End If


        ' Runs only after both arrays and their counters are complete.
        Analyze_Raw_Data()

    End Sub

    ''' <summary>
    ''' Each model branch checks exactly one model menu item. An interface type matching none of the
    ''' four strings changes nothing.
    ''' </summary>
    Sub Show_Interface_For_BBTK_Type()
        'Purpose of this subroutine is to fix the spreadsheet for whatever interface type is running
        'Uses: strInterfaceType - Activates necessary panels.

        If strInterfaceType = "BBTKv2ENTRY" Then ' Show 1 keypad 1 TTL, 2 audio, 2 optos
            frmMain.BBTKV2EntryToolStripMenuItem.Checked = True
            frmMain.BBTKV2EntryProToolStripMenuItem.Checked = False
            frmMain.BBTKV2EliteToolStripMenuItem.Checked = False
            frmMain.MBBTKToolStripMenuItem.Checked = False


            ' Prevent exporting TTLe to Excel, it doesn't exist in this mode
            frmMain.CopyRawTTLeSpreadsheetToClipboardToolStripMenuItem.Enabled = False
            frmMain.ExportRawTTLeDataToTABFileToolStripMenuItem.Enabled = False
            ' The TTLe sheet is shown only for BBTKv2ELITE.
            fpRawDataTTL.Visible = False


            ' In every branch, visibility and menu states are set before resizing and relabelling.
            Resize_Raw_Data_And_TTLe()
            Relabel_Raw_Data_For_BBTK_Type()
        End If

        If strInterfaceType = "BBTKv2PRO" Then ' Show everything
            frmMain.BBTKV2EntryToolStripMenuItem.Checked = False
            frmMain.BBTKV2EntryProToolStripMenuItem.Checked = True
            frmMain.BBTKV2EliteToolStripMenuItem.Checked = False
            frmMain.MBBTKToolStripMenuItem.Checked = False

            ' Prevent exporting TTLe to Excel, it doesn't exist in this mode
            frmMain.CopyRawTTLeSpreadsheetToClipboardToolStripMenuItem.Enabled = False
            frmMain.ExportRawTTLeDataToTABFileToolStripMenuItem.Enabled = False
            fpRawDataTTL.Visible = False

            Resize_Raw_Data_And_TTLe()
            Relabel_Raw_Data_For_BBTK_Type()

        End If

        If strInterfaceType = "BBTKv2ELITE" Then ' Show everything, including both TTLe
            frmMain.BBTKV2EntryToolStripMenuItem.Checked = False
            frmMain.BBTKV2EntryProToolStripMenuItem.Checked = False
            frmMain.BBTKV2EliteToolStripMenuItem.Checked = True
            frmMain.MBBTKToolStripMenuItem.Checked = False

            ' Browse spreadsheet will not let you save TTLe data, BBTK Elite only
            frmMain.CopyRawTTLeSpreadsheetToClipboardToolStripMenuItem.Enabled = True
            frmMain.ExportRawTTLeDataToTABFileToolStripMenuItem.Enabled = True
            frmMain.DigitalStimulusCaptureDSCToolStripMenuItem1.Enabled = True
            frmMain.EliteEventGenerationEGToolStripMenuItem.Enabled = True
            frmMain.EliteDigitalStimulusCaptureAndResponseDSCARToolStripMenuItem.Enabled = True
            frmMain.EventGenerationPulseTrainEGPTToolStripMenuItem1.Enabled = True
            frmMain.DigitalStimulusResponseEchoDSREToolStripMenuItem1.Enabled = True
            frmMain.EliteInputLineCheckToolStripMenuItem.Enabled = True
            frmMain.EliteOutputLineCheckToolStripMenuItem.Enabled = True
            fpRawDataTTL.Visible = True
            Resize_Raw_Data_And_TTLe()
            Relabel_Raw_Data_For_BBTK_Type()
        End If

        If strInterfaceType = "mBBTKv2" Then ' 2 Optos, 2 line I/O,  adds sample rate, no TTLE.  Adds noise measured value button?
            frmMain.BBTKV2EntryToolStripMenuItem.Checked = False
            frmMain.BBTKV2EntryProToolStripMenuItem.Checked = False
            frmMain.BBTKV2EliteToolStripMenuItem.Checked = False
            frmMain.MBBTKToolStripMenuItem.Checked = True
            ' Browse spreadsheet will not let you save TTLe data, BBTK Elite only
            frmMain.CopyRawTTLeSpreadsheetToClipboardToolStripMenuItem.Enabled = False
            frmMain.ExportRawTTLeDataToTABFileToolStripMenuItem.Enabled = False
            fpRawDataTTL.Visible = False
            Resize_Raw_Data_And_TTLe()
            Relabel_Raw_Data_For_BBTK_Type()
        End If

    End Sub

End Class
