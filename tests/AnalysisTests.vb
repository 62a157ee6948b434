''' <summary>The analysis windows on the hand-made capture: logic analyser, analysis sheet, graph, line labels and arranger.</summary>
Public Class AnalysisTests

    ''' <summary>The settings the program loads at its start, which the line tables come from.</summary>
    Public Sub New()
        LoadConfigSettings()
        strJALROTECMode = "BBTKv2PRO"
    End Sub

    ''' <summary>Moves the mouse over the logic analyser, as dragging a cursor does.</summary>
    Private Shared Sub MoveOverScope()
        GetType(Control).GetMethod("OnMouseMove", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Forms.frmScopeNEW.ScatterGraph, New Object() {New MouseEventArgs(MouseButtons.Left, 0, 10, 10, 0)})
    End Sub

    <Fact>
    Public Sub CursorsNameTheLineAndMeasureBetweenThem()
        CaptureFileTests.OpenCapture(DataFile("capture.rtl"))
        Dim objScope As frmScopeNEW = Forms.frmScopeNEW
        objScope.Show()
        objScope.MeasureToolStripMenuItem.PerformClick()
        ' A on Keypad 2's trace (its band is 7 to 8), B on Opto 1's, 1.25 ms apart.
        objScope.ScatterGraph.Cursors(1).XPosition = 1
        objScope.ScatterGraph.Cursors(1).YPosition = 7.5
        objScope.ScatterGraph.Cursors(2).XPosition = 2.25
        objScope.ScatterGraph.Cursors(2).YPosition = 22
        MoveOverScope()
        Assert.Equal("Cursor A: 00:00:00.001 (Keypad 2)", Forms.frmMain.lblCursorA.Text)
        Assert.EndsWith("(Opto 1)", Forms.frmMain.lblCursorB.Text)
        Assert.Equal("Measure: 00:00:00.001", Forms.frmMain.lblMeasure.Text)
        objScope.Close()
    End Sub

    <Fact>
    Public Sub HighlightInDataMarksTheCursorsChangeInTheAnalysisSheet()
        CaptureFileTests.OpenCapture(DataFile("capture.rtl"))
        Dim objScope As frmScopeNEW = Forms.frmScopeNEW
        objScope.Show()
        objScope.CursorToolStripMenuItem.PerformClick()
        ' Keypad 1 (band 10 to 11) goes on at 1 ms: its onset is the first cell of analysis column 9.
        objScope.ScatterGraph.Cursors(0).XPosition = 1
        objScope.ScatterGraph.Cursors(0).YPosition = 10.5
        objScope.HighlightInDataToolStripMenuItem.PerformClick()
        Dim objSheet As FarPoint.Win.Spread.SheetView = Forms.frmAnalysis.fpLineByLine.Sheets(0)
        Assert.Equal("1.00", objSheet.Cells(0, 9).Text)
        Assert.Equal(objScope.ScatterPlot4.LineColor, objSheet.Cells(0, 9).BackColor)
        objScope.Close()
    End Sub

    <Fact>
    Public Sub ArrangedLineReplacesTheRowsSignal()
        AnswerMessageBoxes(DialogResult.OK)
        CaptureFileTests.OpenCapture(DataFile("capture.rtl"))
        InDialog(Forms.frmScopeNEW.LineArrangerToolStripMenuItem, Function() Forms.frmLineArranger,
                 Sub()
                     Forms.frmLineArranger.cboCustomDiv0.Text = "Opto 1"
                     Forms.frmLineArranger.cmdDone.PerformClick()
                 End Sub)
        Assert.Equal("Opto 1", Forms.frmScopeNEW.yAxis.CustomDivisions(0).Text)
    End Sub

    <Fact>
    Public Sub RelabelledLineKeepsItsDescription()
        AnswerMessageBoxes(DialogResult.Yes)
        CaptureFileTests.OpenCapture(DataFile("capture.rtl"))
        Assert.Equal("Keypad1 line", strRTLKeypad1Description)
        InDialog(Forms.frmMain.LabelBBTKInputOutputLinesToolStripMenuItem, Function() Forms.frmLineLabels,
                 Sub()
                     Dim objLabels As frmLineLabels = Forms.frmLineLabels
                     objLabels.sprLineLabels.Item(1, 16).Value = "Left hand"
                     objLabels.cmdSet.PerformClick()
                 End Sub)
        Assert.Equal("Left hand", strRTLKeypad1Description)
        ' Restoring the defaults gives the line the configured description again.
        InDialog(Forms.frmMain.LabelBBTKInputOutputLinesToolStripMenuItem, Function() Forms.frmLineLabels,
                 Sub()
                     Forms.frmLineLabels.cmdBBTK.PerformClick()
                     Forms.frmLineLabels.cmdSet.PerformClick()
                 End Sub)
        Assert.NotEqual("Left hand", strRTLKeypad1Description)
        Assert.False(String.IsNullOrEmpty(strRTLKeypad1Description))
    End Sub

    <Fact>
    Public Sub MiniCaptureCorrectsOnlyTheBlockedOptoLine()
        ' An mBBTKv2 capture (Opto 2 is the 9th character, Opto 1 the 10th): Opto 1 lit 1000-1100 ms
        ' and 2000-2010 ms, Opto 2 lit 3000-3100 ms. With blocking on Opto 1 alone, only Opto 1 loses
        ' 20 ms: its second pulse goes, and the plot reads the one left.
        Dim strFile As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N") & ".rtl")
        Dim strHeader As String = File.ReadAllText(DataFile("capture.rtl")).Split({"[Data]"}, StringSplitOptions.None)(0).Replace("[BBTKv2PRO ARM", "[mBBTKv2 ARM")
        File.WriteAllLines(strFile, {strHeader & "[Data]", "00000000010000000000000001000000", "00000000000000000000000001100000", "00000000010000000000000002000000",
                                     "00000000000000000000000002010000", "00000000100000000000000003000000", "00000000000000000000000003100000"})
        ' Blocking ticked on Opto 1 and unticked on Opto 2, whatever the settings were.
        Forms.frmMain.BlockOpto1ToolStripMenuItem.Checked = False
        Forms.frmMain.BlockOpto1ToolStripMenuItem.PerformClick()
        Forms.frmMain.BlockOpto2ToolStripMenuItem.Checked = True
        Forms.frmMain.BlockOpto2ToolStripMenuItem.PerformClick()
        Try
            AnswerFileDialog(strFile)
            Forms.frmMain.OpenToolStripMenuItem.PerformClick()
        Finally
            LoadConfigSettings()
        End Try
        Dim objSheet As FarPoint.Win.Spread.SheetView = Forms.frmAnalysis.fpLineByLine.Sheets(0)
        Assert.Equal({"1,000.00", "1,080.00", "80.00", ""}, {objSheet.Cells(0, 27).Text, objSheet.Cells(0, 28).Text, objSheet.Cells(0, 29).Text, objSheet.Cells(1, 27).Text})
        Assert.Equal("3,100.00", objSheet.Cells(0, 25).Text)
    End Sub

    <Fact>
    Public Sub SelectedColumnIsGraphedAndExported()
        AnswerMessageBoxes(DialogResult.OK)
        CaptureFileTests.OpenCapture(DataFile("capture.rtl"))
        Dim strImage As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString("N") & ".png")
        ' Keypad 1's onsets (column 9): one, and the empty row below.
        Forms.frmAnalysis.fpLineByLine.ActiveSheet.ClearSelection()
        Forms.frmAnalysis.fpLineByLine.ActiveSheet.AddSelection(0, 9, 2, 1)
        InDialog(Forms.frmAnalysis.GraphSelectedLineChangesToolStripMenuItem, Function() Forms.frmGraph,
                 Sub()
                     AnswerFileDialog(strImage)
                     Forms.frmGraph.ExportGraphToImageToolStripMenuItem.PerformClick()
                     Forms.frmGraph.Close()
                 End Sub)
        Forms.frmAnalysis.fpLineByLine.ActiveSheet.ClearSelection()
        Assert.Equal(1, intGraphDataMax)
        Assert.Equal(1.0, dblYGraphData(1))
        Assert.Equal({&H89, &H50, &H4E, &H47}, File.ReadAllBytes(strImage).Take(4).Select(Function(b) CInt(b)))
    End Sub

    <Fact>
    Public Sub ViewSettingShowsAtOnceAndThePlotCopiesAsAnImage()
        CaptureFileTests.OpenCapture(DataFile("capture.rtl"))
        Dim objGraph As NationalInstruments.UI.WindowsForms.ScatterGraph = Forms.frmScopeNEW.ScatterGraph
        Forms.frmScopeNEW.Show()
        ' A corner of the plot area, as the screen shows it.
        Dim getCorner As Func(Of Color) = Function()
                                              Using objScreen As New Bitmap(1, 1), g As Graphics = Graphics.FromImage(objScreen)
                                                  g.CopyFromScreen(objGraph.PointToScreen(New Point(objGraph.Width - 12, 6)), Point.Empty, New Size(1, 1))
                                                  Return objScreen.GetPixel(0, 0)
                                              End Using
                                          End Function
        Assert.True(WaitFor(Function() getCorner().ToArgb = Color.Black.ToArgb, 5))
        Forms.frmMain.PlotWhiteToolStripMenuItem.PerformClick()
        Assert.True(WaitFor(Function() getCorner().ToArgb = Color.White.ToArgb, 5))
        Forms.frmMain.PlotBlackDefaultToolStripMenuItem.PerformClick()
        ' Another program pastes the copy while this one answers its request (Mono hands the image out serialized).
        Forms.frmMain.CopyOscilloscpePlotToClipboardToolStripMenuItem.PerformClick()
        Dim objPaste As Process = Process.Start(New ProcessStartInfo("xclip", "-o -selection clipboard -t BITMAP") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim objPasted As New MemoryStream
        Dim objRead As Threading.Tasks.Task = objPaste.StandardOutput.BaseStream.CopyToAsync(objPasted)
        Assert.True(WaitFor(Function() objRead.IsCompleted, 10))
        objPasted.Position = 0
        Dim objPlot As Bitmap = CType(New Runtime.Serialization.Formatters.Binary.BinaryFormatter().Deserialize(objPasted), Bitmap)
        Assert.Equal(objGraph.Width, objPlot.Width)
        Assert.Equal(Color.Black.ToArgb, objPlot.GetPixel(objGraph.Width - 12, 6).ToArgb)
        Forms.frmScopeNEW.Close()
    End Sub

End Class
