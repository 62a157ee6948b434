' Writes the current capture to an RTL text file: bracketed section headers each followed by one
' value line, then 20 label/description line pairs, the notes, and the raw data lines.
' SaveAsRTLFile asks the user for a path, stores the full and short names in form-level fields,
' renames the Save menu items and the window caption, then writes the file. SaveRTLFile rewrites
' the remembered path without asking, and passes control to SaveAsRTLFile while no path is set.
' Both read shared form state: capture statistics, thresholds, flags, label and description
' strings, and the raw data arrays with their counters. Both call LabelsToLineDescriptions just
' before the line descriptions are written.
Imports SelroNex
Imports System.IO.Ports
Imports System.IO
Imports FarPoint
Imports NationalInstruments.UI
Imports NationalInstruments.UI.WindowsForms

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes the same sections as SaveRTLFile. It differs in where the version dates, thresholds
    ''' and Opto flags come from, which depends on whether the Save menu item is enabled. It also
    ''' updates the filename fields, the menu texts and the caption.
    ''' </summary>
    Private Sub SaveAsRTLFile()

        'This Sub requests a file name from the user, then saves all data to file

        Dim intBackSlash As Integer
        Dim objSaveFileDialog As New SaveFileDialog

        'Display the Save File dialog box and store the file name in a variable
        With objSaveFileDialog

            ' With no file remembered, the dialog opens in My Documents; otherwise it opens in the
            ' folder of the last RTL file.
            If Len(strRTLFilename) < 1 Then
                .InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            Else
                ' Strips the short name off the end of the full path, e.g. "C:\Data\run1.rtl" (16
                ' chars) minus "run1.rtl" (8 chars) leaves Left(…, 8) = "C:\Data\". This relies on
                ' strShortRTLFilename being the tail of strRTLFilename; a longer short name gives
                ' Left a negative length.
                .InitialDirectory = Microsoft.VisualBasic.Left(strRTLFilename, (Len(strRTLFilename) - Len(strShortRTLFilename)))
            End If

            ' The first filter entry is the default, so a name typed without an extension is saved
            ' with .rtl by the dialog.
            .Filter = "Data Files (*.rtl)|*.rtl|All Files (*.*)|*.*"

            ' On Cancel the sub returns before anything is touched: strRTLFilename, the menu texts
            ' and the caption keep their old values and no file is written.
            If objSaveFileDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                strRTLFilename = objSaveFileDialog.FileName
            Else
                Exit Sub
            End If

        End With

        'Work out where the last \ character is so that we can "chop" the path off the filename and put it into a string variable we can use to display the filename
        intBackSlash = InStrRev(strRTLFilename, "\")
        ' InStrRev returns the 1-based position of the last "\", e.g. 8 for "C:\Data\run1.rtl", so
        ' Right(…, 16 - 8) gives "run1.rtl". A path with no backslash returns 0 and leaves the
        ' previous short name in place.
        If intBackSlash <> 0 Then
            strShortRTLFilename = Microsoft.VisualBasic.Right(strRTLFilename, (Len(strRTLFilename) - intBackSlash))
        End If

        'Set save menu items to indicate the RTL file currently selected
        SaveToolStripMenuItem.Text = "&Save " & strShortRTLFilename
        ' Only the Save item gets the "&" accelerator; both captions now carry the chosen short
        ' filename.
        SaveAsToolStripMenuItem.Text = "Save " & strShortRTLFilename & " As..."

        'Open the file for write access
        Dim MyFileToWrite As New FileStream(strRTLFilename, FileMode.Create, FileAccess.Write)
        ' Write to the file using a StreamWriter class
        Dim MyStreamWriter As New StreamWriter(MyFileToWrite)

        ' Write to the file in RTL data set format
        Dim intRTLIndex As Integer
        ' The stream above was opened with FileMode.Create, so any existing file at this path is
        ' already truncated. Everything it held is replaced by what follows.
        Dim intRTLIndexTTLe As Integer
        Dim intLoop As Integer

        ' When Save is enabled, the version dates, thresholds and Opto flags are taken from the
        ' live intSTM…/booOpto… fields. When it is disabled, the previously stored intRTL…/booRTL…
        ' copies are written instead.
        If SaveToolStripMenuItem.Enabled = True Then 'checks if the data is new vs whether this data has been previously opened from a saved file
            MyStreamWriter.WriteLine("[PC Software Version]")
            MyStreamWriter.WriteLine("" & intPCDate)
            MyStreamWriter.WriteLine("[" & strJALROTECMode & " ARM Firmware Version]")
            MyStreamWriter.WriteLine("" & intARMDate)
            ' Copies the live dates into the RTL fields so that a later SaveRTLFile, which only
            ' writes intRTLPCDate and intRTLARMDate, repeats the same header values.
            intRTLPCDate = intPCDate
            intRTLARMDate = intARMDate

            MyStreamWriter.WriteLine("[Capture Date]")
            MyStreamWriter.WriteLine("" & strLastCaptureDate)
            MyStreamWriter.WriteLine("[Capture Time]")
            MyStreamWriter.WriteLine("" & strLastCaptureTime)
            MyStreamWriter.WriteLine("[Capture Duration (Secs)]")
            MyStreamWriter.WriteLine("" & lngLastCaptureRuntime)
            MyStreamWriter.WriteLine("[Changes]")
            MyStreamWriter.WriteLine("" & lngLastEventsDetected)
            MyStreamWriter.WriteLine("[Samples]")
            MyStreamWriter.WriteLine("" & lngLastSamplesTaken)
            MyStreamWriter.WriteLine("[Soak Rate]")
            MyStreamWriter.WriteLine("" & dblLastSoakRate)

            ' Thresholds are written as bare numbers under fixed headers; the value must stay on
            ' the line directly after its header.
            MyStreamWriter.WriteLine("[Audio In 1 Threshold]")
            MyStreamWriter.WriteLine("" & intSTMAudioIn1)
            MyStreamWriter.WriteLine("[Audio In 2 Threshold]")
            MyStreamWriter.WriteLine("" & intSTMAudioIn2)
            MyStreamWriter.WriteLine("[Audio Out 1 Threshold]")
            MyStreamWriter.WriteLine("" & intSTMAudioOut1)
            MyStreamWriter.WriteLine("[Audio Out 2 Threshold]")
            MyStreamWriter.WriteLine("" & intSTMAudioOut2)
            MyStreamWriter.WriteLine("[Opto 1 Threshold]")
            MyStreamWriter.WriteLine("" & intSTMOpto1)
            MyStreamWriter.WriteLine("[Opto 2 Threshold]")
            MyStreamWriter.WriteLine("" & intSTMOpto2)
            MyStreamWriter.WriteLine("[Opto 3 Threshold]")
            MyStreamWriter.WriteLine("" & intSTMOpto3)
            MyStreamWriter.WriteLine("[Opto 4 Threshold]")
            MyStreamWriter.WriteLine("" & intSTMOpto4)

            ' Booleans are concatenated into the file, so they appear as the string form of True
            ' or False.
            MyStreamWriter.WriteLine("[Opto 1 Refreshes Blocked]")
            MyStreamWriter.WriteLine("" & booOpto1CorrectionOn)
            MyStreamWriter.WriteLine("[Opto 2 Refreshes Blocked]")
            MyStreamWriter.WriteLine("" & booOpto2CorrectionOn)
            MyStreamWriter.WriteLine("[Opto 3 Refreshes Blocked]")
            MyStreamWriter.WriteLine("" & booOpto3CorrectionOn)
            MyStreamWriter.WriteLine("[Opto 4 Refreshes Blocked]")
            MyStreamWriter.WriteLine("" & booOpto4CorrectionOn)

            'Smoothing was introduced for Audio In in ARM b466 11-Oct-2012
            If intARMDate > 20120901 Then
                ' The test uses the live intARMDate, but the values written come from the
                ' booRTLAudio… fields in both branches.
                MyStreamWriter.WriteLine("[Audio In 1 Smoothing]")
                MyStreamWriter.WriteLine("" & booRTLAudio1CorrectionOn)
                MyStreamWriter.WriteLine("[Audio In 2 Smoothing]")
                MyStreamWriter.WriteLine("" & booRTLAudio2CorrectionOn)
            End If

            ' Runs before any description is written, so whatever LabelsToLineDescriptions derives
            ' from the 20 y-axis custom division texts of frmScopeNEW is in place for the pairs
            ' below.
            For intLoop = 0 To 19 'STM32F RTOS has lines 20 to 39 available
                Call LabelsToLineDescriptions(frmScopeNEW.yAxis.CustomDivisions(intLoop).Text, intLoop)
            Next intLoop
            ' Twenty pairs with no section headers, each being strLineLabels(i) followed by one
            ' description. The order is fixed: Keypad 4–1, Opto 4–1, TTL In 2–1, Audio In 2–1, ASC
            ' 4–1, TTL Out 2–1, Audio Out 2–1. Position alone identifies each entry, so this order
            ' must match the other two writers in this file.
            MyStreamWriter.WriteLine("" & strLineLabels(0) & "")
            MyStreamWriter.WriteLine("" & strRTLKeypad4Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(1) & "")
            MyStreamWriter.WriteLine("" & strRTLKeypad3Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(2) & "")
            MyStreamWriter.WriteLine("" & strRTLKeypad2Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(3) & "")
            MyStreamWriter.WriteLine("" & strRTLKeypad1Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(4) & "")
            MyStreamWriter.WriteLine("" & strRTLOpto4Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(5) & "")
            MyStreamWriter.WriteLine("" & strRTLOpto3Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(6) & "")
            MyStreamWriter.WriteLine("" & strRTLOpto2Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(7) & "")
            MyStreamWriter.WriteLine("" & strRTLOpto1Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(8) & "")
            MyStreamWriter.WriteLine("" & strRTLTTLIn2Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(9) & "")
            MyStreamWriter.WriteLine("" & strRTLTTLIn1Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(10) & "")
            MyStreamWriter.WriteLine("" & strRTLAudIn2Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(11) & "")
            MyStreamWriter.WriteLine("" & strRTLAudIn1Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(12) & "")
            MyStreamWriter.WriteLine("" & strRTLASC4Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(13) & "")
            MyStreamWriter.WriteLine("" & strRTLASC3Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(14) & "")
            MyStreamWriter.WriteLine("" & strRTLASC2Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(15) & "")
            MyStreamWriter.WriteLine("" & strRTLASC1Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(16) & "")
            MyStreamWriter.WriteLine("" & strRTLTTLOut2Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(17) & "")
            MyStreamWriter.WriteLine("" & strRTLTTLOut1Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(18) & "")
            MyStreamWriter.WriteLine("" & strRTLAudOut2Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(19) & "")
            MyStreamWriter.WriteLine("" & strRTLAudOut1Description & "")
        Else
            ' Rewrites the header from the stored RTL copies rather than the live values, so the
            ' dates and settings saved earlier are reproduced.
            MyStreamWriter.WriteLine("[PC Software Version]")
            MyStreamWriter.WriteLine("" & intRTLPCDate)
            ' A stored ARM date exactly equal to 20120901 gets the header without the
            ' strJALROTECMode prefix. Any other date gets the prefixed header, the same form as
            ' the other branch.
            If intRTLARMDate = 20120901 Then
                MyStreamWriter.WriteLine("[ARM Firmware Version]")
            Else
                MyStreamWriter.WriteLine("[" & strJALROTECMode & " ARM Firmware Version]")
            End If
            MyStreamWriter.WriteLine("" & intRTLARMDate)
            MyStreamWriter.WriteLine("[Capture Date]")
            MyStreamWriter.WriteLine("" & strLastCaptureDate)
            MyStreamWriter.WriteLine("[Capture Time]")
            MyStreamWriter.WriteLine("" & strLastCaptureTime)
            MyStreamWriter.WriteLine("[Capture Duration (Secs)]")
            MyStreamWriter.WriteLine("" & lngLastCaptureRuntime)
            MyStreamWriter.WriteLine("[Changes]")
            MyStreamWriter.WriteLine("" & lngLastEventsDetected)
            MyStreamWriter.WriteLine("[Samples]")
            MyStreamWriter.WriteLine("" & lngLastSamplesTaken)
            MyStreamWriter.WriteLine("[Soak Rate]")
            MyStreamWriter.WriteLine("" & dblLastSoakRate)

            ' Stored RTL thresholds, replacing the live intSTM… values used in the other branch.
            MyStreamWriter.WriteLine("[Audio In 1 Threshold]")
            MyStreamWriter.WriteLine("" & intRTLSTMAudioIn1)
            MyStreamWriter.WriteLine("[Audio In 2 Threshold]")
            MyStreamWriter.WriteLine("" & intRTLSTMAudioIn2)
            MyStreamWriter.WriteLine("[Audio Out 1 Threshold]")
            MyStreamWriter.WriteLine("" & intRTLSTMAudioOut1)
            MyStreamWriter.WriteLine("[Audio Out 2 Threshold]")
            MyStreamWriter.WriteLine("" & intRTLSTMAudioOut2)
            MyStreamWriter.WriteLine("[Opto 1 Threshold]")
            MyStreamWriter.WriteLine("" & intRTLSTMOpto1)
            MyStreamWriter.WriteLine("[Opto 2 Threshold]")
            MyStreamWriter.WriteLine("" & intRTLSTMOpto2)
            MyStreamWriter.WriteLine("[Opto 3 Threshold]")
            MyStreamWriter.WriteLine("" & intRTLSTMOpto3)
            MyStreamWriter.WriteLine("[Opto 4 Threshold]")
            MyStreamWriter.WriteLine("" & intRTLSTMOpto4)

            ' Stored booRTLOpto… flags are written here in place of the live booOpto… flags.
            MyStreamWriter.WriteLine("[Opto 1 Refreshes Blocked]")
            MyStreamWriter.WriteLine("" & booRTLOpto1CorrectionOn)
            MyStreamWriter.WriteLine("[Opto 2 Refreshes Blocked]")
            MyStreamWriter.WriteLine("" & booRTLOpto2CorrectionOn)
            MyStreamWriter.WriteLine("[Opto 3 Refreshes Blocked]")
            MyStreamWriter.WriteLine("" & booRTLOpto3CorrectionOn)
            MyStreamWriter.WriteLine("[Opto 4 Refreshes Blocked]")
            MyStreamWriter.WriteLine("" & booRTLOpto4CorrectionOn)

            'Smoothing was introduced for Audio In in ARM b466 11-Oct-2012
            If intRTLARMDate > 20120901 Then
                ' Here the section is gated on the stored ARM date written in the header above, so
                ' the smoothing lines appear only when that date is past the cutoff.
                MyStreamWriter.WriteLine("[Audio In 1 Smoothing]")
                MyStreamWriter.WriteLine("" & booRTLAudio1CorrectionOn)
                MyStreamWriter.WriteLine("[Audio In 2 Smoothing]")
                MyStreamWriter.WriteLine("" & booRTLAudio2CorrectionOn)
            End If

            ' Same label refresh as the other branch, made before the pair writes that follow.
            For intLoop = 0 To 19 'With STM32F RTOS supports 20 Lines (20 to 39) in the RTOS
                Call LabelsToLineDescriptions(frmScopeNEW.yAxis.CustomDivisions(intLoop).Text, intLoop)
            Next intLoop
            ' Identical pair order to the new-data branch; any change to one list must be made to
            ' all three in this file.
            MyStreamWriter.WriteLine("" & strLineLabels(0) & "")
            MyStreamWriter.WriteLine("" & strRTLKeypad4Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(1) & "")
            MyStreamWriter.WriteLine("" & strRTLKeypad3Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(2) & "")
            MyStreamWriter.WriteLine("" & strRTLKeypad2Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(3) & "")
            MyStreamWriter.WriteLine("" & strRTLKeypad1Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(4) & "")
            MyStreamWriter.WriteLine("" & strRTLOpto4Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(5) & "")
            MyStreamWriter.WriteLine("" & strRTLOpto3Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(6) & "")
            MyStreamWriter.WriteLine("" & strRTLOpto2Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(7) & "")
            MyStreamWriter.WriteLine("" & strRTLOpto1Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(8) & "")
            MyStreamWriter.WriteLine("" & strRTLTTLIn2Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(9) & "")
            MyStreamWriter.WriteLine("" & strRTLTTLIn1Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(10) & "")
            MyStreamWriter.WriteLine("" & strRTLAudIn2Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(11) & "")
            MyStreamWriter.WriteLine("" & strRTLAudIn1Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(12) & "")
            MyStreamWriter.WriteLine("" & strRTLASC4Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(13) & "")
            MyStreamWriter.WriteLine("" & strRTLASC3Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(14) & "")
            MyStreamWriter.WriteLine("" & strRTLASC2Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(15) & "")
            MyStreamWriter.WriteLine("" & strRTLASC1Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(16) & "")
            MyStreamWriter.WriteLine("" & strRTLTTLOut2Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(17) & "")
            MyStreamWriter.WriteLine("" & strRTLTTLOut1Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(18) & "")
            MyStreamWriter.WriteLine("" & strRTLAudOut2Description & "")
            MyStreamWriter.WriteLine("" & strLineLabels(19) & "")
            MyStreamWriter.WriteLine("" & strRTLAudOut1Description & "")
        End If
        ' The notes text goes out with WriteLine as-is, so any line breaks it contains spread it
        ' over several file lines before the [Data] header.
        MyStreamWriter.WriteLine("[Notes]")
        MyStreamWriter.WriteLine("" & frmNotes.txtNotes.Text)
        ' Everything after this header is raw data lines, one array element per line.
        MyStreamWriter.WriteLine("[Data]")
        ' The arrays are read from index 1 up to their counters, so element 0 is never written. A
        ' counter of 0 writes no lines.
        For intRTLIndex = 1 To intLineCounter
            MyStreamWriter.WriteLine(strRawData(intRTLIndex))
        Next intRTLIndex
        ' TTLe lines follow the main raw data directly, with no separating header.
        For intRTLIndexTTLe = 1 To intLineCounterTTLe
            MyStreamWriter.WriteLine(strRawDataTTLe(intRTLIndexTTLe))
        Next intRTLIndexTTLe

        ' Close objects
        MyStreamWriter.Close()
        ' StreamWriter.Close flushes the buffered text and closes the underlying stream, so this
        ' second Close has nothing left to do. No exception handling surrounds the writes, so an
        ' I/O error propagates to the caller before these closes are reached.
        MyFileToWrite.Close()

        'Change the caption of the main window
        Text = "SelroNex - " & strShortRTLFilename

    End Sub

    ''' <summary>
    ''' Overwrites the remembered RTL file with the current data without showing a dialog. Unlike
    ''' SaveAsRTLFile it never consults the Save menu state, and it does not change the caption or
    ''' menu texts.
    ''' </summary>
    Public Sub SaveRTLFile()

        'This sub saves all data to the current RTL file

        'Ask for a file name if there is none yet
        If Len(strRTLFilename) < 1 Then
            ' With no filename yet, the whole save is handed to SaveAsRTLFile. Returning here
            ' stops the file from being written twice.
            Call SaveAsRTLFile()
            Exit Sub
        End If

        'Open the file for write access
        Dim MyFileToWrite As New FileStream(strRTLFilename, FileMode.Create, FileAccess.Write)
        ' Write to the file using a StreamWriter class
        Dim MyStreamWriter As New StreamWriter(MyFileToWrite)

        ' Write to the file in RTL data set format
        Dim intRTLIndex As Integer
        Dim intRTLIndexTTLe As Integer
        Dim intLoop As Integer

        ' The dates come from the RTL fields, which SaveAsRTLFile fills on a new-data save. The
        ' firmware header always carries the strJALROTECMode prefix, even for the 20120901 date
        ' that the Save As path writes without it.
        MyStreamWriter.WriteLine("[PC Software Version]")
        MyStreamWriter.WriteLine("" & intRTLPCDate)
        MyStreamWriter.WriteLine("[" & strJALROTECMode & " ARM Firmware Version]")
        MyStreamWriter.WriteLine("" & intRTLARMDate)
        MyStreamWriter.WriteLine("[Capture Date]")
        MyStreamWriter.WriteLine("" & strLastCaptureDate)
        MyStreamWriter.WriteLine("[Capture Time]")
        MyStreamWriter.WriteLine("" & strLastCaptureTime)
        MyStreamWriter.WriteLine("[Capture Duration (Secs)]")
        MyStreamWriter.WriteLine("" & lngLastCaptureRuntime)
        MyStreamWriter.WriteLine("[Changes]")
        MyStreamWriter.WriteLine("" & lngLastEventsDetected)
        MyStreamWriter.WriteLine("[Samples]")
        MyStreamWriter.WriteLine("" & lngLastSamplesTaken)
        MyStreamWriter.WriteLine("[Soak Rate]")
        MyStreamWriter.WriteLine("" & dblLastSoakRate)

        ' Thresholds and Opto flags are always the live intSTM…/booOpto… values here, while the
        ' version dates above are the stored RTL copies.
        MyStreamWriter.WriteLine("[Audio In 1 Threshold]")
        MyStreamWriter.WriteLine("" & intSTMAudioIn1)
        MyStreamWriter.WriteLine("[Audio In 2 Threshold]")
        MyStreamWriter.WriteLine("" & intSTMAudioIn2)
        MyStreamWriter.WriteLine("[Audio Out 1 Threshold]")
        MyStreamWriter.WriteLine("" & intSTMAudioOut1)
        MyStreamWriter.WriteLine("[Audio Out 2 Threshold]")
        MyStreamWriter.WriteLine("" & intSTMAudioOut2)
        MyStreamWriter.WriteLine("[Opto 1 Threshold]")
        MyStreamWriter.WriteLine("" & intSTMOpto1)
        MyStreamWriter.WriteLine("[Opto 2 Threshold]")
        MyStreamWriter.WriteLine("" & intSTMOpto2)
        MyStreamWriter.WriteLine("[Opto 3 Threshold]")
        MyStreamWriter.WriteLine("" & intSTMOpto3)
        MyStreamWriter.WriteLine("[Opto 4 Threshold]")
        MyStreamWriter.WriteLine("" & intSTMOpto4)

        MyStreamWriter.WriteLine("[Opto 1 Refreshes Blocked]")
        MyStreamWriter.WriteLine("" & booOpto1CorrectionOn)
        MyStreamWriter.WriteLine("[Opto 2 Refreshes Blocked]")
        MyStreamWriter.WriteLine("" & booOpto2CorrectionOn)
        MyStreamWriter.WriteLine("[Opto 3 Refreshes Blocked]")
        MyStreamWriter.WriteLine("" & booOpto3CorrectionOn)
        MyStreamWriter.WriteLine("[Opto 4 Refreshes Blocked]")
        MyStreamWriter.WriteLine("" & booOpto4CorrectionOn)

        'Smoothing was introduced for Audio In in ARM b466 11-Oct-2012
        If intRTLARMDate > 20120901 Then
            ' The sections follow the firmware date written in the header, as the reader expects.
            MyStreamWriter.WriteLine("[Audio In 1 Smoothing]")
            MyStreamWriter.WriteLine("" & booRTLAudio1CorrectionOn)
            MyStreamWriter.WriteLine("[Audio In 2 Smoothing]")
            MyStreamWriter.WriteLine("" & booRTLAudio2CorrectionOn)
        End If

        ' Label refresh before the pairs, as in SaveAsRTLFile.
        For intLoop = 0 To 19 'STM32F RTOS has lines 20 to 39 available
            Call LabelsToLineDescriptions(frmScopeNEW.yAxis.CustomDivisions(intLoop).Text, intLoop)
        Next intLoop
        ' Same fixed 20-pair order as both branches of SaveAsRTLFile; the file has no headers
        ' here, so the order must stay in step.
        MyStreamWriter.WriteLine("" & strLineLabels(0) & "")
        MyStreamWriter.WriteLine("" & strRTLKeypad4Description & "")
        MyStreamWriter.WriteLine("" & strLineLabels(1) & "")
        MyStreamWriter.WriteLine("" & strRTLKeypad3Description & "")
        MyStreamWriter.WriteLine("" & strLineLabels(2) & "")
        MyStreamWriter.WriteLine("" & strRTLKeypad2Description & "")
        MyStreamWriter.WriteLine("" & strLineLabels(3) & "")
        MyStreamWriter.WriteLine("" & strRTLKeypad1Description & "")
        MyStreamWriter.WriteLine("" & strLineLabels(4) & "")
        MyStreamWriter.WriteLine("" & strRTLOpto4Description & "")
        MyStreamWriter.WriteLine("" & strLineLabels(5) & "")
        MyStreamWriter.WriteLine("" & strRTLOpto3Description & "")
        MyStreamWriter.WriteLine("" & strLineLabels(6) & "")
        MyStreamWriter.WriteLine("" & strRTLOpto2Description & "")
        MyStreamWriter.WriteLine("" & strLineLabels(7) & "")
        MyStreamWriter.WriteLine("" & strRTLOpto1Description & "")
        MyStreamWriter.WriteLine("" & strLineLabels(8) & "")
        MyStreamWriter.WriteLine("" & strRTLTTLIn2Description & "")
        MyStreamWriter.WriteLine("" & strLineLabels(9) & "")
        MyStreamWriter.WriteLine("" & strRTLTTLIn1Description & "")
        MyStreamWriter.WriteLine("" & strLineLabels(10) & "")
        MyStreamWriter.WriteLine("" & strRTLAudIn2Description & "")
        MyStreamWriter.WriteLine("" & strLineLabels(11) & "")
        MyStreamWriter.WriteLine("" & strRTLAudIn1Description & "")
        MyStreamWriter.WriteLine("" & strLineLabels(12) & "")
        MyStreamWriter.WriteLine("" & strRTLASC4Description & "")
        MyStreamWriter.WriteLine("" & strLineLabels(13) & "")
        MyStreamWriter.WriteLine("" & strRTLASC3Description & "")
        MyStreamWriter.WriteLine("" & strLineLabels(14) & "")
        MyStreamWriter.WriteLine("" & strRTLASC2Description & "")
        MyStreamWriter.WriteLine("" & strLineLabels(15) & "")
        MyStreamWriter.WriteLine("" & strRTLASC1Description & "")
        MyStreamWriter.WriteLine("" & strLineLabels(16) & "")
        MyStreamWriter.WriteLine("" & strRTLTTLOut2Description & "")
        MyStreamWriter.WriteLine("" & strLineLabels(17) & "")
        MyStreamWriter.WriteLine("" & strRTLTTLOut1Description & "")
        MyStreamWriter.WriteLine("" & strLineLabels(18) & "")
        MyStreamWriter.WriteLine("" & strRTLAudOut2Description & "")
        MyStreamWriter.WriteLine("" & strLineLabels(19) & "")
        MyStreamWriter.WriteLine("" & strRTLAudOut1Description & "")
        ' Notes and data are written exactly as in SaveAsRTLFile, so both routines produce the
        ' same section sequence after the descriptions.
        MyStreamWriter.WriteLine("[Notes]")
        MyStreamWriter.WriteLine("" & frmNotes.txtNotes.Text)
        MyStreamWriter.WriteLine("[Data]")
        ' Writes elements 1 through intLineCounter, then 1 through intLineCounterTTLe. An empty
        ' capture leaves [Data] as the last line.
        For intRTLIndex = 1 To intLineCounter
            MyStreamWriter.WriteLine(strRawData(intRTLIndex))
        Next intRTLIndex
        For intRTLIndexTTLe = 1 To intLineCounterTTLe
            MyStreamWriter.WriteLine(strRawDataTTLe(intRTLIndexTTLe))
        Next intRTLIndexTTLe

        ' Close objects
        MyStreamWriter.Close()
        ' The caption is left unchanged, since the filename is the same one already shown.
        MyFileToWrite.Close()
    End Sub

End Class
