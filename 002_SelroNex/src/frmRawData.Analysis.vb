' Turns the fixed-width raw records in strRawData and strRawDataTTLe into two grids. Each grid
' gets one column per character of the record's leading digit field, then the 12-character time
' field in milliseconds and that time in seconds. It also gets the gap to the next record, in
' milliseconds and in seconds. Each of the three methods runs the same two passes, main records
' first and then TTLe records, updating the status text on frmMain and calling MainProgressBar
' once per record. The record arrays are read from index 1, and their counters intLineCounter and
' intLineCounterTTLe must be set before any method runs.
Partial Public Class frmRawData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds rows to sprRawData and sprRawDataTTL one at a time, then numbers the row headers in a
    ''' separate pass once every row exists. For TTLe records only characters 5 to 20 become digit
    ''' cells, so that grid has 16 digit columns with the time at column 16.
    ''' </summary>
    Public Sub Analyze_Raw_Data_From_Text_ORIGINAL4() 'OLD PROCEDURE
        Dim caption As String = ""
        Dim y As Integer
        Dim x As Long
        Dim f() As Integer
        Dim sngSeconds As Double
        Dim strTime As String
        Dim lngStartTime, lngStopTime As Long

        ' Slots 1 to 20 are used and slot 0 stays empty, so a slot index matches the 1-based
        ' character position given to Mid.
        ReDim f(20)

        frmMain.prgProgressBar.Maximum = 100
        frmMain.lblStatusBarText.Text = "Analysing raw data"
        frmMain.lblStatusBarText.Invalidate()
        ' Pumping messages here lets the new status text repaint before the long loop starts.
        Application.DoEvents()

        'Read delays
        sprRawData.Rows.Clear()
        sprRawDataTTL.Rows.Clear()
        For y = 1 To intLineCounter
            For x = 1 To 20
                Dim s As String = Mid(strRawData(y), x, 1)
                ' Each one-character string is converted implicitly to Integer, so the first 20
                ' characters of every record must be digits.
                f(x) = s
            Next x

            ' Columns 0 to 19 take the digits, and column 20 takes the 12 characters starting at
            ' character 21. Columns 21 to 23 are left empty here and filled in below.
            sprRawData.Rows.Add(Str(f(1)), Str(f(2)), Str(f(3)), Str(f(4)), Str(f(5)), Str(f(6)), Str(f(7)), Str(f(8)), _
                                                                        Str(f(9)), Str(f(10)), Str(f(11)), Str(f(12)), Str(f(13)), Str(f(14)), Str(f(15)), Str(f(16)), Str(f(17)), Str(f(18)), Str(f(19)), Str(f(20)), Mid(strRawData(y), 21, 12))

            'Write accumulated_time
            lngTotalRunTime = sprRawData.Item(20, y - 1).Value / 1000

            ' Column 22 holds this record's time in seconds to two decimals, so a time field of
            ' 2750 shows as 2.75.
            sngSeconds = sprRawData.Item(20, y - 1).Value / 1000
            strTime = FormatNumber(sngSeconds, 2)
            sprRawData.Item(22, y - 1).Value = strTime
            'write deltaT_ms
            If y > 1 Then
                lngStopTime = sprRawData.Item(20, y - 1).Value
                lngStartTime = sprRawData.Item(20, y - 2).Value
                ' Each gap is written on the earlier row of the pair, so the last row never gets
                ' columns 21 and 23. With times 1500 then 2750, the first row gets a gap of 1250
                ' ms and 1.25 s.
                sprRawData.Item(21, y - 2).Value = FormatNumber((lngStopTime - lngStartTime), 0)

                'Write deltaT_s
                Dim text2 As String = FormatNumber((lngStopTime - lngStartTime) / 1000, 2)
                sprRawData.Item(23, y - 2).Value = text2

            End If

            MainProgressBar(y, intLineCounter)

        Next y

        'Fill the row header with the linenumber
        For y = 1 To intLineCounter
            ' Header text is the 1-based record number, so header 1 labels grid row 0, which came
            ' from strRawData(1).
            sprRawData.Rows(y - 1).HeaderCell.Value = "" & y
        Next y

        'LET'S DO THE SAME WITH TTLe DATA
        frmMain.lblStatusBarText.Text = "Analysing raw TTLe data"
        frmMain.lblStatusBarText.Invalidate()
        Application.DoEvents()

        'Read delays
        sprRawDataTTL.Rows.Clear()
        For y = 1 To intLineCounterTTLe
            ' Characters 5 to 20 are shifted into slots 1 to 16. Slots 17 to 20 still hold the
            ' last main record's digits but are not read for this grid.
            For x = 5 To 20
                Dim s As String = Mid(strRawDataTTLe(y), x, 1)
                f(x - 4) = s
            Next x

            sprRawDataTTL.Rows.Add(Str(f(1)), Str(f(2)), Str(f(3)), Str(f(4)), Str(f(5)), Str(f(6)), Str(f(7)), Str(f(8)), _
                                                                        Str(f(9)), Str(f(10)), Str(f(11)), Str(f(12)), Str(f(13)), Str(f(14)), Str(f(15)), Str(f(16)), Mid(strRawDataTTLe(y), 21, 12))

            'Write accumulated_time
            lngTotalRunTime = sprRawDataTTL.Item(16, y - 1).Value / 1000

            ' Same layout shifted four columns left: time at 16, seconds at 18, the millisecond
            ' gap at 17 and the seconds gap at 19, each gap again on the earlier row.
            sngSeconds = sprRawDataTTL.Item(16, y - 1).Value / 1000
            strTime = FormatNumber(sngSeconds, 2)
            sprRawDataTTL.Item(18, y - 1).Value = strTime
            'write deltaT_ms
            If y > 1 Then
                lngStopTime = sprRawDataTTL.Item(16, y - 1).Value
                lngStartTime = sprRawDataTTL.Item(16, y - 2).Value
                sprRawDataTTL.Item(17, y - 2).Value = FormatNumber((lngStopTime - lngStartTime), 0)

                'Write deltaT_s
                Dim text2 As String = FormatNumber((lngStopTime - lngStartTime) / 1000, 2)
                sprRawDataTTL.Item(19, y - 2).Value = text2

            End If
        Next y

        'Fill the row header with the linenumber
        For y = 1 To intLineCounterTTLe
            sprRawDataTTL.Rows(y - 1).HeaderCell.Value = "" & y
        Next y


    End Sub

    ''' <summary>
    ''' Runs the same two passes as the method above. It calls MainProgressBar before each row
    ''' instead of after it and pumps messages after each row. It neither sets the progress maximum
    ''' nor pumps messages before the loops start.
    ''' </summary>
    Public Sub Analyze_Raw_Data_From_Text_ORIGINAL() 'OLD PROCEDURE
        Dim caption As String = ""
        Dim y As Integer
        Dim x As Long
        Dim f() As Integer
        Dim sngSeconds As Double
        Dim strTime As String
        Dim lngStartTime, lngStopTime As Long

        ReDim f(20)
        frmMain.lblStatusBarText.Text = "Analysing raw data"
        frmMain.lblStatusBarText.Invalidate()

        'Read delays
        sprRawData.Rows.Clear()
        sprRawDataTTL.Rows.Clear()
        For y = 1 To intLineCounter
            MainProgressBar(y, intLineCounter)
            For x = 1 To 20
                Dim s As String = Mid(strRawData(y), x, 1)
                f(x) = s
            Next x

            sprRawData.Rows.Add(Str(f(1)), Str(f(2)), Str(f(3)), Str(f(4)), Str(f(5)), Str(f(6)), Str(f(7)), Str(f(8)), _
                                                                        Str(f(9)), Str(f(10)), Str(f(11)), Str(f(12)), Str(f(13)), Str(f(14)), Str(f(15)), Str(f(16)), Str(f(17)), Str(f(18)), Str(f(19)), Str(f(20)), Mid(strRawData(y), 21, 12))

            'Write accumulated_time
            lngTotalRunTime = sprRawData.Item(20, y - 1).Value / 1000

            sngSeconds = sprRawData.Item(20, y - 1).Value / 1000
            strTime = FormatNumber(sngSeconds, 2)
            sprRawData.Item(22, y - 1).Value = strTime
            'write deltaT_ms
            If y > 1 Then
                lngStopTime = sprRawData.Item(20, y - 1).Value
                lngStartTime = sprRawData.Item(20, y - 2).Value
                sprRawData.Item(21, y - 2).Value = FormatNumber((lngStopTime - lngStartTime), 0)

                'Write deltaT_s
                Dim text2 As String = FormatNumber((lngStopTime - lngStartTime) / 1000, 2)
                sprRawData.Item(23, y - 2).Value = text2

            End If
            ' Pumping messages once per row keeps the window responsive while rows are being
            ' added.
            System.Windows.Forms.Application.DoEvents()

        Next y

        'Fill the row header with the linenumber
        For y = 1 To intLineCounter
            sprRawData.Rows(y - 1).HeaderCell.Value = "" & y
        Next y

        'LET'S DO THE SAME WITH TTLe DATA
        frmMain.lblStatusBarText.Text = "Analysing TTLe raw data"
        frmMain.lblStatusBarText.Invalidate()

        'Read delays
        sprRawDataTTL.Rows.Clear()
        For y = 1 To intLineCounterTTLe
            MainProgressBar(y, intLineCounterTTLe)
            ' All 20 characters are read, but only the first 16 become cells. The time is taken
            ' from character 17, so these TTLe records are read as 16 digits followed directly by
            ' the time.
            For x = 1 To 20
                Dim s As String = Mid(strRawDataTTLe(y), x, 1)
                f(x) = s
            Next x

            sprRawDataTTL.Rows.Add(Str(f(1)), Str(f(2)), Str(f(3)), Str(f(4)), Str(f(5)), Str(f(6)), Str(f(7)), Str(f(8)), _
                                                                        Str(f(9)), Str(f(10)), Str(f(11)), Str(f(12)), Str(f(13)), Str(f(14)), Str(f(15)), Str(f(16)), Mid(strRawDataTTLe(y), 17, 12))

            'Write accumulated_time
            lngTotalRunTime = sprRawDataTTL.Item(16, y - 1).Value / 1000

            sngSeconds = sprRawDataTTL.Item(16, y - 1).Value / 1000
            strTime = FormatNumber(sngSeconds, 2)
            sprRawDataTTL.Item(18, y - 1).Value = strTime
            'write deltaT_ms
            If y > 1 Then
                lngStopTime = sprRawDataTTL.Item(16, y - 1).Value
                lngStartTime = sprRawDataTTL.Item(16, y - 2).Value
                sprRawDataTTL.Item(17, y - 2).Value = FormatNumber((lngStopTime - lngStartTime), 0)

                'Write deltaT_s
                Dim text2 As String = FormatNumber((lngStopTime - lngStartTime) / 1000, 2)
                sprRawDataTTL.Item(19, y - 2).Value = text2

            End If
            System.Windows.Forms.Application.DoEvents()

        Next y

        'Fill the row header with the linenumber
        For y = 1 To intLineCounterTTLe
            sprRawDataTTL.Rows(y - 1).HeaderCell.Value = "" & y
        Next y


    End Sub

    ''' <summary>
    ''' Writes into the first sheet of fpRawData and fpRawDataTTL by cell address instead of adding
    ''' rows, and stores the time as a Long rather than text. It also fills the raw-data text boxes
    ''' and sets no row headers. Its loops run from 0 and read record y + 1.
    ''' </summary>
    Public Sub Analyze_Raw_Data()
        Dim caption As String = ""
        Dim y As Integer
        Dim x As Long
        Dim f() As Integer
        Dim lngStartTime, lngStopTime As Long

        ReDim f(20)

        frmMain.prgProgressBar.Maximum = 100
        frmMain.lblStatusBarText.Text = "Analysing raw data"
        frmMain.lblStatusBarText.Invalidate()
        Application.DoEvents()

        ' The records also stand as text in the raw-data boxes, which Copy Raw Data and Print take.
        txtRawData.Text = String.Join(vbCrLf, strRawData.Skip(1).Take(intLineCounter))
        ' Skip(1) drops the unused slot 0, and Take limits the text to the counted records.
        txtRawDataTTL.Text = String.Join(vbCrLf, strRawDataTTLe.Skip(1).Take(intLineCounterTTLe))

        'Read delays
        fpRawData.Sheets(0).Rows.Clear()
        ' Sizing the sheet up front gives every record its row, so cells can be addressed directly
        ' and row y - 1 already exists when a gap is written back to it.
        fpRawData.Sheets(0).RowCount = intLineCounter

        fpRawDataTTL.Sheets(0).Rows.Clear()
        fpRawDataTTL.Sheets(0).RowCount = intLineCounterTTLe

        ' With a counter of zero the body never runs and the sheet is left empty.
        For y = 0 To intLineCounter - 1
            For x = 1 To 20
                Dim s As String = Mid(strRawData(y + 1), x, 1)
                f(x) = s
            Next x
            fpRawData.Sheets(0).Cells(y, 0).Value = f(1)
            fpRawData.Sheets(0).Cells(y, 1).Value = f(2)
            fpRawData.Sheets(0).Cells(y, 2).Value = f(3)
            fpRawData.Sheets(0).Cells(y, 3).Value = f(4)
            fpRawData.Sheets(0).Cells(y, 4).Value = f(5)
            fpRawData.Sheets(0).Cells(y, 5).Value = f(6)
            fpRawData.Sheets(0).Cells(y, 6).Value = f(7)
            fpRawData.Sheets(0).Cells(y, 7).Value = f(8)
            fpRawData.Sheets(0).Cells(y, 8).Value = f(9)
            fpRawData.Sheets(0).Cells(y, 9).Value = f(10)
            fpRawData.Sheets(0).Cells(y, 10).Value = f(11)
            fpRawData.Sheets(0).Cells(y, 11).Value = f(12)
            fpRawData.Sheets(0).Cells(y, 12).Value = f(13)
            fpRawData.Sheets(0).Cells(y, 13).Value = f(14)
            fpRawData.Sheets(0).Cells(y, 14).Value = f(15)
            fpRawData.Sheets(0).Cells(y, 15).Value = f(16)
            fpRawData.Sheets(0).Cells(y, 16).Value = f(17)
            fpRawData.Sheets(0).Cells(y, 17).Value = f(18)
            fpRawData.Sheets(0).Cells(y, 18).Value = f(19)
            fpRawData.Sheets(0).Cells(y, 19).Value = f(20)
            ' The time is stored as a Long so the gap calculation below can read it back with
            ' CLng.
            fpRawData.Sheets(0).Cells(y, 20).Value = CLng(Mid(strRawData(y + 1), 21, 12))

            ' Seconds are computed from the record text rather than from the cell, so a field of
            ' 2750 still gives 2.75.
            fpRawData.Sheets(0).Cells(y, 22).Value = FormatNumber(CDbl(Mid(strRawData(y + 1), 21, 12)) / 1000, 2)

            'write deltaT_ms
            If y > 0 Then
                ' The gap is this row's time minus the previous row's time, written onto the
                ' previous row. Times 1500 then 2750 put 1250 in column 21 and 1.25 in column 23
                ' of row y - 1, and the last row keeps no gap.
                lngStopTime = CLng(fpRawData.Sheets(0).Cells(y, 20).Value)
                lngStartTime = CLng(fpRawData.Sheets(0).Cells(y - 1, 20).Value)

                fpRawData.Sheets(0).Cells(y - 1, 21).Value = FormatNumber((lngStopTime - lngStartTime), 0)

                'Write deltaT_s
                fpRawData.Sheets(0).Cells(y - 1, 23).Value = FormatNumber((lngStopTime - lngStartTime) / 1000, 2)

            End If
            ' The index passed here is zero-based, so the final call passes intLineCounter - 1
            ' rather than the count.
            MainProgressBar(y, intLineCounter)
        Next y

        'LET'S DO THE SAME WITH TTLe DATA
        frmMain.lblStatusBarText.Text = "Analysing raw TTLe data"
        frmMain.lblStatusBarText.Invalidate()
        Application.DoEvents()

        ' The TTLe sheet was already cleared and sized before the main loop, so this loop only
        ' writes cells.
        For y = 0 To intLineCounterTTLe - 1
            ' Characters 5 to 20 land in slots 1 to 16. Characters 1 to 4 of a TTLe record are
            ' never shown as cells.
            For x = 5 To 20
                Dim s As String = Mid(strRawDataTTLe(y + 1), x, 1)
                f(x - 4) = s
            Next x
            fpRawDataTTL.Sheets(0).Cells(y, 0).Value = f(1)
            fpRawDataTTL.Sheets(0).Cells(y, 1).Value = f(2)
            fpRawDataTTL.Sheets(0).Cells(y, 2).Value = f(3)
            fpRawDataTTL.Sheets(0).Cells(y, 3).Value = f(4)
            fpRawDataTTL.Sheets(0).Cells(y, 4).Value = f(5)
            fpRawDataTTL.Sheets(0).Cells(y, 5).Value = f(6)
            fpRawDataTTL.Sheets(0).Cells(y, 6).Value = f(7)
            fpRawDataTTL.Sheets(0).Cells(y, 7).Value = f(8)
            fpRawDataTTL.Sheets(0).Cells(y, 8).Value = f(9)
            fpRawDataTTL.Sheets(0).Cells(y, 9).Value = f(10)
            fpRawDataTTL.Sheets(0).Cells(y, 10).Value = f(11)
            fpRawDataTTL.Sheets(0).Cells(y, 11).Value = f(12)
            fpRawDataTTL.Sheets(0).Cells(y, 12).Value = f(13)
            fpRawDataTTL.Sheets(0).Cells(y, 13).Value = f(14)
            fpRawDataTTL.Sheets(0).Cells(y, 14).Value = f(15)
            fpRawDataTTL.Sheets(0).Cells(y, 15).Value = f(16)
            ' The time sits in column 16, just after the 16 digit cells. Seconds go to column 18,
            ' and the gaps go to columns 17 and 19.
            fpRawDataTTL.Sheets(0).Cells(y, 16).Value = CLng(Mid(strRawDataTTLe(y + 1), 21, 12))

            fpRawDataTTL.Sheets(0).Cells(y, 18).Value = FormatNumber(CDbl(Mid(strRawDataTTLe(y + 1), 21, 12)) / 1000, 2)

            'write deltaT_ms
            If y > 0 Then
                ' As in the main pass, the gap goes onto row y - 1, and the final TTLe row keeps
                ' empty gap cells.
                lngStopTime = CLng(fpRawDataTTL.Sheets(0).Cells(y, 16).Value)
                lngStartTime = CLng(fpRawDataTTL.Sheets(0).Cells(y - 1, 16).Value)
                fpRawDataTTL.Sheets(0).Cells(y - 1, 17).Value = FormatNumber((lngStopTime - lngStartTime), 0)

                'Write deltaT_s
                fpRawDataTTL.Sheets(0).Cells(y - 1, 19).Value = FormatNumber((lngStopTime - lngStartTime) / 1000, 2)

            End If
            ' The TTLe pass reuses the progress call with its own counter, so the bar restarts
            ' from zero for this pass.
            MainProgressBar(y, intLineCounterTTLe)
        Next y

    End Sub

End Class
