' Each raw column of 0/1 samples from frmRawData becomes a column triple in fpLineByLine, with one
' row per pulse. Prepare_Analysis_Spreadsheet lays out and colours the headers. Analyze then calls
' subLineByLine for the 20 standard lines and, in BBTKv2ELITE mode, subLineByLineTTLe for the 16
' TTLe lines; these grow the sheet's row count and record how many complete pulses each line has
' in intDataPointCounter. OptoCorrection must come after Analyze, because it walks
' intTotalNoOfAnalysisLines rows to pull back the offsets of chosen opto and mic lines, dropping
' pulses whose duration no longer stays above zero and packing the rest upward. The user can graph
' one selected column through shared graph fields read by frmGraph, or copy the selection to the
' clipboard.
Imports FarPoint.Win.Spread

''' <summary>
''' Shows the onset, offset and duration of each pulse found in the raw capture on frmRawData.
''' Layout, analysis and corrections all branch on strJALROTECMode, which must be set before
''' Prepare_Analysis_Spreadsheet and Analyze run.
''' </summary>
Public Class frmAnalysis

    ''' <summary>
    ''' The column layout is built when the form loads, so a later change of strJALROTECMode needs
    ''' another call to Prepare_Analysis_Spreadsheet.
    ''' </summary>
    Private Sub frmAnalysis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Add tooltip
        Dim frmTips As New ToolTip
        ' ToolTip delays are in milliseconds: the tip stays up for 5 s, appears after 1 s of
        ' hovering, and reappears after 0.5 s when the pointer moves to another control;
        ' ShowAlways keeps it working while the form is not the active window.
        frmTips.AutoPopDelay = 5000
        frmTips.InitialDelay = 1000
        frmTips.ReshowDelay = 500
        frmTips.ShowAlways = True

        'Add faster tool tip
        frmTips.SetToolTip(fpLineByLine, "Right click for toolbox")

        'Initialise line-by-line analysis spreadsheet
        Prepare_Analysis_Spreadsheet()

    End Sub

    ''' <summary>
    ''' Sets the columns of fpLineByLine for the current strJALROTECMode, three per line (onset, offset,
    ''' duration), in the order Analyze scans the raw columns. Any other mode keeps the 108 columns
    ''' set in the designer.
    ''' </summary>
    Public Sub Prepare_Analysis_Spreadsheet()

        ' A mode that matches neither this test nor the PRO/ENTRY test below leaves the sheet's
        ' column count and headers untouched.
        If strJALROTECMode = "BBTKv2ELITE" Then
            'Set number of columns
            fpLineByLine.Sheets(0).ColumnCount = 108

            'Set column names
            Dim strLineName As String
            ' Each pass labels one line, and 36 passes (start columns 0, 3, ..., 105) cover 108
            ' columns. The line index is intColsPerLine \ 3, which is also the raw column Analyze
            ' reads for it. For example, 24 is TTL in 2: raw column 8, sheet columns 24 to 26. The
            ' TTLe block starts at 60, matching the +60 offset in subLineByLineTTLe.
            For intColsPerLine As Integer = 0 To 107 Step 3

                ' This is cleared on each pass, so a start column missing from the chain below
                ' gives an unnamed header rather than the previous line's name.
                strLineName = ""
                'Source line names:
                '  Inputs:
                '    Keypad 4 = 1,2,3
                '    Keypad 3 = 4,5,6
                '    Keypad 2 = 7,8,9
                '    Keypad 1 = 10,11,12
                '    Opto 4 = 13,14,15
                '    Opto 3 = 16,17,18
                '    Opto 2 = 19,20,21
                '    Opto 1 = 22,23,24
                '    TTL in 2 = 25,26,27
                '    TTL in 1 = 28,29,30
                '    Mic 2  = 31,32,33
                '    Mic 1  = 34,35,36
                '  Digital outputs:
                '    Act close 4 = 37,38,39
                '    Act close 3 = 40,41,42
                '    Act close 2 = 43,44,45
                '    Act close 1 = 46,47,48
                '    TTL out 2 = 49,50,51
                '    TTL out 1 = 52,53,54
                '    Sounder 2  = 55,56,57
                '    Sounder 1  = 58,59,60
                '  TTLe inputs:
                '    TTLe in 8 = 61,62,63
                '    TTLe in 7 = 64,65,66
                '    TTLe in 6  = 67,68,69
                '    TTLe in 5  = 70,71,72
                '    TTLe in 4  = 73,74,75
                '    TTLe in 3  = 76,77,78
                '    TTLe in 2  = 79,80,81
                '    TTLe in 1  = 82,83,84
                '  TTLe outputs:
                '    TTLe out 8 = 85,86,87
                '    TTLe out 7 = 88,89,90
                '    TTLe out 6  = 91,92,93
                '    TTLe out 5  = 94,95,96
                '    TTLe out 4  = 97,98,99
                '    TTLe out 3  = 100,101,102
                '    TTLe out 2  = 103,104,105
                '    TTLe out 1  = 106,107,108
                If intColsPerLine = 0 Then strLineName = "Keypad 4"
                ' The list above counts columns from 1, but intColsPerLine counts from 0, so
                ' Keypad 4's listed 1,2,3 are sheet columns 0,1,2. Exactly one of these tests
                ' matches on each pass.
                If intColsPerLine = 3 Then strLineName = "Keypad 3"
                If intColsPerLine = 6 Then strLineName = "Keypad 2"
                If intColsPerLine = 9 Then strLineName = "Keypad 1"
                If intColsPerLine = 12 Then strLineName = "Opto 4"
                If intColsPerLine = 15 Then strLineName = "Opto 3"
                If intColsPerLine = 18 Then strLineName = "Opto 2"
                If intColsPerLine = 21 Then strLineName = "Opto 1"
                If intColsPerLine = 24 Then strLineName = "TTL in 2"
                If intColsPerLine = 27 Then strLineName = "TTL in 1"
                If intColsPerLine = 30 Then strLineName = "Mic 2"
                If intColsPerLine = 33 Then strLineName = "Mic 1"
                If intColsPerLine = 36 Then strLineName = "Act close 4"
                If intColsPerLine = 39 Then strLineName = "Act close 3"
                If intColsPerLine = 42 Then strLineName = "Act close 2"
                If intColsPerLine = 45 Then strLineName = "Act close 1"
                If intColsPerLine = 48 Then strLineName = "TTL out 2"
                If intColsPerLine = 51 Then strLineName = "TTL out 1"
                If intColsPerLine = 54 Then strLineName = "Sounder 2"
                If intColsPerLine = 57 Then strLineName = "Sounder 1"
                If intColsPerLine = 60 Then strLineName = "TTLe in 8"
                If intColsPerLine = 63 Then strLineName = "TTLe in 7"
                If intColsPerLine = 66 Then strLineName = "TTLe in 6"
                If intColsPerLine = 69 Then strLineName = "TTLe in 5"
                If intColsPerLine = 72 Then strLineName = "TTLe in 4"
                If intColsPerLine = 75 Then strLineName = "TTLe in 3"
                If intColsPerLine = 78 Then strLineName = "TTLe in 2"
                If intColsPerLine = 81 Then strLineName = "TTLe in 1"
                If intColsPerLine = 84 Then strLineName = "TTLe out 8"
                If intColsPerLine = 87 Then strLineName = "TTLe out 7"
                If intColsPerLine = 90 Then strLineName = "TTLe out 6"
                If intColsPerLine = 93 Then strLineName = "TTLe out 5"
                If intColsPerLine = 96 Then strLineName = "TTLe out 4"
                If intColsPerLine = 99 Then strLineName = "TTLe out 3"
                If intColsPerLine = 102 Then strLineName = "TTLe out 2"
                If intColsPerLine = 105 Then strLineName = "TTLe out 1"

                ' Header text has two lines, the line name and then the field, for example "Opto
                ' 1" over "Onset"; ShowLineChangeGraph later joins them with a space to make the
                ' graph title.
                fpLineByLine.Sheets(0).ColumnHeader.Cells.Get(0, intColsPerLine).Text = strLineName & ControlChars.NewLine & "Onset"
                fpLineByLine.Sheets(0).ColumnHeader.Cells.Get(0, intColsPerLine + 1).Text = strLineName & ControlChars.NewLine & "Offset"
                fpLineByLine.Sheets(0).ColumnHeader.Cells.Get(0, intColsPerLine + 2).Text = strLineName & ControlChars.NewLine & "Duration"

            Next

            'Set input line colours (green) and output line colours (red)
            For intColCount = 0 To 108 - 1 Step 1
                ' Columns 0 to 35 are the 12 input lines, 36 to 59 the 8 outputs, 60 to 83 the 8
                ' TTLe inputs, and the remainder the 8 TTLe outputs. Column 83 appears in two
                ' cases, and Select Case takes the first match, so it is green like the rest of
                ' TTLe in 1.
                Select Case intColCount
                    Case Is < 36
                        fpLineByLine.Sheets(0).ColumnHeader.Cells(0, intColCount).ForeColor = Color.Green
                    Case 36 To 59
                        fpLineByLine.Sheets(0).ColumnHeader.Cells(0, intColCount).ForeColor = Color.Red
                    Case 60 To 83
                        fpLineByLine.Sheets(0).ColumnHeader.Cells(0, intColCount).ForeColor = Color.Green
                    Case 83 To 108 - 1
                        fpLineByLine.Sheets(0).ColumnHeader.Cells(0, intColCount).ForeColor = Color.Red
                End Select
            Next

        End If

        ' PRO and ENTRY share one layout: the first 20 lines of the ELITE list, in 60 columns,
        ' with no TTLe block. Analyze fills exactly these 60 columns in these modes.
        If strJALROTECMode = "BBTKv2PRO" Or strJALROTECMode = "BBTKv2ENTRY" Then
            'Set number of columns
            fpLineByLine.Sheets(0).ColumnCount = 60

            'Set column names
            Dim intColsPerLine As Integer
            Dim strLineName As String
            ' There are 20 passes, with start columns 0 to 57; line index n still maps to raw
            ' column n and sheet columns 3n to 3n+2.
            For intColsPerLine = 0 To 59 Step 3

                ' This is cleared on each pass for the same reason as in the ELITE branch.
                strLineName = ""
                'Source line names:
                '  Inputs:
                '    Keypad 4 = 1,2,3
                '    Keypad 3 = 4,5,6
                '    Keypad 2 = 7,8,9
                '    Keypad 1 = 10,11,12
                '    Opto 4 = 13,14,15
                '    Opto 3 = 16,17,18
                '    Opto 2 = 19,20,21
                '    Opto 1 = 22,23,24
                '    TTL in 2 = 25,26,27
                '    TTL in 1 = 28,29,30
                '    Mic 2  = 31,32,33
                '    Mic 1  = 34,35,36
                '  Digital outputs:
                '    Act close 4 = 37,38,39
                '    Act close 3 = 40,41,42
                '    Act close 2 = 43,44,45
                '    Act close 1 = 46,47,48
                '    TTL out 2 = 49,50,51
                '    TTL out 1 = 52,53,54
                '    Sounder 2  = 55,56,57
                '    Sounder 1  = 58,59,60
                If intColsPerLine = 0 Then strLineName = "Keypad 4"
                If intColsPerLine = 3 Then strLineName = "Keypad 3"
                If intColsPerLine = 6 Then strLineName = "Keypad 2"
                If intColsPerLine = 9 Then strLineName = "Keypad 1"
                If intColsPerLine = 12 Then strLineName = "Opto 4"
                If intColsPerLine = 15 Then strLineName = "Opto 3"
                If intColsPerLine = 18 Then strLineName = "Opto 2"
                If intColsPerLine = 21 Then strLineName = "Opto 1"
                If intColsPerLine = 24 Then strLineName = "TTL in 2"
                If intColsPerLine = 27 Then strLineName = "TTL in 1"
                If intColsPerLine = 30 Then strLineName = "Mic 2"
                If intColsPerLine = 33 Then strLineName = "Mic 1"
                If intColsPerLine = 36 Then strLineName = "Act close 4"
                If intColsPerLine = 39 Then strLineName = "Act close 3"
                If intColsPerLine = 42 Then strLineName = "Act close 2"
                If intColsPerLine = 45 Then strLineName = "Act close 1"
                If intColsPerLine = 48 Then strLineName = "TTL out 2"
                If intColsPerLine = 51 Then strLineName = "TTL out 1"
                If intColsPerLine = 54 Then strLineName = "Sounder 2"
                If intColsPerLine = 57 Then strLineName = "Sounder 1"

                ' Same two-line header form as the ELITE branch, so graph titles look alike in
                ' every mode.
                fpLineByLine.Sheets(0).ColumnHeader.Cells.Get(0, intColsPerLine).Text = strLineName & ControlChars.NewLine & "Onset"
                fpLineByLine.Sheets(0).ColumnHeader.Cells.Get(0, intColsPerLine + 1).Text = strLineName & ControlChars.NewLine & "Offset"
                fpLineByLine.Sheets(0).ColumnHeader.Cells.Get(0, intColsPerLine + 2).Text = strLineName & ControlChars.NewLine & "Duration"

            Next

            'Set input line colours (green) and output line colours (red)
            For intColCount = 0 To 60 - 1 Step 1
                ' Only two bands exist here: the 12 input lines (columns 0 to 35) in green and the
                ' 8 output lines (36 to 59) in red.
                Select Case intColCount
                    Case Is < 36
                        fpLineByLine.Sheets(0).ColumnHeader.Cells(0, intColCount).ForeColor = Color.Green
                    Case 36 To 60 - 1
                        fpLineByLine.Sheets(0).ColumnHeader.Cells(0, intColCount).ForeColor = Color.Red
                End Select
            Next

        End If

    End Sub
    ''' <summary>
    ''' Prepare_Analysis_Spreadsheet_ORIGINAL2 repeats the ELITE branch of
    ''' Prepare_Analysis_Spreadsheet and has no branch for PRO, ENTRY or mBBTKv2, so in those modes
    ''' it leaves fpLineByLine as it is.
    ''' </summary>
    Public Sub Prepare_Analysis_Spreadsheet_ORIGINAL2()

        Dim grayStyle As New DataGridViewCellStyle, redStyle As New DataGridViewCellStyle

        If strJALROTECMode = "BBTKv2ELITE" Then
            'Set number of columns
            fpLineByLine.Sheets(0).ColumnCount = 108

            'Set column names
            Dim intColsPerLine As Integer
            Dim strLineName As String
            ' These are the same 36 passes as the main layout: start columns 0 to 105, three
            ' columns per line.
            For intColsPerLine = 0 To 107 Step 3

                strLineName = ""
                'Source line names:
                '  Inputs:
                '    Keypad 4 = 1,2,3
                '    Keypad 3 = 4,5,6
                '    Keypad 2 = 7,8,9
                '    Keypad 1 = 10,11,12
                '    Opto 4 = 13,14,15
                '    Opto 3 = 16,17,18
                '    Opto 2 = 19,20,21
                '    Opto 1 = 22,23,24
                '    TTL in 2 = 25,26,27
                '    TTL in 1 = 28,29,30
                '    Mic 2  = 31,32,33
                '    Mic 1  = 34,35,36
                '  Digital outputs:
                '    Act close 4 = 37,38,39
                '    Act close 3 = 40,41,42
                '    Act close 2 = 43,44,45
                '    Act close 1 = 46,47,48
                '    TTL out 2 = 49,50,51
                '    TTL out 1 = 52,53,54
                '    Sounder 2  = 55,56,57
                '    Sounder 1  = 58,59,60
                '  TTLe inputs:
                '    TTLe in 8 = 61,62,63
                '    TTLe in 7 = 64,65,66
                '    TTLe in 6  = 67,68,69
                '    TTLe in 5  = 70,71,72
                '    TTLe in 4  = 73,74,75
                '    TTLe in 3  = 76,77,78
                '    TTLe in 2  = 79,80,81
                '    TTLe in 1  = 82,83,84
                '  TTLe outputs:
                '    TTLe out 8 = 85,86,87
                '    TTLe out 7 = 88,89,90
                '    TTLe out 6  = 91,92,93
                '    TTLe out 5  = 94,95,96
                '    TTLe out 4  = 97,98,99
                '    TTLe out 3  = 100,101,102
                '    TTLe out 2  = 103,104,105
                '    TTLe out 1  = 106,107,108
                If intColsPerLine = 0 Then strLineName = "Keypad 4"
                If intColsPerLine = 3 Then strLineName = "Keypad 3"
                If intColsPerLine = 6 Then strLineName = "Keypad 2"
                If intColsPerLine = 9 Then strLineName = "Keypad 1"
                If intColsPerLine = 12 Then strLineName = "Opto 4"
                If intColsPerLine = 15 Then strLineName = "Opto 3"
                If intColsPerLine = 18 Then strLineName = "Opto 2"
                If intColsPerLine = 21 Then strLineName = "Opto 1"
                If intColsPerLine = 24 Then strLineName = "TTL in 2"
                If intColsPerLine = 27 Then strLineName = "TTL in 1"
                If intColsPerLine = 30 Then strLineName = "Mic 2"
                If intColsPerLine = 33 Then strLineName = "Mic 1"
                If intColsPerLine = 36 Then strLineName = "Act close 4"
                If intColsPerLine = 39 Then strLineName = "Act close 3"
                If intColsPerLine = 42 Then strLineName = "Act close 2"
                If intColsPerLine = 45 Then strLineName = "Act close 1"
                If intColsPerLine = 48 Then strLineName = "TTL out 2"
                If intColsPerLine = 51 Then strLineName = "TTL out 1"
                If intColsPerLine = 54 Then strLineName = "Sounder 2"
                If intColsPerLine = 57 Then strLineName = "Sounder 1"
                If intColsPerLine = 60 Then strLineName = "TTLe in 8"
                If intColsPerLine = 63 Then strLineName = "TTLe in 7"
                If intColsPerLine = 66 Then strLineName = "TTLe in 6"
                If intColsPerLine = 69 Then strLineName = "TTLe in 5"
                If intColsPerLine = 72 Then strLineName = "TTLe in 4"
                If intColsPerLine = 75 Then strLineName = "TTLe in 3"
                If intColsPerLine = 78 Then strLineName = "TTLe in 2"
                If intColsPerLine = 81 Then strLineName = "TTLe in 1"
                If intColsPerLine = 84 Then strLineName = "TTLe out 8"
                If intColsPerLine = 87 Then strLineName = "TTLe out 7"
                If intColsPerLine = 90 Then strLineName = "TTLe out 6"
                If intColsPerLine = 93 Then strLineName = "TTLe out 5"
                If intColsPerLine = 96 Then strLineName = "TTLe out 4"
                If intColsPerLine = 99 Then strLineName = "TTLe out 3"
                If intColsPerLine = 102 Then strLineName = "TTLe out 2"
                If intColsPerLine = 105 Then strLineName = "TTLe out 1"

                fpLineByLine.Sheets(0).ColumnHeader.Cells.Get(0, intColsPerLine).Text = strLineName & ControlChars.NewLine & "Onset"
                fpLineByLine.Sheets(0).ColumnHeader.Cells.Get(0, intColsPerLine + 1).Text = strLineName & ControlChars.NewLine & "Offset"
                fpLineByLine.Sheets(0).ColumnHeader.Cells.Get(0, intColsPerLine + 2).Text = strLineName & ControlChars.NewLine & "Duration"

            Next

            'Set input line colours (green) and output line colours (red)
            For intColCount = 0 To 108 - 1 Step 1
                ' The colour bands match the main layout, including column 83 falling into the
                ' green case first.
                Select Case intColCount
                    Case Is < 36
                        fpLineByLine.Sheets(0).ColumnHeader.Cells(0, intColCount).ForeColor = Color.Green
                    Case 36 To 59
                        fpLineByLine.Sheets(0).ColumnHeader.Cells(0, intColCount).ForeColor = Color.Red
                    Case 60 To 83
                        fpLineByLine.Sheets(0).ColumnHeader.Cells(0, intColCount).ForeColor = Color.Green
                    Case 83 To 108 - 1
                        fpLineByLine.Sheets(0).ColumnHeader.Cells(0, intColCount).ForeColor = Color.Red
                End Select
            Next

        End If

    End Sub


    ''' <summary>
    ''' Prepare_Analysis_Spreadsheet_ORIGINAL builds the layout on sprLineByLine rather than on
    ''' fpLineByLine; the RowPostPaint handler below shows that sprLineByLine is a DataGridView.
    ''' Columns are appended, so each call adds another full set after any columns already present.
    ''' The width and colour loops index from 0, so they style only the first 108 or 60 columns.
    ''' </summary>
    Public Sub Prepare_Analysis_Spreadsheet_ORIGINAL()

        ' Two style objects are created once per call: grayStyle carries the green header colour
        ' and redStyle the red one. Each gets its ForeColor set again just before every
        ' assignment.
        Dim grayStyle As New DataGridViewCellStyle, redStyle As New DataGridViewCellStyle

        If strJALROTECMode = "BBTKv2ELITE" Then
            'Set column names
            Dim intCount, intColCount As Integer
            Dim strColName As String
            ' intColCount walks the 36 lines, while intCount starts at 0 and is raised first,
            ' giving the 1-based line number. That number picks the name and builds the column
            ' keys LOn1, LOff1, LDur1 up to LOn36.
            For intColCount = 0 To 35 Step 1
                intCount += 1
                strColName = ""
                If intCount = 1 Then strColName = "Keypad 4"
                If intCount = 2 Then strColName = "Keypad 3"
                If intCount = 3 Then strColName = "Keypad 2"
                If intCount = 4 Then strColName = "Keypad 1"
                If intCount = 5 Then strColName = "Opto 4"
                If intCount = 6 Then strColName = "Opto 3"
                If intCount = 7 Then strColName = "Opto 2"
                If intCount = 8 Then strColName = "Opto 1"
                If intCount = 9 Then strColName = "TTL in 2"
                If intCount = 10 Then strColName = "TTL in 1"
                If intCount = 11 Then strColName = "Mic 2"
                If intCount = 12 Then strColName = "Mic 1"
                If intCount = 13 Then strColName = "Act close 4"
                If intCount = 14 Then strColName = "Act close 3"
                If intCount = 15 Then strColName = "Act close 2"
                If intCount = 16 Then strColName = "Act close 1"
                If intCount = 17 Then strColName = "TTL out 2"
                If intCount = 18 Then strColName = "TTL out 1"
                If intCount = 19 Then strColName = "Sounder 2"
                If intCount = 20 Then strColName = "Sounder 1"
                If intCount = 21 Then strColName = "TTLe in 8"
                If intCount = 22 Then strColName = "TTLe in 7"
                If intCount = 23 Then strColName = "TTLe in 6"
                If intCount = 24 Then strColName = "TTLe in 5"
                If intCount = 25 Then strColName = "TTLe in 4"
                If intCount = 26 Then strColName = "TTLe in 3"
                If intCount = 27 Then strColName = "TTLe in 2"
                If intCount = 28 Then strColName = "TTLe in 1"
                If intCount = 29 Then strColName = "TTLe out 8"
                If intCount = 30 Then strColName = "TTLe out 7"
                If intCount = 31 Then strColName = "TTLe out 6"
                If intCount = 32 Then strColName = "TTLe out 5"
                If intCount = 33 Then strColName = "TTLe out 4"
                If intCount = 34 Then strColName = "TTLe out 3"
                If intCount = 35 Then strColName = "TTLe out 2"
                If intCount = 36 Then strColName = "TTLe out 1"
                ' Three columns are appended per line in onset, offset, duration order, so 1-based
                ' line n lands at columns 3(n-1) to 3(n-1)+2, the same positions used in the
                ' fpLineByLine layout.
                sprLineByLine.Columns.Add("LOn" & intCount, strColName & ControlChars.NewLine & "Onset")
                sprLineByLine.Columns.Add("LOff" & intCount, strColName & ControlChars.NewLine & "Offset")
                sprLineByLine.Columns.Add("LDur" & intCount, strColName & ControlChars.NewLine & "Duration")
            Next

            'Set row header width
            sprLineByLine.RowHeadersWidth = 100
            'Set row header alignment
            sprLineByLine.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            'Set column widths
            For intColCount = 0 To 108 - 1 Step 1
                ' Every column gets a fixed width of 90 and right-aligned cells, and sorting is
                ' switched off, so clicking a header cannot reorder rows whose cells belong to
                ' different lines.
                sprLineByLine.Columns(intColCount).Width = 90
                sprLineByLine.Columns(intColCount).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                sprLineByLine.Columns(intColCount).SortMode = DataGridViewColumnSortMode.NotSortable

                Select Case intColCount
                    Case Is < 36 '12 * 3
                        ' The DataGridView ignores a header cell's ForeColor while
                        ' EnableHeadersVisualStyles is True and draws the system theme instead, so
                        ' it is switched off before each style is applied.
                        sprLineByLine.EnableHeadersVisualStyles = False
                        grayStyle.ForeColor = Color.Green
                        sprLineByLine.Columns(intColCount).HeaderCell.Style = grayStyle

                    Case 36 To 59
                        sprLineByLine.EnableHeadersVisualStyles = False
                        redStyle.ForeColor = Color.Red
                        sprLineByLine.Columns(intColCount).HeaderCell.Style = redStyle

                    Case 60 To 83
                        sprLineByLine.EnableHeadersVisualStyles = False
                        grayStyle.ForeColor = Color.Green
                        sprLineByLine.Columns(intColCount).HeaderCell.Style = grayStyle

                    Case 83 To 108 - 1
                        sprLineByLine.EnableHeadersVisualStyles = False
                        redStyle.ForeColor = Color.Red
                        sprLineByLine.Columns(intColCount).HeaderCell.Style = redStyle

                End Select

            Next

        End If

        ' PRO/ENTRY variant: 20 lines and 60 columns, with the first 36 columns green and the rest
        ' red through a plain If instead of Select Case.
        If strJALROTECMode = "BBTKv2PRO" Or strJALROTECMode = "BBTKv2ENTRY" Then
            'Set column names
            Dim intCount, intColCount As Integer
            Dim strColName As String
            ' Same numbering scheme as the ELITE branch: intCount runs 1 to 20 and names the keys
            ' LOn1 to LDur20.
            For intColCount = 0 To 19 Step 1
                intCount += 1
                strColName = ""
                If intCount = 1 Then strColName = "Keypad 4"
                If intCount = 2 Then strColName = "Keypad 3"
                If intCount = 3 Then strColName = "Keypad 2"
                If intCount = 4 Then strColName = "Keypad 1"
                If intCount = 5 Then strColName = "Opto 4"
                If intCount = 6 Then strColName = "Opto 3"
                If intCount = 7 Then strColName = "Opto 2"
                If intCount = 8 Then strColName = "Opto 1"
                If intCount = 9 Then strColName = "TTL in 2"
                If intCount = 10 Then strColName = "TTL in 1"
                If intCount = 11 Then strColName = "Mic 2"
                If intCount = 12 Then strColName = "Mic 1"
                If intCount = 13 Then strColName = "Act close 4"
                If intCount = 14 Then strColName = "Act close 3"
                If intCount = 15 Then strColName = "Act close 2"
                If intCount = 16 Then strColName = "Act close 1"
                If intCount = 17 Then strColName = "TTL out 2"
                If intCount = 18 Then strColName = "TTL out 1"
                If intCount = 19 Then strColName = "Sounder 2"
                If intCount = 20 Then strColName = "Sounder 1"
                sprLineByLine.Columns.Add("LOn" & intCount, strColName & ControlChars.NewLine & "Onset")
                sprLineByLine.Columns.Add("LOff" & intCount, strColName & ControlChars.NewLine & "Offset")
                sprLineByLine.Columns.Add("LDur" & intCount, strColName & ControlChars.NewLine & "Duration")
            Next

            'Set row header width
            sprLineByLine.RowHeadersWidth = 100
            'Set row header alignment
            sprLineByLine.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            'Set column widths
            For intColCount = 0 To 60 - 1 Step 1
                sprLineByLine.Columns(intColCount).Width = 90
                sprLineByLine.Columns(intColCount).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                sprLineByLine.Columns(intColCount).SortMode = DataGridViewColumnSortMode.NotSortable

                If intColCount < 36 Then
                    sprLineByLine.EnableHeadersVisualStyles = False
                    grayStyle.ForeColor = Color.Green
                    sprLineByLine.Columns(intColCount).HeaderCell.Style = grayStyle

                Else
                    sprLineByLine.EnableHeadersVisualStyles = False
                    redStyle.ForeColor = Color.Red
                    sprLineByLine.Columns(intColCount).HeaderCell.Style = redStyle

                End If

            Next

        End If

        ' mBBTKv2 has 16 named lines (8 buttons, 2 optos, 2 mics, 4 TTL inputs) followed by 4
        ' lines titled N/A. Keeping 20 lines in 60 columns preserves the same line-to-column
        ' mapping, which is why OptoCorrection finds Opto 2 at 24 and Mic 2 at 30 in this mode.
        If strJALROTECMode = "mBBTKv2" Then
            'Set column names
            Dim intCount, intColCount As Integer
            Dim strColName As String
            For intColCount = 0 To 19 Step 1
                intCount += 1
                strColName = ""
                If intCount = 1 Then strColName = "Button 8"
                If intCount = 2 Then strColName = "Button 7"
                If intCount = 3 Then strColName = "Button 6"
                If intCount = 4 Then strColName = "Button 5"
                If intCount = 5 Then strColName = "Button 4"
                If intCount = 6 Then strColName = "Button 3"
                If intCount = 7 Then strColName = "Button 2"
                If intCount = 8 Then strColName = "Button 1"
                If intCount = 9 Then strColName = "Opto 2"
                If intCount = 10 Then strColName = "Opto 1"
                If intCount = 11 Then strColName = "Mic 2"
                If intCount = 12 Then strColName = "Mic 1"
                If intCount = 13 Then strColName = "TTL in 4"
                If intCount = 14 Then strColName = "TTL in 3"
                If intCount = 15 Then strColName = "TTL in 2"
                If intCount = 16 Then strColName = "TTL in 1"
                If intCount = 17 Then strColName = "N/A"
                If intCount = 18 Then strColName = "N/A"
                If intCount = 19 Then strColName = "N/A"
                If intCount = 20 Then strColName = "N/A"

                If intCount < 17 Then
                    sprLineByLine.Columns.Add("LOn" & intCount, strColName & ControlChars.NewLine & "Onset")
                    sprLineByLine.Columns.Add("LOff" & intCount, strColName & ControlChars.NewLine & "Offset")
                    sprLineByLine.Columns.Add("LDur" & intCount, strColName & ControlChars.NewLine & "Duration")
                Else
                    sprLineByLine.Columns.Add("LOn" & intCount, strColName)
                    sprLineByLine.Columns.Add("LOff" & intCount, strColName)
                    sprLineByLine.Columns.Add("LDur" & intCount, strColName)
                End If
            Next

            'Set row header width
            sprLineByLine.RowHeadersWidth = 100
            'Set row header alignment
            sprLineByLine.RowHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            'Set column widths
            For intColCount = 0 To 60 - 1 Step 1
                sprLineByLine.Columns(intColCount).Width = 90
                sprLineByLine.Columns(intColCount).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                sprLineByLine.Columns(intColCount).SortMode = DataGridViewColumnSortMode.NotSortable

                ' The first 48 columns (the 16 named input lines) are green, and the 12 N/A
                ' columns are red.
                If intColCount < 48 Then
                    sprLineByLine.EnableHeadersVisualStyles = False
                    grayStyle.ForeColor = Color.Green
                    sprLineByLine.Columns(intColCount).HeaderCell.Style = grayStyle

                Else
                    sprLineByLine.EnableHeadersVisualStyles = False
                    redStyle.ForeColor = Color.Red
                    sprLineByLine.Columns(intColCount).HeaderCell.Style = redStyle

                End If

            Next

        End If

    End Sub
    ''' <summary>
    ''' Analyze resets the shared counters and runs the per-line scanners for the current mode. A
    ''' scanner grows fpLineByLine only when its own pulse count passes intTotalNoOfAnalysisLines,
    ''' so after all lines the sheet is as tall as the busiest line and the total holds that height.
    ''' Nothing here clears existing cells or lowers RowCount.
    ''' </summary>
    Public Sub Analyze()

        'Reset number of events loaded counter
        lngEventsLoaded = 0
        ' intTotalNoOfAnalysisLines is the running maximum pulse count across lines; starting it
        ' at 0 lets the first line with any pulse set it.
        intTotalNoOfAnalysisLines = 0

        ' intLineCounter is the line index, which is both the raw column and, times 3, the sheet
        ' column; intRowArrayCount is used only for the mBBTKv2 row headers.
        Dim intLineCounter, intRowArrayCount As Integer

        'Analyze line changes
        If strJALROTECMode = "BBTKv2ELITE" Or strJALROTECMode = "BBTKv2PRO" Or strJALROTECMode = "BBTKv2ENTRY" Then
            'Inform user
            frmMain.lblStatusBarText.Text = "Detecting individual line changes"
            ' Invalidate followed by DoEvents lets the status label repaint before the long scan
            ' holds the UI thread; DoEvents also processes any other pending messages at that
            ' point.
            frmMain.lblStatusBarText.Invalidate()
            Application.DoEvents()

            'Analyze normal inputs and outputs
            For intLineCounter = 0 To 60 \ 3 - 1 'number of lines
                ' The progress bar gets the current line and the last line index, 0 to 19.
                MainProgressBar(intLineCounter, 60 \ 3 - 1)
                subLineByLine(intLineCounter, intLineCounter * 3)
            Next

        End If

        ' In ELITE this runs after the standard lines, so TTLe pulses can only raise the shared
        ' row total, never lower it.
        If strJALROTECMode = "BBTKv2ELITE" Then
            'Inform user
            frmMain.lblStatusBarText.Text = "Detecting individual TTLe line changes"
            frmMain.lblStatusBarText.Invalidate()
            Application.DoEvents()

            'Analyze TTLe inputs and outputs
            For intLineCounter = 0 To 48 \ 3 - 1 'number of lines
                ' There are 16 TTLe lines, so the progress bar runs from 0 to 15.
                MainProgressBar(intLineCounter, 48 \ 3 - 1)
                subLineByLineTTLe(intLineCounter, intLineCounter * 3)
            Next

        End If

        ' mBBTKv2 fills fpLineByLine the same way, then numbers its row headers from 1.
        If strJALROTECMode = "mBBTKv2" Then
            'Inform user
            frmMain.lblStatusBarText.Text = "Detecting individual line changes"
            frmMain.lblStatusBarText.Invalidate()

            For intLineCounter = 0 To 60 \ 3 - 1 'number of lines
                MainProgressBar(intLineCounter, 60 \ 3 - 1)
                subLineByLine(intLineCounter, intLineCounter * 3)
            Next

            'Set row headers
            For intRowArrayCount = 0 To intTotalNoOfAnalysisLines - 1 Step 1
                ' Row i gets the text of i + 1, so the headers run from 1 to
                ' intTotalNoOfAnalysisLines.
                fpLineByLine.Sheets(0).RowHeader.Cells(intRowArrayCount, 0).Value = "" & intRowArrayCount + 1
            Next

        End If
    End Sub

    ''' <summary>
    ''' subLineByLine is an edge detector over one raw column. A 1 seen while idle starts a pulse
    ''' and writes its onset; the next 0 ends it and writes offset and duration, and only then does
    ''' the output row advance. Times come from raw column 20 divided by 1000 and are stored as text
    ''' with two decimals. Values other than 0 or 1 change nothing, and an empty cell converts to 0.
    ''' </summary>
    Private Sub subLineByLine(ByVal intRawStartLine As Integer, ByVal intStartLine As Integer)
        Dim booLinePreviousState, booLineChange As Boolean
        Dim intLineData As Integer
        ' intRowCounter counts completed pulses and is the row being written; intEventDataRowArray
        ' counts started pulses. While a pulse is open the second is one more than the first, so
        ' the onset row always lies below the row count ensured just before it is written.
        Dim intRowCounter, intEventDataRowArray As Integer
        Dim lngPreviousOnset, lngOffSet As Integer
        Dim intRawDataRowCount, intLoop As Integer
        Dim strOnSet, strOffSet, strDuration As String

        booLinePreviousState = False
        booLineChange = False
        intRowCounter = 0
        intEventDataRowArray = 0
        intRawDataRowCount = frmRawData.fpRawData.Sheets(0).RowCount

        For intLoop = 0 To intRawDataRowCount - 1 Step 1
            ' The raw sheet uses the line index directly as its column, with one row per sample in
            ' time order.
            intLineData = frmRawData.fpRawData.Sheets(0).Cells(intLoop, intRawStartLine).Value

            ' The booLineChange test makes a run of consecutive 1 samples count as one pulse; only
            ' the first 1 after a 0, or at the very start, records an onset.
            If intLineData = 1 And booLineChange = False Then
                intEventDataRowArray += 1
                ' lngEventsLoaded accumulates across all lines of this analysis, since only
                ' Analyze resets it.
                lngEventsLoaded += 1
                ' RowCount is raised only when this line has more pulses than any earlier line.
                ' For example, if earlier lines reached 5 pulses, this line's 6th onset sets
                ' RowCount to 6, while its first five reuse existing rows.
                If intEventDataRowArray > intTotalNoOfAnalysisLines Then
                    'Add row to analysis spreadsheet if required
                    fpLineByLine.Sheets(0).RowCount = intEventDataRowArray
                    intTotalNoOfAnalysisLines = intEventDataRowArray
                End If

                'Setup on/off cell read and write variables
                lngPreviousOnset = intLoop
                ' For example, a column 20 value of 12346 gives 12.346, stored as the text
                ' "12.35".
                strOnSet = FormatNumber((frmRawData.fpRawData.Sheets(0).Cells(lngPreviousOnset, 20).Value) / 1000, 2)

                'Write to analysis sheet
                fpLineByLine.Sheets(0).Cells(intRowCounter, intStartLine).Value = strOnSet

                ' From here until a 0 arrives, further 1 samples are ignored and the onset sample
                ' row stays in lngPreviousOnset for the duration.
                booLineChange = True
            End If

            ' A 0 while idle is ignored, so a capture that starts low adds nothing until the first
            ' 1.
            If intLineData = 0 And booLineChange = True Then
                lngOffSet = intLoop
                ' The offset is the time of the first 0 sample after the pulse, not of the last 1.
                strOffSet = FormatNumber((frmRawData.fpRawData.Sheets(0).Cells(lngOffSet, 20).Value) / 1000, 2)
                fpLineByLine.Sheets(0).Cells(intRowCounter, intStartLine + 1).Value = strOffSet

                booLineChange = False

                'Write duration to analysis sheet
                strDuration = FormatNumber((frmRawData.fpRawData.Sheets(0).Cells(lngOffSet, 20).Value - frmRawData.fpRawData.Sheets(0).Cells(lngPreviousOnset, 20).Value) / 1000, 2)
                fpLineByLine.Sheets(0).Cells(intRowCounter, intStartLine + 2).Value = strDuration

                ' The row advances only here, so a pulse still high at the last sample keeps its
                ' onset in this row with a blank offset and duration, and it is not included in
                ' the count stored below.
                intRowCounter = intRowCounter + 1

            End If
        Next

        'Make register of number of line data points saved in intDataPointCounter array
        intDataPointCounter(intRawStartLine) = intRowCounter

    End Sub

    ''' <summary>
    ''' subLineByLine_ORIGINAL3 scans like subLineByLine but starts intEventDataRowArray at 1 and
    ''' updates intTotalNoOfAnalysisLines only after the loop. Trace from a total of 0 with three
    ''' pulses: the count goes 2, 3, 4; RowCount is set to each in turn; and the total ends at 4.
    ''' </summary>
    Private Sub subLineByLine_ORIGINAL3(ByVal intRawStartLine As Integer, ByVal intStartLine As Integer)
        Dim booLinePreviousState, booLineChange As Boolean
        Dim intLineData As Integer
        Dim intRowCounter, intEventDataRowArray As Integer
        Dim lngPreviousOnset, lngOffSet As Integer
        Dim intRawDataRowCount, intLoop As Integer
        Dim strOnSet, strOffSet, strDuration As String

        booLinePreviousState = False
        booLineChange = False
        intRowCounter = 0
        intEventDataRowArray = 1
        intRawDataRowCount = frmRawData.fpRawData.Sheets(0).RowCount

        For intLoop = 0 To intRawDataRowCount - 1 Step 1
            intLineData = frmRawData.fpRawData.Sheets(0).Cells(intLoop, intRawStartLine).Value

            If intLineData = 1 And booLineChange = False Then
                intEventDataRowArray += 1
                lngEventsLoaded += 1
                ' The total is not updated inside the loop, so each onset beyond the old total
                ' sets RowCount again.
                If intEventDataRowArray > intTotalNoOfAnalysisLines Then
                    'Add row to analysis spreadsheet if required
                    fpLineByLine.Sheets(0).RowCount = intEventDataRowArray
                End If

                'Setup on/off cell read and write variables
                lngPreviousOnset = intLoop
                strOnSet = FormatNumber((frmRawData.fpRawData.Sheets(0).Cells(lngPreviousOnset, 20).Value) / 1000, 2)

                'Write to analysis sheet
                fpLineByLine.Sheets(0).Cells(intRowCounter, intStartLine).Value = strOnSet

                booLineChange = True
            End If

            If intLineData = 0 And booLineChange = True Then
                lngOffSet = intLoop
                strOffSet = FormatNumber((frmRawData.fpRawData.Sheets(0).Cells(lngOffSet, 20).Value) / 1000, 2)
                fpLineByLine.Sheets(0).Cells(intRowCounter, intStartLine + 1).Value = strOffSet

                booLineChange = False

                'Write duration to analysis sheet
                strDuration = FormatNumber((frmRawData.fpRawData.Sheets(0).Cells(lngOffSet, 20).Value - frmRawData.fpRawData.Sheets(0).Cells(lngPreviousOnset, 20).Value) / 1000, 2)
                fpLineByLine.Sheets(0).Cells(intRowCounter, intStartLine + 2).Value = strDuration

                intRowCounter = intRowCounter + 1

            End If
        Next

        'Make register of number of line data points saved in intDataPointCounter array
        intDataPointCounter(intRawStartLine) = intRowCounter

        ' The largest count reached, including the starting 1, becomes the new total.
        If intEventDataRowArray > intTotalNoOfAnalysisLines Then
            intTotalNoOfAnalysisLines = intEventDataRowArray
        End If

    End Sub


    ''' <summary>
    ''' subLineByLine_ORIGINAL2 runs the same edge detection on sprRawData and sprLineByLine, whose
    ''' Item indexer takes the column first and then the row. It adds one row per onset beyond the
    ''' total with Rows.Add, and the loop runs to RowCount - 2, so the last row of sprRawData is not
    ''' scanned.
    ''' </summary>
    Private Sub subLineByLine_ORIGINAL2(ByVal intRawStartLine As Integer, ByVal intStartLine As Integer)
        Dim booLinePreviousState, booLineChange As Boolean
        Dim intLineData As Integer
        Dim intRowCounter, intEventDataRowArray As Integer
        Dim lngPreviousOnset, lngOffSet As Integer
        Dim intRawDataRowCount, intLoop As Integer
        Dim strOnSet, strOffSet, strDuration As String

        booLinePreviousState = False
        booLineChange = False
        intRowCounter = 0
        intEventDataRowArray = 1

        ' Any exception in the scan shows a memory message listing the capture totals, and End
        ' then stops the whole application immediately.
        Try
            intRawDataRowCount = frmRawData.sprRawData.RowCount - 2

            For intLoop = 0 To intRawDataRowCount Step 1
                intLineData = frmRawData.sprRawData.Item(intRawStartLine, intLoop).Value

                If intLineData = 1 And booLineChange = False Then
                    intEventDataRowArray += 1
                    lngEventsLoaded += 1
                    If intEventDataRowArray > intTotalNoOfAnalysisLines Then
                        'Add row to analysis spreadsheet if required
                        sprLineByLine.Rows.Add()
                    End If

                    'Setup on/off cell read and write variables
                    lngPreviousOnset = intLoop
                    ' Column 20 of sprRawData holds the time, as in fpRawData.
                    strOnSet = FormatNumber((frmRawData.sprRawData.Item(20, lngPreviousOnset).Value) / 1000, 2)

                    'Write to analysis sheet
                    sprLineByLine.Item(intStartLine, intRowCounter).Value = strOnSet

                    booLineChange = True
                End If

                If intLineData = 0 And booLineChange = True Then
                    lngOffSet = intLoop
                    strOffSet = FormatNumber((frmRawData.sprRawData.Item(20, lngOffSet).Value) / 1000, 2)
                    sprLineByLine.Item(intStartLine + 1, intRowCounter).Value = strOffSet

                    booLineChange = False

                    'Write duration to analysis sheet
                    strDuration = FormatNumber((frmRawData.sprRawData.Item(20, lngOffSet).Value - frmRawData.sprRawData.Item(20, lngPreviousOnset).Value) / 1000, 2)
                    sprLineByLine.Item(intStartLine + 2, intRowCounter).Value = strDuration

                    intRowCounter = intRowCounter + 1

                End If
            Next

        Catch ex As Exception
            MessageBox.Show("The captured data you are attempting to display is too large for the memory available." & ControlChars.NewLine & ControlChars.NewLine & "Line changes: " & lngLastEventsDetected & ControlChars.NewLine & "Samples: " & lngLastSamplesTaken & ControlChars.NewLine & "Seconds: " & lngLastCaptureRuntime & ControlChars.NewLine & ControlChars.NewLine & "Loaded line changes: " & lngEventsLoaded, "Available Memory Full", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End
        End Try

        'Make register of number of line data points saved in intDataPointCounter array
        intDataPointCounter(intRawStartLine) = intRowCounter

        If intEventDataRowArray > intTotalNoOfAnalysisLines Then
            intTotalNoOfAnalysisLines = intEventDataRowArray
        End If

    End Sub
    ''' <summary>
    ''' subLineByLine_ORIGINAL matches subLineByLine_ORIGINAL2 without the Try block and without
    ''' adding to lngEventsLoaded.
    ''' </summary>
    Private Sub subLineByLine_ORIGINAL(ByVal intRawStartLine As Integer, ByVal intStartLine As Integer)
        Dim booLinePreviousState, booLineChange As Boolean
        Dim intLineData As Integer
        Dim intRowCounter, intEventDataRowArray As Integer
        Dim lngPreviousOnset, lngOffSet As Integer
        Dim intRawDataRowCount, intLoop As Integer
        Dim strOnSet, strOffSet, strDuration As String

        booLinePreviousState = False
        booLineChange = False
        intRowCounter = 0
        intEventDataRowArray = 1
        intRawDataRowCount = frmRawData.sprRawData.RowCount - 2

        ' The bound RowCount - 2 is inclusive, so the last sprRawData row is skipped here as well.
        For intLoop = 0 To intRawDataRowCount Step 1
            intLineData = frmRawData.sprRawData.Item(intRawStartLine, intLoop).Value

            If intLineData = 1 And booLineChange = False Then
                intEventDataRowArray += 1
                If intEventDataRowArray > intTotalNoOfAnalysisLines Then
                    'Add row to analysis spreadsheet if required
                    sprLineByLine.Rows.Add()
                End If

                'Setup on/off cell read and write variables
                lngPreviousOnset = intLoop
                strOnSet = FormatNumber((frmRawData.sprRawData.Item(20, lngPreviousOnset).Value) / 1000, 2)

                'Write to analysis sheet
                sprLineByLine.Item(intStartLine, intRowCounter).Value = strOnSet

                booLineChange = True
            End If

            If intLineData = 0 And booLineChange = True Then
                lngOffSet = intLoop
                strOffSet = FormatNumber((frmRawData.sprRawData.Item(20, lngOffSet).Value) / 1000, 2)
                sprLineByLine.Item(intStartLine + 1, intRowCounter).Value = strOffSet

                booLineChange = False

                'Write duration to analysis sheet
                strDuration = FormatNumber((frmRawData.sprRawData.Item(20, lngOffSet).Value - frmRawData.sprRawData.Item(20, lngPreviousOnset).Value) / 1000, 2)
                sprLineByLine.Item(intStartLine + 2, intRowCounter).Value = strDuration

                intRowCounter = intRowCounter + 1

            End If
        Next

        'Make register of number of line data points saved in intDataPointCounter array
        intDataPointCounter(intRawStartLine) = intRowCounter

        If intEventDataRowArray > intTotalNoOfAnalysisLines Then
            intTotalNoOfAnalysisLines = intEventDataRowArray
        End If

    End Sub

    Private Sub subLineByLineTTLe(ByVal intRawStartLine As Integer, ByVal intStartLine As Integer)
        Dim booLinePreviousState, booLineChange As Boolean
        Dim intLineData As Integer
        Dim intRowCounter, intEventDataRowArray As Integer
        Dim lngPreviousOnset, lngOffSet As Integer
        Dim intRawDataRowCount, intLoop As Integer
        Dim strOnSet, strOffSet, strDuration As String

        booLinePreviousState = False
        booLineChange = False
        intRowCounter = 0
        ' Starting at 1 means that once this line passes the total, RowCount is raised to one more
        ' than the pulses seen so far (4 rows for 3 pulses), and the total itself is updated after
        ' the loop.
        intEventDataRowArray = 1
        intRawDataRowCount = frmRawData.fpRawDataTTL.Sheets(0).RowCount

        For intLoop = 0 To intRawDataRowCount - 1 Step 1
            ' TTLe line n is column n of fpRawDataTTL, one row per TTLe sample.
            intLineData = frmRawData.fpRawDataTTL.Sheets(0).Cells(intLoop, intRawStartLine).Value

            If intLineData = 1 And booLineChange = False Then
                intEventDataRowArray += 1
                lngEventsLoaded += 1
                If intEventDataRowArray > intTotalNoOfAnalysisLines Then
                    'Add row to analysis spreadsheet if required
                    fpLineByLine.Sheets(0).RowCount = intEventDataRowArray
                End If

                'Setup on/off cell read and write variables
                lngPreviousOnset = intLoop
                ' fpRawDataTTL keeps its times in column 16, not 20 as in fpRawData, and they are
                ' scaled by 1000 the same way.
                strOnSet = FormatNumber((frmRawData.fpRawDataTTL.Sheets(0).Cells(lngPreviousOnset, 16).Value) / 1000, 2)

                'Write to analysis sheet
                fpLineByLine.Sheets(0).Cells(intRowCounter, intStartLine + 60).Value = strOnSet

                booLineChange = True
            End If

            ' A pulse still high at the end of the TTLe capture keeps only its onset, as in
            ' subLineByLine.
            If intLineData = 0 And booLineChange = True Then
                lngOffSet = intLoop
                strOffSet = FormatNumber((frmRawData.fpRawDataTTL.Sheets(0).Cells(lngOffSet, 16).Value) / 1000, 2)
                fpLineByLine.Sheets(0).Cells(intRowCounter, intStartLine + 60 + 1).Value = strOffSet

                booLineChange = False

                'Write duration to analysis sheet
                strDuration = FormatNumber((frmRawData.fpRawDataTTL.Sheets(0).Cells(lngOffSet, 16).Value - frmRawData.fpRawDataTTL.Sheets(0).Cells(lngPreviousOnset, 16).Value) / 1000, 2)
                fpLineByLine.Sheets(0).Cells(intRowCounter, intStartLine + 60 + 2).Value = strDuration

                intRowCounter = intRowCounter + 1

            End If
        Next

        'Make register of number of line data points saved in intDataPointCounter array
        intDataPointCounter(intRawStartLine + 20) = intRowCounter

        ' This raises the shared total only if this TTLe line started more pulses than any line so
        ' far.
        If intEventDataRowArray > intTotalNoOfAnalysisLines Then
            intTotalNoOfAnalysisLines = intEventDataRowArray
        End If

    End Sub
    ''' <summary>
    ''' subLineByLineTTLe_ORIGINAL does the same on sprRawDataTTL and sprLineByLine, indexing column
    ''' first, skipping the last raw row and not adding to lngEventsLoaded.
    ''' </summary>
    Private Sub subLineByLineTTLe_ORIGINAL(ByVal intRawStartLine As Integer, ByVal intStartLine As Integer)
        Dim booLinePreviousState, booLineChange As Boolean
        Dim intLineData As Integer
        Dim intRowCounter, intEventDataRowArray As Integer
        Dim lngPreviousOnset, lngOffSet As Integer
        Dim intRawDataRowCount, intLoop As Integer
        Dim strOnSet, strOffSet, strDuration As String

        booLinePreviousState = False
        booLineChange = False
        intRowCounter = 0
        intEventDataRowArray = 1
        intRawDataRowCount = frmRawData.sprRawDataTTL.RowCount - 2

        ' The bound RowCount - 2 is inclusive, so the last row of sprRawDataTTL is not scanned.
        For intLoop = 0 To intRawDataRowCount Step 1
            intLineData = frmRawData.sprRawDataTTL.Item(intRawStartLine, intLoop).Value

            If intLineData = 1 And booLineChange = False Then
                intEventDataRowArray += 1
                If intEventDataRowArray > intTotalNoOfAnalysisLines Then
                    'Add row to analysis spreadsheet if required
                    sprLineByLine.Rows.Add()
                End If

                'Setup on/off cell read and write variables
                lngPreviousOnset = intLoop
                strOnSet = FormatNumber((frmRawData.sprRawDataTTL.Item(16, lngPreviousOnset).Value) / 1000, 2)

                'Write to analysis sheet
                sprLineByLine.Item(intStartLine + 60, intRowCounter).Value = strOnSet

                booLineChange = True
            End If

            If intLineData = 0 And booLineChange = True Then
                lngOffSet = intLoop
                strOffSet = FormatNumber((frmRawData.sprRawDataTTL.Item(16, lngOffSet).Value) / 1000, 2)
                sprLineByLine.Item(intStartLine + 60 + 1, intRowCounter).Value = strOffSet

                booLineChange = False

                'Write duration to analysis sheet
                strDuration = FormatNumber((frmRawData.sprRawDataTTL.Item(16, lngOffSet).Value - frmRawData.sprRawDataTTL.Item(16, lngPreviousOnset).Value) / 1000, 2)
                sprLineByLine.Item(intStartLine + 60 + 2, intRowCounter).Value = strDuration

                intRowCounter = intRowCounter + 1

            End If
        Next

        'Make register of number of line data points saved in intDataPointCounter array
        intDataPointCounter(intRawStartLine + 20) = intRowCounter

        If intEventDataRowArray > intTotalNoOfAnalysisLines Then
            intTotalNoOfAnalysisLines = intEventDataRowArray
        End If

    End Sub

    ''' <summary>
    ''' OptoCorrection trims the offset of each enabled opto or mic line in fpLineByLine. For the
    ''' BBTKv2 modes, the state of frmMain's Save menu item picks the opto flags: booOpto when it is
    ''' enabled, booRTLOpto when not. The mic flags and the mBBTKv2 branch read the same flags
    ''' either way. It relies on intTotalNoOfAnalysisLines from Analyze, and each call subtracts
    ''' again, so two calls on one analysis shift offsets twice.
    ''' </summary>
    Public Sub OptoCorrection()
        'Apply opto blocking correction

        If frmMain.SaveToolStripMenuItem.Enabled = True Then
            ' The status text is the same in both branches of the menu test.
            frmMain.lblStatusBarText.Text = "Applying opto blocking and mic smoothing"
            frmMain.lblStatusBarText.Invalidate()
            Application.DoEvents()

            If strJALROTECMode = "BBTKv2ELITE" Or strJALROTECMode = "BBTKv2PRO" Or strJALROTECMode = "BBTKv2ENTRY" Then
                If booOpto1CorrectionOn = True Then OptoLineToCorrect(21, 22, 23)
                If booOpto2CorrectionOn = True Then OptoLineToCorrect(18, 19, 20)
                If booOpto3CorrectionOn = True Then OptoLineToCorrect(15, 16, 17)
                If booOpto4CorrectionOn = True Then OptoLineToCorrect(12, 13, 14)
                If booAudio2CorrectionOn = True Then AudioLineToCorrect(30, 31, 32)
                If booAudio1CorrectionOn = True Then AudioLineToCorrect(33, 34, 35)
            End If

            ' mBBTKv2 has only two optos, so the Opto 3 and Opto 4 flags are not read in this
            ' mode.
            If strJALROTECMode = "mBBTKv2" Then
                ' In mBBTKv2 mode Opto 2 is columns 24 to 26 and Opto 1 columns 27 to 29.
                If booOpto1CorrectionOn = True Then OptoLineToCorrect(27, 28, 29)
                If booOpto2CorrectionOn = True Then OptoLineToCorrect(24, 25, 26)
                If booAudio2CorrectionOn = True Then AudioLineToCorrect(30, 31, 32)
                If booAudio1CorrectionOn = True Then AudioLineToCorrect(33, 34, 35)
            End If

        Else

            'Apply opto blocking correction + mic smoothing
            frmMain.lblStatusBarText.Text = "Applying opto blocking and mic smoothing"
            frmMain.lblStatusBarText.Invalidate()
            Application.DoEvents()

            ' Only the opto flags differ from the branch above: booRTLOpto1 to 4 replace booOpto1
            ' to 4, while the mic flags stay the same.
            If strJALROTECMode = "BBTKv2ELITE" Or strJALROTECMode = "BBTKv2PRO" Or strJALROTECMode = "BBTKv2ENTRY" Then
                If booRTLOpto1CorrectionOn = True Then OptoLineToCorrect(21, 22, 23)
                If booRTLOpto2CorrectionOn = True Then OptoLineToCorrect(18, 19, 20)
                If booRTLOpto3CorrectionOn = True Then OptoLineToCorrect(15, 16, 17)
                If booRTLOpto4CorrectionOn = True Then OptoLineToCorrect(12, 13, 14)
                If booAudio2CorrectionOn = True Then AudioLineToCorrect(30, 31, 32)
                If booAudio1CorrectionOn = True Then AudioLineToCorrect(33, 34, 35)
            End If

            ' This is identical to the mBBTKv2 branch above, so the menu state makes no difference
            ' in that mode.
            If strJALROTECMode = "mBBTKv2" Then
                If booOpto1CorrectionOn = True Then OptoLineToCorrect(27, 28, 29)
                If booOpto2CorrectionOn = True Then OptoLineToCorrect(24, 25, 26)
                If booAudio2CorrectionOn = True Then AudioLineToCorrect(30, 31, 32)
                If booAudio1CorrectionOn = True Then AudioLineToCorrect(33, 34, 35)
            End If

        End If

    End Sub
    ''' <summary>
    ''' OptoLineToCorrect subtracts intOptoBlockingCorrection from each offset in one column triple,
    ''' recomputes the duration from the onset and the new offset, and keeps the pulse only if the
    ''' duration stays above 0. Kept pulses are packed upward in place: row r is read and written to
    ''' row intAnalysisRowCounter, which never passes r, so no unread row is overwritten. With a
    ''' correction of 1, 10.00 to 10.50 becomes -0.50 and is dropped, while 20.00 to 22.00 becomes
    ''' 21.00 with duration 1.00.
    ''' </summary>
    Public Sub OptoLineToCorrect(ByVal intOnsetCol As Integer, ByVal intOffsetCol As Integer, ByVal intDurationCol As Integer)

        Dim intAnalysisRowCounter, intRowCounter As Integer
        Dim strLineData As String
        Dim dblOnset, dblOffset, dblDuration As Double

        'Initialise intAnalysisRowCounter to 0
        intAnalysisRowCounter = 0

        'Loop through analysis sheet data rows
        For intRowCounter = 0 To intTotalNoOfAnalysisLines - 1 Step 1
            'Loop through data in analysis sheet
            strLineData = ""
            ' An empty or never-set cell compares equal to "" and ends the scan. Rows are filled
            ' from the top, so the first blank marks the end, and a pulse still open at the end of
            ' the capture has a blank duration and stops the scan there.
            strLineData = fpLineByLine.Sheets(0).Cells(intRowCounter, intDurationCol).Value

            If strLineData = "" Then
                'Exit the loop if no duration data present
                Exit For

            Else
                'get and set data to local variables
                'Note: the following code fixes a bug whereby value format is not recognised as a double value
                dblOnset = CDbl(fpLineByLine.Sheets(0).Cells(intRowCounter, intOnsetCol).Value)

                ' The stored values are FormatNumber text, so CDbl converts them back to Double
                ' before the arithmetic.
                dblOffset = CDbl(fpLineByLine.Sheets(0).Cells(intRowCounter, intOffsetCol).Value)

                dblDuration = CDbl(fpLineByLine.Sheets(0).Cells(intRowCounter, intDurationCol).Value)

                ' The correction is subtracted in the sheet's units (raw time divided by 1000), so
                ' a value of 2 moves an offset of 15.40 to 13.40.
                dblOffset = dblOffset - intOptoBlockingCorrection

                'Recalculate line duration
                dblDuration = dblOffset - dblOnset

                ' A duration of exactly 0 is dropped as well.
                If dblDuration > 0 Then
                    'Copy new line change data from intRowCounter back into analysis sheet
                    fpLineByLine.Sheets(0).Cells(intAnalysisRowCounter, intOnsetCol).Value = FormatNumber(dblOnset, 2)
                    ' Writing to the packed row rather than row r is what closes the gaps left by
                    ' dropped pulses.
                    fpLineByLine.Sheets(0).Cells(intAnalysisRowCounter, intOffsetCol).Value = FormatNumber(dblOffset, 2)
                    fpLineByLine.Sheets(0).Cells(intAnalysisRowCounter, intDurationCol).Value = FormatNumber(dblDuration, 2)

                    'Increment counter
                    intAnalysisRowCounter += 1

                Else
                    'Delete line data
                    fpLineByLine.Sheets(0).Cells(intAnalysisRowCounter, intOnsetCol).Value = ""
                    ' This clears the next free slot; a later kept pulse may fill it again, and
                    ' the tail loop below blanks whatever remains.
                    fpLineByLine.Sheets(0).Cells(intAnalysisRowCounter, intOffsetCol).Value = ""
                    fpLineByLine.Sheets(0).Cells(intAnalysisRowCounter, intDurationCol).Value = ""

                End If

            End If

        Next

        'Update data point counter for output use later on
        If intOnsetCol = 12 Then intDataPointCounter(4) = intAnalysisRowCounter
        ' The counter index is the line index, onset column \ 3: 12 gives 4 (Opto 4), up to 27
        ' giving 9 (mBBTKv2 Opto 1). The count excludes dropped pulses and replaces the one
        ' subLineByLine stored.
        If intOnsetCol = 15 Then intDataPointCounter(5) = intAnalysisRowCounter
        If intOnsetCol = 18 Then intDataPointCounter(6) = intAnalysisRowCounter
        If intOnsetCol = 21 Then intDataPointCounter(7) = intAnalysisRowCounter
        If intOnsetCol = 24 Then intDataPointCounter(8) = intAnalysisRowCounter
        If intOnsetCol = 27 Then intDataPointCounter(9) = intAnalysisRowCounter

        'Delete remaining cell data from analysis sheet
        For intRowCounter = intAnalysisRowCounter To intTotalNoOfAnalysisLines - 1
            ' Rows from the packed count to the end are blanked, clearing the leftovers of moved
            ' or dropped pulses and any onset of a pulse still open at the end of the capture.
            fpLineByLine.Sheets(0).Cells(intRowCounter, intOnsetCol).Value = ""
            fpLineByLine.Sheets(0).Cells(intRowCounter, intOffsetCol).Value = ""
            fpLineByLine.Sheets(0).Cells(intRowCounter, intDurationCol).Value = ""

        Next

    End Sub

    ''' <summary>
    ''' OptoLineToCorrect_ORIGINAL performs the same packing on sprLineByLine, indexed column first,
    ''' and records counts only for onset columns 12 to 21.
    ''' </summary>
    Public Sub OptoLineToCorrect_ORIGINAL(ByVal intOnsetCol As Integer, ByVal intOffsetCol As Integer, ByVal intDurationCol As Integer)

        Dim intAnalysisRowCounter, intRowCounter As Integer
        Dim strLineData As String
        Dim dblOnset, dblOffset, dblDuration As Double

        'Initialise intAnalysisRowCounter to 0
        intAnalysisRowCounter = 0

        'Loop through analysis sheet data rows
        For intRowCounter = 0 To intTotalNoOfAnalysisLines - 1 Step 1
            'Loop through data in analysis sheet
            strLineData = ""
            ' An unset DataGridView cell value also compares equal to "" and ends the scan.
            strLineData = sprLineByLine.Item(intDurationCol, intRowCounter).Value

            If strLineData = "" Then
                'Exit the loop if no duration data present
                Exit For

            Else
                'get and set data to local variables
                dblOnset = CDbl(sprLineByLine.Item(intOnsetCol, intRowCounter).Value)

                dblOffset = CDbl(sprLineByLine.Item(intOffsetCol, intRowCounter).Value)

                dblDuration = CDbl(sprLineByLine.Item(intDurationCol, intRowCounter).Value)

                ' Same offset shift as OptoLineToCorrect; onset is left untouched.
                dblOffset = dblOffset - intOptoBlockingCorrection

                'Recalculate line duration
                dblDuration = dblOffset - dblOnset

                If dblDuration > 0 Then
                    'Copy new line change data from intRowCounter back into analysis sheet
                    sprLineByLine.Item(intOnsetCol, intAnalysisRowCounter).Value = FormatNumber(dblOnset, 2)
                    sprLineByLine.Item(intOffsetCol, intAnalysisRowCounter).Value = FormatNumber(dblOffset, 2)
                    sprLineByLine.Item(intDurationCol, intAnalysisRowCounter).Value = FormatNumber(dblDuration, 2)

                    'Increment counter
                    intAnalysisRowCounter += 1

                Else
                    'Delete line data
                    sprLineByLine.Item(intOnsetCol, intAnalysisRowCounter).Value = ""
                    sprLineByLine.Item(intOffsetCol, intAnalysisRowCounter).Value = ""
                    sprLineByLine.Item(intDurationCol, intAnalysisRowCounter).Value = ""

                End If

            End If

        Next

        'Update data point counter for output use later on
        If intOnsetCol = 12 Then intDataPointCounter(4) = intAnalysisRowCounter
        If intOnsetCol = 15 Then intDataPointCounter(5) = intAnalysisRowCounter
        If intOnsetCol = 18 Then intDataPointCounter(6) = intAnalysisRowCounter
        If intOnsetCol = 21 Then intDataPointCounter(7) = intAnalysisRowCounter

        'Delete remaining cell data from analysis sheet
        For intRowCounter = intAnalysisRowCounter To intTotalNoOfAnalysisLines - 1
            ' The tail from the packed count onward is blanked, as in OptoLineToCorrect.
            sprLineByLine.Item(intOnsetCol, intRowCounter).Value = ""
            sprLineByLine.Item(intOffsetCol, intRowCounter).Value = ""
            sprLineByLine.Item(intDurationCol, intRowCounter).Value = ""

        Next

    End Sub
    ''' <summary>
    ''' AudioLineToCorrect is the mic counterpart of OptoLineToCorrect: the same packing and
    ''' dropping, but it subtracts intAudioBlockingCorrection and stores its count at
    ''' intDataPointCounter(10) for onset column 30 or intDataPointCounter(11) for onset column 33.
    ''' </summary>
    Public Sub AudioLineToCorrect(ByVal intOnsetCol As Integer, ByVal intOffsetCol As Integer, ByVal intDurationCol As Integer)

        Dim intAnalysisRowCounter, intRowCounter As Integer
        Dim strLineData As String
        Dim dblOnset, dblOffset, dblDuration As Double

        'Initialise intAnalysisRowCounter to 0
        intAnalysisRowCounter = 0

        'Loop through analysis sheet data rows
        For intRowCounter = 0 To intTotalNoOfAnalysisLines - 1 Step 1
            'Loop through data in analysis sheet
            strLineData = ""
            ' The first blank duration ends the scan, so only complete mic pulses are adjusted.
            strLineData = fpLineByLine.Sheets(0).Cells(intRowCounter, intDurationCol).Value

            If strLineData = "" Then
                'Exit the loop if no duration data present
                Exit For

            Else
                'get and set data to local variables
                'Note: the following code fixes a bug whereby value format is not recognised as a double value
                dblOnset = CDbl(fpLineByLine.Sheets(0).Cells(intRowCounter, intOnsetCol).Value)

                dblOffset = CDbl(fpLineByLine.Sheets(0).Cells(intRowCounter, intOffsetCol).Value)

                dblDuration = CDbl(fpLineByLine.Sheets(0).Cells(intRowCounter, intDurationCol).Value)

                ' Only the offset moves: with a correction of 1, a mic pulse from 5.00 to 5.30
                ' ends at 4.30 with duration -0.70 and is removed.
                dblOffset = dblOffset - intAudioBlockingCorrection

                'Recalculate line duration
                dblDuration = dblOffset - dblOnset

                ' Kept pulses move up to the next free row, keeping their order.
                If dblDuration > 0 Then
                    'Copy new line change data from intRowCounter back into analysis sheet
                    fpLineByLine.Sheets(0).Cells(intAnalysisRowCounter, intOnsetCol).Value = FormatNumber(dblOnset, 2)
                    fpLineByLine.Sheets(0).Cells(intAnalysisRowCounter, intOffsetCol).Value = FormatNumber(dblOffset, 2)
                    fpLineByLine.Sheets(0).Cells(intAnalysisRowCounter, intDurationCol).Value = FormatNumber(dblDuration, 2)

                    'Increment counter
                    intAnalysisRowCounter += 1

                Else
                    'Delete line data
                    fpLineByLine.Sheets(0).Cells(intAnalysisRowCounter, intOnsetCol).Value = ""
                    fpLineByLine.Sheets(0).Cells(intAnalysisRowCounter, intOffsetCol).Value = ""
                    fpLineByLine.Sheets(0).Cells(intAnalysisRowCounter, intDurationCol).Value = ""

                End If

            End If

        Next

        'Update data point counter for output use later on
        If intOnsetCol = 30 Then intDataPointCounter(10) = intAnalysisRowCounter
        If intOnsetCol = 33 Then intDataPointCounter(11) = intAnalysisRowCounter

        'Delete remaining cell data from analysis sheet
        For intRowCounter = intAnalysisRowCounter To intTotalNoOfAnalysisLines - 1
            ' The tail is cleared exactly as in the opto version.
            fpLineByLine.Sheets(0).Cells(intRowCounter, intOnsetCol).Value = ""
            fpLineByLine.Sheets(0).Cells(intRowCounter, intOffsetCol).Value = ""
            fpLineByLine.Sheets(0).Cells(intRowCounter, intDurationCol).Value = ""
        Next

    End Sub


    ''' <summary>
    ''' AudioLineToCorrect_ORIGINAL does the same on sprLineByLine, indexed column first.
    ''' </summary>
    Public Sub AudioLineToCorrect_ORIGINAL(ByVal intOnsetCol As Integer, ByVal intOffsetCol As Integer, ByVal intDurationCol As Integer)

        Dim intAnalysisRowCounter, intRowCounter As Integer
        Dim strLineData As String
        Dim dblOnset, dblOffset, dblDuration As Double

        'Initialise intAnalysisRowCounter to 0
        intAnalysisRowCounter = 0

        'Loop through analysis sheet data rows
        For intRowCounter = 0 To intTotalNoOfAnalysisLines - 1 Step 1
            'Loop through data in analysis sheet
            strLineData = ""
            strLineData = sprLineByLine.Item(intDurationCol, intRowCounter).Value

            If strLineData = "" Then
                'Exit the loop if no duration data present
                Exit For

            Else
                'get and set data to local variables
                dblOnset = CDbl(sprLineByLine.Item(intOnsetCol, intRowCounter).Value)

                dblOffset = CDbl(sprLineByLine.Item(intOffsetCol, intRowCounter).Value)

                dblDuration = CDbl(sprLineByLine.Item(intDurationCol, intRowCounter).Value)

                ' Same offset-only shift by intAudioBlockingCorrection.
                dblOffset = dblOffset - intAudioBlockingCorrection

                'Recalculate line duration
                dblDuration = dblOffset - dblOnset

                If dblDuration > 0 Then
                    'Copy new line change data from intRowCounter back into analysis sheet
                    sprLineByLine.Item(intOnsetCol, intAnalysisRowCounter).Value = FormatNumber(dblOnset, 2)
                    sprLineByLine.Item(intOffsetCol, intAnalysisRowCounter).Value = FormatNumber(dblOffset, 2)
                    sprLineByLine.Item(intDurationCol, intAnalysisRowCounter).Value = FormatNumber(dblDuration, 2)

                    'Increment counter
                    intAnalysisRowCounter += 1

                Else
                    'Delete line data
                    sprLineByLine.Item(intOnsetCol, intAnalysisRowCounter).Value = ""
                    sprLineByLine.Item(intOffsetCol, intAnalysisRowCounter).Value = ""
                    sprLineByLine.Item(intDurationCol, intAnalysisRowCounter).Value = ""

                End If

            End If

        Next

        'Update data point counter for output use later on
        If intOnsetCol = 30 Then intDataPointCounter(10) = intAnalysisRowCounter
        If intOnsetCol = 33 Then intDataPointCounter(11) = intAnalysisRowCounter

        'Delete remaining cell data from analysis sheet
        For intRowCounter = intAnalysisRowCounter To intTotalNoOfAnalysisLines - 1
            sprLineByLine.Item(intOnsetCol, intRowCounter).Value = ""
            sprLineByLine.Item(intOffsetCol, intRowCounter).Value = ""
            sprLineByLine.Item(intDurationCol, intRowCounter).Value = ""
        Next

    End Sub

    Private Sub sprLineByLine_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles sprLineByLine.RowPostPaint

    End Sub

    ''' <summary>
    ''' Pressing g or G while the sheet has focus graphs the current selection, as the context menu
    ''' item does.
    ''' </summary>
    Private Sub fpLineByLine_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fpLineByLine.KeyPress
        If e.KeyChar = "g" Or e.KeyChar = "G" Then
            ShowLineChangeGraph()
        End If

    End Sub
    ''' <summary>
    ''' ShowLineChangeGraph hands one selected column to frmGraph through shared fields:
    ''' strGraphColumnHeader, intGraphDataSampleStart, intGraphDataMax, and dblYGraphData filled
    ''' from index 1 upward. It needs exactly one column and at least two rows, stops at the first
    ''' blank cell or after 10,000 values, and shows the same reselect warning for any exception
    ''' inside the Try.
    ''' </summary>
    Private Sub ShowLineChangeGraph()
        ' When several ranges are selected, only the first is used.
        Dim myRange As FarPoint.Win.Spread.Model.CellRange = fpLineByLine.ActiveSheet.GetSelection(0)
        ' These shared fields are reset before any check, so a rejected selection leaves them at
        ' 0.
        intGraphDataMax = 0
        intGraphDataSampleStart = 0
        Dim intGraphDataCount As Integer

        Try
            ' Selecting, for example, onset and offset together is refused, because the graph
            ' takes a single series.
            If myRange.ColumnCount > 1 Then
                MessageBox.Show("You should only select one column of data to graph. Please reselect.", "Data Selection Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            If myRange.RowCount < 2 Then
                MessageBox.Show("You need to select more data in order to produce a graph. Please reselect.", "Data Selection Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If

            ' The two-line header, for example "Opto 1" over "Duration", becomes "Opto 1
            ' Duration".
            strGraphColumnHeader = Replace(fpLineByLine.Sheets(0).ColumnHeader.Cells(0, myRange.Column).Text, ControlChars.NewLine, " ")

            ' Sheet rows are 0-based, so a selection starting at row 4 reports sample 5.
            intGraphDataSampleStart = myRange.Row + 1
            For i As Integer = myRange.Row To myRange.Row + myRange.RowCount - 1 Step 1
                ' The copy stops at the first empty cell, so a selection that runs past a line's
                ' last pulse graphs only its filled rows.
                If fpLineByLine.Sheets(0).Cells(i, myRange.Column).Text = "" Then Exit For
                intGraphDataMax = intGraphDataMax + 1
                intGraphDataCount = intGraphDataCount + 1
                ' The count is raised before the store, so index 1 is filled first and index 10000
                ' is the highest written, which dblYGraphData must be able to hold.
                dblYGraphData(intGraphDataCount) = fpLineByLine.Sheets(0).Cells(i, myRange.Column).Value
                ' The 10,000th value is stored before the loop stops, so intGraphDataMax is at
                ' most 10,000.
                If intGraphDataCount = 10000 Then
                    MessageBox.Show("More than 10,000 line changes have been selected. Only the first 10,000 will be graphed.", "Data Selection Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit For
                End If
            Next
            ' ShowDialog blocks until frmGraph closes, so this method returns only after the graph
            ' is dismissed.
            frmGraph.ShowDialog()
        Catch ex As Exception
            ' Any failure while reading the selection or opening the graph ends here with the
            ' reselect warning.
            MessageBox.Show("You need to select more data in order to produce a graph. Please reselect.", "Data Selection Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

    End Sub
    Private Sub GraphSelectedLineChangesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GraphSelectedLineChangesToolStripMenuItem.Click
        ShowLineChangeGraph()

    End Sub
    ''' <summary>
    ''' Copies the first selection to the clipboard with status text around the copy. It does
    ''' nothing when there is no selection range.
    ''' </summary>
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        Dim myRange As FarPoint.Win.Spread.Model.CellRange = fpLineByLine.ActiveSheet.GetSelection(0)
        If myRange Is Nothing Then Exit Sub
        frmMain.lblStatusBarText.Text = "Copying to clipboard..."
        frmMain.lblStatusBarText.Invalidate()
        Application.DoEvents()
        ' The range read above is added back as a selection before ClipboardCopy, which copies the
        ' selected cells with the All options.
        fpLineByLine.Sheets(0).AddSelection(myRange.Row, myRange.Column, myRange.RowCount, myRange.ColumnCount)
        fpLineByLine.Sheets(0).ClipboardCopy(ClipboardCopyOptions.All)
        ' The status text returns to Ready once the copy call finishes.
        frmMain.lblStatusBarText.Text = "Ready"
        frmMain.lblStatusBarText.Invalidate()
        Application.DoEvents()
    End Sub

End Class
