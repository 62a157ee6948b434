' Builds an HTML summary report by reading a template file, swapping its @marker@ tokens for
' values held in shared capture, device and description variables, the scope graph image and the
' notes text, and then showing the result in the form's web browser control. The work runs from
' the load timer's first tick. Whether the main form's Save menu item is enabled picks which set
' of firmware, timing and correction values fills the markers. The graph PNG, the logo copy and
' the finished report are all written to the temp folder, and the report is given an .html name
' before it is loaded.
Imports System.IO
Imports FarPoint.Win.Spread

Public Class frmSummaryReport


    ''' <summary>
    ''' strHTMLTemplateLocation is set again on every tick, from the application's startup folder.
    ''' </summary>
    Dim strHTMLTemplateLocation, _
        strHTMLSummaryReportlocation As String
    ''' <summary>
    ''' The timer is switched off first so the report is built only once; otherwise it would be
    ''' rebuilt and reloaded on every interval.
    ''' </summary>
    Private Sub tmrLoad_Tick(sender As System.Object, e As System.EventArgs) Handles tmrLoad.Tick

        'Stop timer
        tmrLoad.Enabled = False

        'Get the HTML template location
        strHTMLTemplateLocation = Application.StartupPath & "\System\SummaryReportTemplate.html"

        'Load HTML template & replace markers for actual data
        Dim objHTMLStreamReader As New StreamReader(strHTMLTemplateLocation)
        ' strLine starts as "" rather than Nothing so that the loop is entered. That first pass
        ' adds an empty line, and each later line gets vbNewLine. For a two-line template the
        ' result is newline, line1, newline, line2, newline. ReadLine returns Nothing at end of
        ' file, which ends the loop.
        Dim strHTML As String = ""
        Dim strLine As String = ""
        Do While strLine IsNot Nothing
            strHTML &= strLine & vbNewLine
            strLine = objHTMLStreamReader.ReadLine
        Loop
        objHTMLStreamReader.Close()
        objHTMLStreamReader.Dispose()

        'Replace base html swaps (same for live & RTL stuff)
        strHTML = Replace(strHTML, "@date@", strLastCaptureDate)                                                'date last capture was made
        strHTML = Replace(strHTML, "@time@", strLastCaptureTime)                                                'time last capture was made
        ' "#,0" gives a grouped whole number, for example 12345 becomes "12,345", using the
        ' current culture's separator.
        strHTML = Replace(strHTML, "@duration@", Format(lngLastCaptureRuntime, "#,0"))                         'duration of last capture (in ms)
        strHTML = Replace(strHTML, "@changes@", Format(lngLastEventsDetected, "#,0"))                           'summary of last capture
        strHTML = Replace(strHTML, "@samples@", Format(lngLastSamplesTaken, "#,0"))                             'summary of last capture
        ' The "%" is added after formatting, not inside the format string, so the value is not
        ' multiplied by 100. For example 7.5 becomes "7.50%".
        strHTML = Replace(strHTML, "@soak@", Format(dblLastSoakRate, "0.00") & "%")                             'soak rate

        'Replace variable swaps (differs for live & RTL versions!)
        If frmMain.SaveToolStripMenuItem.Enabled = True Then            'if not RTL, then do things with devices, otherwise do not (as no device in RTL)

            'Firmware & Verlib dates
            strHTML = Replace(strHTML, "@software@", intPCDate)
            If intARMDate = 99999999 Then
                strHTML = Replace(strHTML, "@arm@", "Unknown")
            Else
                strHTML = Replace(strHTML, "@arm@", intARMDate)
            End If

            'STM timing values
            strHTML = Replace(strHTML, "@audin1t@", intSTMAudioIn1)
            strHTML = Replace(strHTML, "@audin2t@", intSTMAudioIn2)
            strHTML = Replace(strHTML, "@audout1t@", intSTMAudioOut1)
            strHTML = Replace(strHTML, "@audout2t@", intSTMAudioOut2)
            strHTML = Replace(strHTML, "@opto1t@", intSTMOpto1)
            strHTML = Replace(strHTML, "@opto2t@", intSTMOpto2)
            strHTML = Replace(strHTML, "@opto3t@", intSTMOpto3)
            strHTML = Replace(strHTML, "@opto4t@", intSTMOpto4)

            'Light correction bools
            strHTML = Replace(strHTML, "@opto1rb@", booOpto1CorrectionOn)
            strHTML = Replace(strHTML, "@opto2rb@", booOpto2CorrectionOn)
            strHTML = Replace(strHTML, "@opto3rb@", booOpto3CorrectionOn)
            strHTML = Replace(strHTML, "@opto4rb@", booOpto4CorrectionOn)

            'Sound meter corrections
            strHTML = Replace(strHTML, "@mic1sm@", booAudio1CorrectionOn)
            strHTML = Replace(strHTML, "@mic2sm@", booAudio2CorrectionOn)

            'Graph line descriptions
            For a As Integer = 0 To 19
                strHTML = Replace(strHTML, "@line" & a & "@", frmScopeNEW.yAxis.CustomDivisions(a).Text)
            Next

            'Description of AudOut1, AudOut2, TTLOut1, TTLOut2
            strHTML = Replace(strHTML, "@audout1@", strRTLAudOut1Description)
            strHTML = Replace(strHTML, "@audout2@", strRTLAudOut2Description)
            strHTML = Replace(strHTML, "@ttlout1@", strRTLTTLOut1Description)
            strHTML = Replace(strHTML, "@ttlout2@", strRTLTTLOut2Description)
            strHTML = Replace(strHTML, "@actclose1@", strRTLASC1Description)
            strHTML = Replace(strHTML, "@actclose2@", strRTLASC2Description)
            strHTML = Replace(strHTML, "@actclose3@", strRTLASC3Description)
            strHTML = Replace(strHTML, "@actclose4@", strRTLASC4Description)

            'Descriptions of each input
            strHTML = Replace(strHTML, "@audin1@", strRTLAudIn1Description)
            strHTML = Replace(strHTML, "@audin2@", strRTLAudIn2Description)
            strHTML = Replace(strHTML, "@ttlin1@", strRTLTTLIn1Description)
            strHTML = Replace(strHTML, "@ttlin2@", strRTLTTLIn2Description)
            strHTML = Replace(strHTML, "@opto1@", strRTLOpto1Description)
            strHTML = Replace(strHTML, "@opto2@", strRTLOpto2Description)
            strHTML = Replace(strHTML, "@opto3@", strRTLOpto3Description)
            strHTML = Replace(strHTML, "@opto4@", strRTLOpto4Description)
            strHTML = Replace(strHTML, "@keypad1@", strRTLKeypad1Description)
            strHTML = Replace(strHTML, "@keypad2@", strRTLKeypad2Description)
            strHTML = Replace(strHTML, "@keypad3@", strRTLKeypad3Description)
            strHTML = Replace(strHTML, "@keypad4@", strRTLKeypad4Description)

        Else                                                    'if RTL version

            'Firmware & Verlib dates
            strHTML = Replace(strHTML, "@software@", intRTLPCDate)
            ' In this branch the ARM date is inserted as it stands, with no check for 99999999.
            strHTML = Replace(strHTML, "@arm@", intRTLARMDate)

            'STM timing values
            strHTML = Replace(strHTML, "@audin1t@", intRTLSTMAudioIn1)
            strHTML = Replace(strHTML, "@audin2t@", intRTLSTMAudioIn2)
            strHTML = Replace(strHTML, "@audout1t@", intRTLSTMAudioOut1)
            strHTML = Replace(strHTML, "@audout2t@", intRTLSTMAudioOut2)
            strHTML = Replace(strHTML, "@opto1t@", intRTLSTMOpto1)
            strHTML = Replace(strHTML, "@opto2t@", intRTLSTMOpto2)
            strHTML = Replace(strHTML, "@opto3t@", intRTLSTMOpto3)
            strHTML = Replace(strHTML, "@opto4t@", intRTLSTMOpto4)

            'Light correction bools
            strHTML = Replace(strHTML, "@opto1rb@", booRTLOpto1CorrectionOn)
            strHTML = Replace(strHTML, "@opto2rb@", booRTLOpto2CorrectionOn)
            strHTML = Replace(strHTML, "@opto3rb@", booRTLOpto3CorrectionOn)
            strHTML = Replace(strHTML, "@opto4rb@", booRTLOpto4CorrectionOn)

            'Sound meter corrections
            strHTML = Replace(strHTML, "@mic1sm@", booRTLAudio1CorrectionOn)
            strHTML = Replace(strHTML, "@mic2sm@", booRTLAudio2CorrectionOn)

            'Graph line descriptions
            For a As Integer = 0 To 19
                strHTML = Replace(strHTML, "@line" & a & "@", frmScopeNEW.yAxis.CustomDivisions(a).Text)
            Next

            'Description of AudOut1, AudOut2, TTLOut1, TTLOut2
            strHTML = Replace(strHTML, "@audout1@", strRTLAudOut1Description)
            strHTML = Replace(strHTML, "@audout2@", strRTLAudOut2Description)
            strHTML = Replace(strHTML, "@ttlout1@", strRTLTTLOut1Description)
            strHTML = Replace(strHTML, "@ttlout2@", strRTLTTLOut2Description)
            strHTML = Replace(strHTML, "@actclose1@", strRTLASC1Description)
            strHTML = Replace(strHTML, "@actclose2@", strRTLASC2Description)
            strHTML = Replace(strHTML, "@actclose3@", strRTLASC3Description)
            strHTML = Replace(strHTML, "@actclose4@", strRTLASC4Description)

            'Descriptions of each input
            strHTML = Replace(strHTML, "@audin1@", strRTLAudIn1Description)
            strHTML = Replace(strHTML, "@audin2@", strRTLAudIn2Description)
            strHTML = Replace(strHTML, "@ttlin1@", strRTLTTLIn1Description)
            strHTML = Replace(strHTML, "@ttlin2@", strRTLTTLIn2Description)
            strHTML = Replace(strHTML, "@opto1@", strRTLOpto1Description)
            strHTML = Replace(strHTML, "@opto2@", strRTLOpto2Description)
            strHTML = Replace(strHTML, "@opto3@", strRTLOpto3Description)
            strHTML = Replace(strHTML, "@opto4@", strRTLOpto4Description)
            strHTML = Replace(strHTML, "@keypad1@", strRTLKeypad1Description)
            strHTML = Replace(strHTML, "@keypad2@", strRTLKeypad2Description)
            strHTML = Replace(strHTML, "@keypad3@", strRTLKeypad3Description)
            strHTML = Replace(strHTML, "@keypad4@", strRTLKeypad4Description)

        End If

        'Replace notes
        Dim strNotes As String = frmNotes.txtNotes.Text
        strNotes = Replace(strNotes, vbTab, "&nbsp;&nbsp;&nbsp;&nbsp;&nbsp;")
        strNotes = Replace(strNotes, vbNewLine, "<br/>")
        strHTML = Replace(strHTML, "@notes@", strNotes)


        'Replace filename
        strHTML = Replace(strHTML, "@title@", strShortRTLFilename)

        'Replace graph with saved object
        Dim strGraphFile As String = System.IO.Path.GetTempFileName
        System.IO.File.Delete(strGraphFile)
        strGraphFile = Mid(strGraphFile, 1, strGraphFile.Length - 3) & "png"
        ' The graph must be written out here because the report refers to this file by its full
        ' path.
        frmScopeNEW.ScatterGraph.ToFile(strGraphFile, NationalInstruments.UI.ImageType.Png)
        strHTML = Replace(strHTML, "@graphfilename@", strGraphFile)

        'Copy stopwatchlogo file to temp directory
        Dim intPos As Integer = InStrRev(strGraphFile, Path.DirectorySeparatorChar)
        Dim strGraphPath As String = Mid(strGraphFile, 1, intPos)
        ' Overwrite is True, so building a report again does not fail on an existing logo copy.
        My.Computer.FileSystem.CopyFile(Application.StartupPath & "\System\stopwatchlogo.jpg", strGraphPath & "stopwatchlogo.jpg", True)

        'Save HTML


        'Get filename in TMP directory by getting tempfile, getting position of last '.', and replacing everything after that with 'html'
        Dim strOutputFILE As String = Path.GetTempFileName()
        Dim objStreamWriter As StreamWriter
        Dim objFilestream As New FileStream(strOutputFILE, FileMode.Create, FileAccess.Write)

        'Write strHTML to file
        objStreamWriter = New StreamWriter(objFilestream)
        ' strGraphPath is reused here for the output path cut after its last ".". Adding "html"
        ' gives the same name that ChangeExtension produces below, so @link@ points at the final
        ' report file.
        intPos = InStrRev(strOutputFILE, ".")
        strGraphPath = Mid(strOutputFILE, 1, intPos)
        strHTML = Replace(strHTML, "@link@", strGraphPath & "html")
        objStreamWriter.WriteLine("" & strHTML)
        ' Both the writer and the stream are closed before the rename, because the file has to be
        ' released before it can be renamed.
        objStreamWriter.Close()
        objFilestream.Close()

        'Rename the temp file to an HTML extension so the WebBrowser can load it
        Dim strHTMLOutput As String = System.IO.Path.ChangeExtension(strOutputFILE, "html")
        ' After this call the .tmp name no longer exists, and only the .html file remains.
        Rename(strOutputFILE, strHTMLOutput)

        'Show the report
        wwwSummayReport.Navigate("" & strHTMLOutput)


    End Sub

    Private Sub frmSummaryReport_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Close()
    End Sub
End Class
