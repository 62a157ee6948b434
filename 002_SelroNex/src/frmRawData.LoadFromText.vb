' Moves raw recording data between text and the form's grids. It builds the grid column layout for
' the selected interface type. It splits a text buffer into ordinary lines and TTLe lines and
' hands them to analysis. It writes the two spreadsheets back to a text file. Loading fills the
' 1-based arrays strRawData and strRawDataTTLe and their counters intLineCounter and
' intLineCounterTTLe, which the analysis call at the end of each load then reads. Export prefixes
' TTLe rows with "TTLE", and that T is what Load_Raw_Data_From_Text uses to route a line to the
' TTLe array.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win
Imports System.IO
Imports System.Data.OleDb
Partial Public Class frmRawData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the columns of the raw-data grids to match strInterfaceType; any other value leaves
    ''' the grids as they were. Each branch clears the columns first and then adds 20 event columns
    ''' before four timing columns. That fixed order is what makes the hard-coded indexes below
    ''' (events 0-19, timing 20-23) point at the right columns.
    ''' </summary>
    Public Sub Relabel_Raw_Data_For_BBTK_Type_ORIGINAL()

        Dim i As Integer
        Dim strDisplayLabel As String

        If strInterfaceType = "BBTKv2ELITE" Then

            sprRawData.Columns.Clear()

            ' Event columns run in reverse order within each group of inputs: index 0 (named L1,
            ' since the name is i + 1) shows Keypad 4 and index 3 shows Keypad 1.
            For i = 0 To 19
                ' Reset on every pass, so an index with no matching case gets an empty header
                ' instead of the previous label.
                strDisplayLabel = ""
                If i = 0 Then
                    strDisplayLabel = "Keypad 4"
                End If
                If i = 1 Then
                    strDisplayLabel = "Keypad 3"
                End If
                If i = 2 Then
                    strDisplayLabel = "Keypad 2"
                End If
                If i = 3 Then
                    strDisplayLabel = "Keypad 1"
                End If
                If i = 4 Then
                    strDisplayLabel = "Opto 4"
                End If
                If i = 5 Then
                    strDisplayLabel = "Opto 3"
                End If
                If i = 6 Then
                    strDisplayLabel = "Opto 2"
                End If
                If i = 7 Then
                    strDisplayLabel = "Opto 1"
                End If
                If i = 8 Then
                    strDisplayLabel = "TTL in 2"
                End If
                If i = 9 Then
                    strDisplayLabel = "TTL in 1"
                End If
                If i = 10 Then
                    strDisplayLabel = "Mic 2"
                End If
                If i = 11 Then
                    strDisplayLabel = "Mic 1"
                End If
                If i = 12 Then
                    strDisplayLabel = "Act close 4"
                End If
                If i = 13 Then
                    strDisplayLabel = "Act close 3"
                End If
                If i = 14 Then
                    strDisplayLabel = "Act close 2"
                End If
                If i = 15 Then
                    strDisplayLabel = "Act close 1"
                End If
                If i = 16 Then
                    strDisplayLabel = "TTL out 2"
                End If
                If i = 17 Then
                    strDisplayLabel = "TTL out 1"
                End If
                If i = 18 Then
                    strDisplayLabel = "Sounder 2"
                End If
                If i = 19 Then
                    strDisplayLabel = "Sounder 1"
                End If
                sprRawData.Columns.Add("L" & CStr(i + 1), strDisplayLabel)
            Next
            ' Four timing columns follow the events, giving elapsed and active time in
            ' microseconds and in milliseconds, going by their headers.
            sprRawData.Columns.Add("ElapseduS", "Elapsed uS")
            sprRawData.Columns.Add("ActiveuS", "Active uS")
            sprRawData.Columns.Add("ElapsedmS", "Elapsed mS")
            sprRawData.Columns.Add("ActivemS", "Active mS")
            ' Indexes 20-23 are the four timing columns just added after the 20 event columns,
            ' right-aligned as numbers.
            sprRawData.Columns.Item(20).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            sprRawData.Columns.Item(21).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            sprRawData.Columns.Item(22).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            sprRawData.Columns.Item(23).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' Sorting is switched off on all 24 columns, so clicking a header never reorders the
            ' rows away from the order they were loaded in.
            For i = 0 To 23
                sprRawData.Columns.Item(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            sprRawData.RowHeadersWidth = 100
            sprRawData.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' Only the 20 event columns are narrowed to 25 pixels and centred; the timing columns
            ' keep their default width.
            For i = 0 To 19
                sprRawData.Columns.Item(i).Width = 25
                sprRawData.Columns.Item(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Next

            ' Only the ELITE type builds the second grid. It holds 16 TTLe columns, eight inputs
            ' and then eight outputs, each counted down, followed by the same four timing columns
            ' at indexes 16-19.
            sprRawDataTTL.Columns.Clear()

            For i = 0 To 15
                strDisplayLabel = ""
                If i = 0 Then
                    strDisplayLabel = "TTLe In 8"
                End If
                If i = 1 Then
                    strDisplayLabel = "TTLe In 7"
                End If
                If i = 2 Then
                    strDisplayLabel = "TTLe In 6"
                End If
                If i = 3 Then
                    strDisplayLabel = "TTLe In 5"
                End If
                If i = 4 Then
                    strDisplayLabel = "TTLe In 4"
                End If
                If i = 5 Then
                    strDisplayLabel = "TTLe In 3"
                End If
                If i = 6 Then
                    strDisplayLabel = "TTLe In 2"
                End If
                If i = 7 Then
                    strDisplayLabel = "TTLe In 1"
                End If
                If i = 8 Then
                    strDisplayLabel = "TTLe Out 8"
                End If
                If i = 9 Then
                    strDisplayLabel = "TTLe Out 7"
                End If
                If i = 10 Then
                    strDisplayLabel = "TTLe Out 6"
                End If
                If i = 11 Then
                    strDisplayLabel = "TTLe Out 5"
                End If
                If i = 12 Then
                    strDisplayLabel = "TTLe Out 4"
                End If
                If i = 13 Then
                    strDisplayLabel = "TTLe Out 3"
                End If
                If i = 14 Then
                    strDisplayLabel = "TTLe Out 2"
                End If
                If i = 15 Then
                    strDisplayLabel = "TTLe Out 1"
                End If
                sprRawDataTTL.Columns.Add("L" & CStr(i + 1), strDisplayLabel)
            Next
            sprRawDataTTL.Columns.Add("ElapseduS", "Elapsed uS")
            sprRawDataTTL.Columns.Add("ActiveuS", "Active uS")
            sprRawDataTTL.Columns.Add("ElapsedmS", "Elapsed mS")
            sprRawDataTTL.Columns.Add("ActivemS", "Active mS")
            sprRawDataTTL.Columns.Item(16).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            sprRawDataTTL.Columns.Item(17).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            sprRawDataTTL.Columns.Item(18).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            sprRawDataTTL.Columns.Item(19).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            ' The upper bound 19 covers the 16 TTLe columns plus the four timing columns.
            For i = 0 To 19
                sprRawDataTTL.Columns.Item(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            sprRawDataTTL.RowHeadersWidth = 100
            sprRawDataTTL.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            For i = 0 To 15
                sprRawDataTTL.Columns.Item(i).Width = 25
                sprRawDataTTL.Columns.Item(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Next

        End If

        ' PRO and ENTRY get the same sprRawData layout as ELITE but leave sprRawDataTTL untouched.
        If strInterfaceType = "BBTKv2PRO" Or strInterfaceType = "BBTKv2ENTRY" Then

            sprRawData.Columns.Clear()

            For i = 0 To 19
                strDisplayLabel = ""        '  possible BBTKv2 recording event markers:  Keypad 4-1, Opto 4-1, TTL In 2-1, Mic 2-1,
                'Actuate Close 4-1, TTL Out 2-1, Sounder 2-1
                If i = 0 Then
                    strDisplayLabel = "Keypad 4"
                End If
                If i = 1 Then
                    strDisplayLabel = "Keypad 3"
                End If
                If i = 2 Then
                    strDisplayLabel = "Keypad 2"
                End If
                If i = 3 Then
                    strDisplayLabel = "Keypad 1"
                End If
                If i = 4 Then
                    strDisplayLabel = "Opto 4"
                End If
                If i = 5 Then
                    strDisplayLabel = "Opto 3"
                End If
                If i = 6 Then
                    strDisplayLabel = "Opto 2"
                End If
                If i = 7 Then
                    strDisplayLabel = "Opto 1"
                End If
                If i = 8 Then
                    strDisplayLabel = "TTL in 2"
                End If
                If i = 9 Then
                    strDisplayLabel = "TTL in 1"
                End If
                If i = 10 Then
                    strDisplayLabel = "Mic 2"
                End If
                If i = 11 Then
                    strDisplayLabel = "Mic 1"
                End If
                If i = 12 Then
                    strDisplayLabel = "Act close 4"
                End If
                If i = 13 Then
                    strDisplayLabel = "Act close 3"
                End If
                If i = 14 Then
                    strDisplayLabel = "Act close 2"
                End If
                If i = 15 Then
                    strDisplayLabel = "Act close 1"
                End If
                If i = 16 Then
                    strDisplayLabel = "TTL out 2"
                End If
                If i = 17 Then
                    strDisplayLabel = "TTL out 1"
                End If
                If i = 18 Then
                    strDisplayLabel = "Sounder 2"
                End If
                If i = 19 Then
                    strDisplayLabel = "Sounder 1"
                End If
                sprRawData.Columns.Add("L" & CStr(i + 1), strDisplayLabel)
            Next
            sprRawData.Columns.Add("ElapseduS", "Elapsed uS")
            sprRawData.Columns.Add("ActiveuS", "Active uS")
            sprRawData.Columns.Add("ElapsedmS", "Elapsed mS")
            sprRawData.Columns.Add("ActivemS", "Active mS")
            sprRawData.Columns.Item(20).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            sprRawData.Columns.Item(21).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            sprRawData.Columns.Item(22).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            sprRawData.Columns.Item(23).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            For i = 0 To 23
                sprRawData.Columns.Item(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            sprRawData.RowHeadersWidth = 100
            sprRawData.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            For i = 0 To 19
                sprRawData.Columns.Item(i).Width = 25
                sprRawData.Columns.Item(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Next
        End If

        ' Keeps 20 event columns so the timing columns stay at indexes 20-23, but only 16 inputs
        ' are named; indexes 16-19 are headed N/A.
        If strInterfaceType = "mBBTKv2" Then

            sprRawData.Columns.Clear()

            For i = 0 To 19
                strDisplayLabel = ""        '  possible mode BBTK recording event markers:   'Background
                'Buttons
                'Led and Sounder
                'Opto 1, 2
                'Mic 1, 2
                'TTL in 1- 4
                If i = 0 Then
                    strDisplayLabel = "Button 8"
                End If
                If i = 1 Then
                    strDisplayLabel = "Button 7"
                End If
                If i = 2 Then
                    strDisplayLabel = "Button 6"
                End If
                If i = 3 Then
                    strDisplayLabel = "Button 5"
                End If
                If i = 4 Then
                    strDisplayLabel = "Button 4"
                End If
                If i = 5 Then
                    strDisplayLabel = "Button 3"
                End If
                If i = 6 Then
                    strDisplayLabel = "Button 2"
                End If
                If i = 7 Then
                    strDisplayLabel = "Button 1"
                End If
                If i = 8 Then
                    strDisplayLabel = "Opto 2"
                End If
                If i = 9 Then
                    strDisplayLabel = "Opto 1"
                End If
                If i = 10 Then
                    strDisplayLabel = "Mic 2"
                End If
                If i = 11 Then
                    strDisplayLabel = "Mic 1"
                End If
                If i = 12 Then
                    strDisplayLabel = "TTL in 4"
                End If
                If i = 13 Then
                    strDisplayLabel = "TTL in 3"
                End If
                If i = 14 Then
                    strDisplayLabel = "TTL in 2"
                End If
                If i = 15 Then
                    strDisplayLabel = "TTL in 1"
                End If
                If i = 16 Then
                    strDisplayLabel = "N/A"
                End If
                If i = 17 Then
                    strDisplayLabel = "N/A"
                End If
                If i = 18 Then
                    strDisplayLabel = "N/A"
                End If
                If i = 19 Then
                    strDisplayLabel = "N/A"
                End If
                sprRawData.Columns.Add("L" & CStr(i + 1), strDisplayLabel)
            Next
            sprRawData.Columns.Add("ElapseduS", "Elapsed uS")
            sprRawData.Columns.Add("ActiveuS", "Active uS")
            sprRawData.Columns.Add("ElapsedmS", "Elapsed mS")
            sprRawData.Columns.Add("ActivemS", "Active mS")
            sprRawData.Columns.Item(20).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            sprRawData.Columns.Item(21).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            sprRawData.Columns.Item(22).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            sprRawData.Columns.Item(23).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            For i = 0 To 23
                sprRawData.Columns.Item(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            sprRawData.RowHeadersWidth = 100
            sprRawData.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            For i = 0 To 19
                sprRawData.Columns.Item(i).Width = 25
                sprRawData.Columns.Item(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Next
        End If
    End Sub

    ''' <summary>
    ''' Splits strBuffer into lines, routes each line to the ordinary or TTLe array, then calls
    ''' Analyze_Raw_Data. Both counters are reset and the spreadsheets cleared first, so each call
    ''' replaces earlier data instead of appending to it.
    ''' </summary>
    Public Sub Load_Raw_Data_From_Text()

        frmScopeNEW.ShowStats()

        intLineCounter = 0
        intLineCounterTTLe = 0

        frmMain.ClearSpreadsheets()

        Dim arrRawDataX() As String
        Dim X As Integer
        Dim j As Integer    '   current line count
        Dim Y As Integer    '   position of T is TTLe line

        ' Splitting on line feed alone gives one more piece than there are line feeds; for a
        ' buffer that ends in a line feed, the last piece is empty.
        arrRawDataX = strBuffer.Split(ControlChars.Lf)

        frmMain.lblStatusBarText.Text = "Parsing raw data"
        frmMain.lblStatusBarText.Invalidate()
        Application.DoEvents()

        ' The last piece is never processed. Example: "a" + LF + "b" + LF splits into three
        ' pieces, the upper bound is 2 and X = 1, so only the two real lines are read. An empty
        ' buffer gives an upper bound of 0 and X = -1, so the loop is skipped and Analyze_Raw_Data
        ' runs with both counters at 0.
        X = arrRawDataX.GetUpperBound(0) - 1

        For j = 0 To X

            ' A T anywhere in the line marks it as TTLe, and exported TTLe rows start with "TTLE",
            ' which passes this test. InStr returns a 1-based position, so 0 means not found.
            Y = InStr(arrRawDataX(j), "T")

            If Y = 0 Then '   T not in the line

                ' The counter is incremented before storing, so the arrays fill from index 1 and
                ' each counter ends equal to the number of lines stored in its array.
                intLineCounter = intLineCounter + 1

                strRawData(intLineCounter) = Trim(arrRawDataX(j))

            Else    '   T in line so a TTLe line

                intLineCounterTTLe = intLineCounterTTLe + 1

                strRawDataTTLe(intLineCounterTTLe) = Trim(arrRawDataX(j))

            End If

            ' Progress reports j against X, the index of the last line that will be read.
            MainProgressBar(j, X)

        Next

        Analyze_Raw_Data()

    End Sub

    ''' <summary>
    ''' Writes both raw-data spreadsheets to a text file the user picks, one sheet row per output
    ''' line. The wait cursors and the disabled main interface are restored at the end whether the
    ''' dialog is accepted or cancelled.
    ''' </summary>
    Public Sub Export_Raw_Data_From_Sheets()

        Dim strRaw As String

        Dim X As Integer
        Dim Y As Integer

        ' intDone is never set, so each loop below ends only through its Exit While.
        Dim intDone As Boolean

        Dim MyFileSystem As New SaveFileDialog

        Dim strLineOut As String

        Dim intRowsMax As Integer
        Dim intRowsMaxTTL As Integer

        Dim Sheet1StartLine As Long
        Dim Sheet2StartLine As Long

        Cursor = Cursors.WaitCursor
        frmMain.Cursor = Cursors.WaitCursor
        frmAnalysis.Cursor = Cursors.WaitCursor
        frmScopeNEW.Cursor = Cursors.WaitCursor
        frmMain.Disable_Main_Interface()

        ' With no file loaded, the dialog opens in My Documents. Otherwise the folder is found by
        ' cutting the short name off the full path. Example: a 16-character path ending in an
        ' 8-character short name leaves the first 8 characters, the folder with its trailing
        ' separator.
        If Len(strRTLFilename) < 1 Then
            MyFileSystem.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        Else
            MyFileSystem.InitialDirectory = Strings.Left(strRTLFilename, Len(strRTLFilename) - Len(strShortRTLFilename))
        End If
        MyFileSystem.Filter = "Tab Delimited Files (*.txt)|*.txt|All Files (*.*)|*.*"
        If MyFileSystem.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            Dim strExportFile As String
            strExportFile = MyFileSystem.FileName
            frmMain.lblStatusBarText.Text = "Exporting..."
            frmMain.lblStatusBarText.Invalidate()
            Application.DoEvents()

            Dim strCELL As String
            ' FileMode.Create replaces any existing file of the same name.
            Dim fs As New IO.FileStream(strExportFile, IO.FileMode.Create, IO.FileAccess.Write)
            Dim sw As New IO.StreamWriter(fs)

            ' These row counts decide which of the three writing cases below runs; if both sheets
            ' are empty, none runs and the new file stays empty.
            intRowsMax = fpRawData.Sheets(0).RowCount
            intRowsMaxTTL = fpRawDataTTL.Sheets(0).RowCount

            X = 0
            Y = 0

            ' Main sheet only. Each row is written as columns 0-19, trimmed and joined with no
            ' separator, then column 20 left-padded with zeros to 12 characters, e.g. 345 becomes
            ' 000000000345.
            If intRowsMax > 0 And intRowsMaxTTL = 0 Then

                While intDone = False

                    strLineOut = ""

                    For i As Integer = 0 To 20

                        strCELL = CStr(fpRawData.Sheets(0).Cells(X, i).Value)

                        If i = 20 Then

                            strLineOut = strLineOut & strCELL.PadLeft(12, "0"c)

                        Else

                            strLineOut = strLineOut & Trim(strCELL)

                        End If

                    Next

                    sw.WriteLine(strLineOut)

                    ' The loop ends once X reaches the row count, that is, after row intRowsMax -
                    ' 1 has been written.
                    If X < intRowsMax Then X = X + 1

                    If X = intRowsMax Then Exit While

                End While

            End If

            ' TTL sheet only. Same layout, with columns 0-15 trimmed, column 16 padded to 12
            ' characters, and each line prefixed with "TTLE".
            If intRowsMax = 0 And intRowsMaxTTL > 0 Then

                While intDone = False

                    strLineOut = ""

                    For i As Integer = 0 To 16

                        strCELL = CStr(fpRawDataTTL.Sheets(0).Cells(Y, i).Value)

                        If i = 16 Then

                            strLineOut = strLineOut & strCELL.PadLeft(12, "0"c)

                        Else

                            strLineOut = strLineOut & Trim(strCELL)

                        End If

                    Next

                    sw.WriteLine("TTLE" & strLineOut)

                    If Y < intRowsMaxTTL Then Y = Y + 1

                    If Y = intRowsMaxTTL Then Exit While

                End While

            End If

            ' Both sheets. The two sheets are walked in step, ordered by the value in main column
            ' 20 and TTL column 16, read as Long. The output comes out in ascending order of that
            ' value only when each sheet already is.
            If intRowsMax > 0 And intRowsMaxTTL > 0 Then

                ' X and Y are still 0 here, so the first keys come from row 0 of each sheet.
                Sheet1StartLine = CLng(fpRawData.Sheets(0).Cells(X, 20).Value)
                Sheet2StartLine = CLng(fpRawDataTTL.Sheets(0).Cells(Y, 16).Value)

                While intDone = False

                    ' The three comparisons are exclusive within one pass because the keys are
                    ' refreshed only after all three, so each pass writes either one matching pair
                    ' or a single row. On equal keys the main row goes out before its TTLe row and
                    ' both sheets advance.
                    If Sheet1StartLine = Sheet2StartLine Then

                        strLineOut = ""

                        For i As Integer = 0 To 20

                            strCELL = CStr(fpRawData.Sheets(0).Cells(X, i).Value)

                            If i = 20 Then

                                strLineOut = strLineOut & strCELL.PadLeft(12, "0"c)

                            Else

                                strLineOut = strLineOut & Trim(strCELL)

                            End If

                        Next

                        sw.WriteLine(strLineOut)

                        strLineOut = ""

                        For i As Integer = 0 To 16

                            strCELL = CStr(fpRawDataTTL.Sheets(0).Cells(Y, i).Value)

                            If i = 16 Then

                                strLineOut = strLineOut & strCELL.PadLeft(12, "0"c)

                            Else

                                strLineOut = strLineOut & Trim(strCELL)

                            End If

                        Next

                        sw.WriteLine("TTLE" & strLineOut)

                        If X < intRowsMax Then X = X + 1
                        If Y < intRowsMaxTTL Then Y = Y + 1

                    End If

                    ' The TTL key is lower, so its row is written first and only Y advances.
                    If Sheet1StartLine > Sheet2StartLine Then

                        strLineOut = ""

                        For i As Integer = 0 To 16

                            strCELL = CStr(fpRawDataTTL.Sheets(0).Cells(Y, i).Value)

                            If i = 16 Then

                                strLineOut = strLineOut & strCELL.PadLeft(12, "0"c)

                            Else

                                strLineOut = strLineOut & Trim(strCELL)

                            End If

                        Next

                        sw.WriteLine("TTLE" & strLineOut)

                        If Y < intRowsMaxTTL Then Y = Y + 1

                    End If

                    ' The main key is lower, so only the main row is written and X advances.
                    If Sheet1StartLine < Sheet2StartLine Then

                        strLineOut = ""

                        For i As Integer = 0 To 20

                            strCELL = CStr(fpRawData.Sheets(0).Cells(X, i).Value)

                            If i = 20 Then

                                strLineOut = strLineOut & strCELL.PadLeft(12, "0"c)

                            Else

                                strLineOut = strLineOut & Trim(strCELL)

                            End If

                        Next

                        sw.WriteLine(strLineOut)

                        If X < intRowsMax Then X = X + 1

                    End If

                    ' An exhausted sheet gets Long.MaxValue as its key, so every remaining row of
                    ' the other sheet compares lower and is written. Example: main keys 100, 300
                    ' and TTL keys 100, 200 give main 100, TTLE 100, TTLE 200, then main 300.
                    ' After that both sheets are exhausted and the loop ends.
                    If X < intRowsMax Then Sheet1StartLine = CLng(fpRawData.Sheets(0).Cells(X, 20).Value) Else Sheet1StartLine = Long.MaxValue
                    If Y < intRowsMaxTTL Then Sheet2StartLine = CLng(fpRawDataTTL.Sheets(0).Cells(Y, 16).Value) Else Sheet2StartLine = Long.MaxValue

                    ' The merge stops only when both sheets have been written out completely.
                    If X = intRowsMax And Y = intRowsMaxTTL Then Exit While

                End While

            End If

            ' Closing the writer flushes its buffered text to the file before the stream is
            ' closed.
            sw.Close()
            fs.Close()

            frmMain.lblStatusBarText.Text = "Ready"
            frmMain.lblStatusBarText.Invalidate()
            Application.DoEvents()

        End If

        Cursor = Cursors.Default
        frmMain.Cursor = Cursors.Default
        frmAnalysis.Cursor = Cursors.Default
        frmScopeNEW.Cursor = Cursors.Default
        frmMain.Enable_Main_Interface()

    End Sub

    ''' <summary>
    ''' Loads raw data from the two text boxes instead of strBuffer. Lines from txtRawData go to
    ''' strRawData and, when txtRawDataTTL holds text, its lines go to strRawDataTTLe, with no test
    ''' for T. Lines are stored as they stand, without trimming, before
    ''' Analyze_Raw_Data_From_Text_ORIGINAL4 runs on the filled arrays.
    ''' </summary>
    Public Sub Load_Raw_Data_From_Text_ORIGINAL()

        ' Wait cursors are set on each open form and the pan knob is disabled before parsing;
        ' DoEvents lets the changes show before the loop starts.
        Me.Cursor = Cursors.WaitCursor
        frmAnalysis.Cursor = Cursors.WaitCursor
        frmAnalysis.sprLineByLine.Cursor = Cursors.WaitCursor
        frmScopeNEW.Cursor = Cursors.WaitCursor
        frmNotes.Cursor = Cursors.WaitCursor
        frmNotes.txtNotes.Cursor = Cursors.WaitCursor
        frmScopeNEW.nobPanX.Cursor = Cursors.WaitCursor
        frmScopeNEW.nobPanX.Enabled = False
        frmMain.Disable_Main_Interface()
        Application.DoEvents()

        frmScopeNEW.ShowStats()
        intLineCounter = 0
        intLineCounterTTLe = 0

        Dim ArrSplitLine As Long
        Dim ArrSplitStringX() As String
        Dim Y As Long
        Dim X As Long

        ArrSplitStringX = txtRawData.Lines

        frmMain.lblStatusBarText.Text = "Parsing raw data"
        frmMain.lblStatusBarText.Invalidate()
        Application.DoEvents()

        ' As in Load_Raw_Data_From_Text, the last element of Lines is skipped, and the counter is
        ' incremented before storing, so the array fills from index 1.
        For X = 0 To ArrSplitStringX.GetUpperBound(0) - 1
            intLineCounter = intLineCounter + 1

            strRawData(intLineCounter) = CStr(ArrSplitStringX(X))

            MainProgressBar(X, ArrSplitStringX.GetUpperBound(0) - 1)

        Next

        ' The TTLe pass runs only when the second text box holds text; otherwise
        ' intLineCounterTTLe stays at the 0 set above.
        If txtRawDataTTL.TextLength > 0 Then

            intLineCounterTTLe = 0

            ArrSplitStringX = txtRawDataTTL.Lines

            For X = 0 To ArrSplitStringX.GetUpperBound(0) - 1
                intLineCounterTTLe = intLineCounterTTLe + 1

                strRawDataTTLe(intLineCounterTTLe) = CStr(ArrSplitStringX(X))

                MainProgressBar(X, ArrSplitStringX.GetUpperBound(0) - 1)

            Next

        End If

        Analyze_Raw_Data_From_Text_ORIGINAL4()  '   JULY 2009 REBUILD addition of doing active milliseconds analysis

    End Sub

End Class
