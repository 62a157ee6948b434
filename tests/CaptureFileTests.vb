''' <summary>Capture files (.rtl): open, save, export, copy and notes, from the main window's code.</summary>
Public Class CaptureFileTests

    ''' <summary>Opens a capture as OpenRTLFile does once the user picked the file.</summary>
    Friend Shared Sub OpenCapture(ByVal strFile As String)
        ' The steps run in the order OpenRTLFile uses once a file is picked. The name is set
        ' first, and the load fills the raw sheet from that file. Analyze builds the line-by-line
        ' sheet from the raw sheet, and ScopePlot draws the result, so changing the order would
        ' analyse or plot stale data.
        strRTLFilename = strFile
        Clear_Variables()
        Forms.frmRawData.Load_Raw_Data_From_File()
        Forms.frmAnalysis.Analyze()
        Forms.frmAnalysis.OptoCorrection()
        Forms.frmScopeNEW.ScopePlot()
    End Sub

    ''' <summary>
    ''' Flattens each raw sheet row into one comma-joined string of columns 0 to 20, with a trailing
    ''' comma, so a whole sheet can be compared with a single Assert.Equal. A sheet with no rows
    ''' gives an empty list.
    ''' </summary>
    Private Shared Function RawRows() As List(Of String)
        Dim objSheet As FarPoint.Win.Spread.SheetView = Forms.frmRawData.fpRawData.Sheets(0)
        Dim lstRows As New List(Of String)
        For r As Integer = 0 To objSheet.RowCount - 1
            Dim strRow As String = ""
            For c As Integer = 0 To 20
                strRow &= objSheet.Cells(r, c).Text & ","
            Next
            lstRows.Add(strRow)
        Next
        Return lstRows
    End Function

    ''' <summary>
    ''' The texts of the scope's custom y-axis divisions, which are the line names shown beside the
    ''' traces.
    ''' </summary>
    Private Shared Function Labels() As List(Of String)
        Return Forms.frmScopeNEW.yAxis.CustomDivisions.Select(Function(d) d.Text).ToList
    End Function

    <Fact>
    Public Sub SavedCaptureOpensAgainTheSame()
        ' These values are taken before saving, so the reopened file can be checked against them.
        OpenCapture(DataFile("capture.rtl"))
        Dim lstRaw As List(Of String) = RawRows(), lstLabels As List(Of String) = Labels()
        Dim strNotes As String = Forms.frmNotes.txtNotes.Text
        Dim intThreshold As Integer = intRTLSTMOpto2
        Assert.Contains("Keypad 1 pressed", strNotes)

        ' A capture that was opened is saved with Save As (Save stays off until it changes).
        Dim strSaved As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N") & ".rtl")
        Forms.frmMain.SaveToolStripMenuItem.Enabled = False
        ' The file dialog blocks PerformClick until it closes, and AnswerFileDialog only polls for
        ' it on a timer. The answer must therefore be armed before the click.
        AnswerFileDialog(strSaved)
        Forms.frmMain.SaveAsToolStripMenuItem.PerformClick()
        OpenCapture(strSaved)

        ' The round trip must keep every raw cell, the line labels, the notes, the line
        ' descriptions and the Opto 2 threshold.
        Assert.Equal(lstRaw, RawRows())
        Assert.Equal(lstLabels, Labels())
        Assert.Equal(strNotes, Forms.frmNotes.txtNotes.Text)
        Assert.Equal("Keypad4 line", strRTLKeypad4Description)
        Assert.Equal(intThreshold, intRTLSTMOpto2)
    End Sub

    <Fact>
    Public Sub OpenFromTheMenuFillsTheWindowsAndNewClearsThem()
        Dim objMain As frmMain = Forms.frmMain
        AnswerFileDialog(DataFile("capture.rtl"))
        objMain.OpenToolStripMenuItem.PerformClick()
        ' The hand-made capture has five records, so it fills five raw rows.
        Assert.Equal(5, Forms.frmRawData.fpRawData.Sheets(0).RowCount)
        Assert.Equal("1.00", Forms.frmAnalysis.fpLineByLine.Sheets(0).Cells(0, 9).Text)
        Assert.Equal("BBTKv2PRO", strInterfaceType)
        ' New resets the raw sheet to one empty row and clears the notes and the file name.
        objMain.NewToolStripMenuItem.PerformClick()
        Assert.Equal(1, Forms.frmRawData.fpRawData.Sheets(0).RowCount)
        Assert.Equal("", Forms.frmRawData.fpRawData.Sheets(0).Cells(0, 20).Text)
        Assert.Equal("", Forms.frmNotes.txtNotes.Text)
        Assert.Equal("", strRTLFilename)
    End Sub

    <Fact>
    Public Sub ExportsWriteTheSheetsAsTabSeparatedText()
        OpenCapture(DataFile("capture.rtl"))
        Dim strRaw As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N") & ".txt")
        AnswerFileDialog(strRaw)
        Forms.frmMain.ExportRawDataToTABFileToolStripMenuItem.PerformClick()
        Dim strLines() As String = File.ReadAllLines(strRaw)
        Assert.Equal(6, strLines.Length)
        Assert.Equal("0", strLines(2).Split(vbTab)(0))
        Assert.Equal("1", strLines(2).Split(vbTab)(3))
        Assert.Equal("1000", strLines(2).Split(vbTab)(20))
    End Sub

    <Fact>
    Public Sub CopiesPutTheRawSheetAnalysisAndNotesOnTheClipboard()
        OpenCapture(DataFile("capture.rtl"))
        Forms.frmMain.CopyRawDataSpreadsheetToolStripMenuItem.PerformClick()
        ' The raw sheet is copied in the same tab-separated layout as the export. Empty pieces are
        ' dropped, so the six strings are the header and the five rows.
        Dim strRows() As String = Clipboard.GetText.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Equal(6, strRows.Length)
        Assert.Equal("1000", strRows(2).Split(vbTab)(20))
        Forms.frmMain.CopyLineByLineAnalysisToClipboardToolStripMenuItem.PerformClick()
        ' Piece 0 is the header, so piece 1 is the first analysis row, and its column 9 is Keypad
        ' 1's onset of 1.00 ms.
        Assert.Equal("1.00", Clipboard.GetText.Split({vbCrLf}, StringSplitOptions.None)(1).Split(vbTab)(9))
        Forms.frmMain.CopyNotesToClipboardToolStripMenuItem.PerformClick()
        Assert.StartsWith("Hand-made capture", Clipboard.GetText)
        Forms.frmMain.CopyRawDataToClipboardToolStripMenuItem.PerformClick()
        ' This copy puts the capture's record text on the clipboard, not the sheet. The checked
        ' record has the fourth character set and ends in 1000.
        Assert.Contains("00010000000000000000000000001000", Clipboard.GetText)
    End Sub

    <Fact>
    Public Sub PrintWritesTheRawDataTextToThePrinter()
        OpenCapture(DataFile("capture.rtl"))
        ' The PDF printer is expected to write into HOME/PDF. Any PDF there written from one
        ' second before the click onward counts, which allows for coarse file timestamps. The wait
        ' gives up after 60 seconds.
        Dim strOutput As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Dim dtmStart As Date = Now
        Forms.frmMain.PrintToolStripMenuItem.PerformClick()
        Dim strPdf As String = Nothing
        Assert.True(WaitFor(Function()
                                strPdf = If(Directory.Exists(strOutput), Directory.GetFiles(strOutput, "*.pdf").FirstOrDefault(Function(f) File.GetLastWriteTime(f) >= dtmStart.AddSeconds(-1)), Nothing)
                                Return strPdf IsNot Nothing
                            End Function, 60))
        ' Gives the printer time to finish writing the file before it is read.
        Threading.Thread.Sleep(1000)
        ' With "-" as its output, pdftotext writes the text to standard output. The path is quoted
        ' in case it holds spaces.
        Dim objText As Process = Process.Start(New ProcessStartInfo("pdftotext", """" & strPdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim strText As String = objText.StandardOutput.ReadToEnd
        objText.WaitForExit()
        Assert.Contains("00010000000000000000000000001000", strText)
    End Sub

End Class
