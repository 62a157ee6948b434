''' <summary>The LEDs, sheets and graphs of the program's forms, through the program's own code.</summary>
Public Class ControlTests

    <Fact>
    Public Sub ClickedLedsBuildTheOutputPattern()
        Dim objEG As frmEGTTLe = Forms.frmEGTTLe
        objEG.Show()
        Click(objEG.ledASC1)
        Assert.Equal("0000000100000000", objEG.txtPortValue.Text)
        Click(objEG.ledASC4)
        Assert.Equal("0000100100000000", objEG.txtPortValue.Text)
        Click(objEG.ledASC1)
        Assert.Equal("0000100000000000", objEG.txtPortValue.Text)
        ' An indicator LED shows state; a click does not change it.
        Dim blnFull As Boolean = objEG.ledMemoryFull.Value
        Click(objEG.ledMemoryFull)
        Assert.Equal(blnFull, objEG.ledMemoryFull.Value)
        objEG.Hide()
        objEG.Dispose()
    End Sub

    <Fact>
    Public Sub CaptureLoadedIntoTheRawSheetComesOutOfTheAnalysis()
        strJALROTECMode = "BBTKv2PRO"
        strRTLFilename = DataFile("capture.rtl")
        Forms.frmRawData.Load_Raw_Data_From_File()
        Forms.frmAnalysis.Analyze()
        Dim objRaw As FarPoint.Win.Spread.SheetView = Forms.frmRawData.fpRawData.Sheets(0)
        Assert.Equal(5, objRaw.RowCount)
        Assert.Equal(1, CInt(objRaw.Cells(1, 3).Value))
        Assert.Equal(1000L, CLng(objRaw.Cells(1, 20).Value))
        ' Keypad 1 is raw column 3, so its onset, offset and duration are analysis columns 9 to 11.
        Dim objLines As FarPoint.Win.Spread.SheetView = Forms.frmAnalysis.fpLineByLine.Sheets(0)
        Assert.Equal("1.00", objLines.Cells(0, 9).Text)
        Assert.Equal("1.50", objLines.Cells(0, 10).Text)
        Assert.Equal("0.50", objLines.Cells(0, 11).Text)
        Assert.Equal("0.25", objLines.Cells(0, 23).Text)
    End Sub

End Class
