Imports FarPoint.Win.Spread
Imports FarPoint.Win
Imports System.Windows.Forms.ToolTip

Partial Public Class frmRawData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills sprRawData from strRawData(1..intLineCounter) and sprRawDataTTL from
    ''' strRawDataTTLe(1..intLineCounterTTLe), one grid row per line, then numbers the row headers
    ''' from 1. A count of zero skips its loop and leaves that grid empty.
    ''' </summary>
    Public Sub Analyze_Raw_Data_From_File_ORIGINAL2()
        Dim Loopvariable As Integer 'Used to loop through the 20 digit string
        Dim LineCounter As Integer 'Used to loop through the raw data and check for synch within each line of data
        Dim TempVar As Long 'Used to loop through the 20 digit string
        Dim ByteArray(20) As Integer 'Used to store each digit in the 20 digit string
        Dim LastTime As Long
        Dim ThisTime As Long
        Dim RunTimemSString As String ' Used to display the run time in seconds to the nearest ms in a string format
        Dim FormattedNumber As String ' Used to display the run time in seconds to the nearest ms in a double format
        Dim Temp As String 'Used to store the extracted digit
        Dim DestString As String = ""
        Dim Duration As Long 'In uS
        Dim DurationmS As Double
        Dim DurationmSString As String
        Dim DurationmSStringTTLe As String
        Dim StartTime As Long
        Dim EndTime As Long
        Dim TotalDuration As Long


        ' Maximum is fixed at 100 before MainProgressBar is called with the current line and the
        ' line count.
        frmMain.prgProgressBar.Maximum = 100

        'Re-label the analysing raw data menu
        frmMain.lblStatusBarText.Text = "Analysing raw data"
        frmMain.lblStatusBarText.Invalidate()
        ' DoEvents lets the status label repaint before the long loop holds the UI thread.
        Application.DoEvents()

        ' Both grids are emptied first so a repeat run does not append to earlier rows.
        sprRawData.Rows.Clear()
        sprRawDataTTL.Rows.Clear()

        'For each line read into the data array raw data into the table
        For LineCounter = 1 To intLineCounter 'Start looping through the raw data

            'Loop through each character in each line of data
            For TempVar = 1 To 20
                ' Characters 1 to 20 are the line states, one digit each, in the same order as
                ' grid columns 0 to 19. Characters 21 to 32 hold the elapsed time in uS and become
                ' column 20. Str puts a leading space before positive digits, so cells read " 1"
                ' and " 0".
                Temp = Mid(strRawData(LineCounter), TempVar, 1)
                ' CInt throws on a character that is not a number. It also throws on a line
                ' shorter than 20 characters, where Mid returns an empty string. Either way the
                ' routine exits part way, with the grids partly filled. ByteArray(0) is never
                ' used.
                ByteArray(TempVar) = CInt(Temp)
            Next

            'Now having extracted the 20 ASCII/binary digits from the string enter them into the spreadsheet
            sprRawData.Rows.Add(Str(ByteArray(1)), Str(ByteArray(2)), Str(ByteArray(3)), Str(ByteArray(4)), Str(ByteArray(5)), Str(ByteArray(6)), Str(ByteArray(7)), Str(ByteArray(8)), Str(ByteArray(9)), Str(ByteArray(10)), Str(ByteArray(11)), Str(ByteArray(12)), Str(ByteArray(13)), Str(ByteArray(14)), Str(ByteArray(15)), Str(ByteArray(16)), Str(ByteArray(17)), Str(ByteArray(18)), Str(ByteArray(19)), Str(ByteArray(20)), Mid(strRawData(LineCounter), 21, 12))

            ' The row index is LineCounter - 1 because grid rows start at 0 while the data arrays
            ' are read from index 1. The Long assignment rounds to a whole mS, so 123456 uS gives
            ' 123.
            lngTotalRunTime = sprRawData.Item(20, LineCounter - 1).Value / 1000 'Now convert to uS to mS
            DurationmS = sprRawData.Item(20, LineCounter - 1).Value / 1000 'Now convert to uS to mS
            DurationmSString = FormatNumber(DurationmS, 2)
            ' Column 22 is the elapsed time in mS to two decimals, so 123456 uS shows as "123.46".
            sprRawData.Item(22, LineCounter - 1).Value = DurationmSString


            'Keep a running total of how long the data takes to run
            If LineCounter > 1 Then
                'Calculate the duration that this group of lines was active for in mS
                ThisTime = sprRawData.Item(20, LineCounter - 1).Value
                LastTime = sprRawData.Item(20, LineCounter - 2).Value
                ' A line's active time is only known once the next line is read, so it is written
                ' to the previous row. The last row's columns 21 and 23 therefore stay empty. With
                ' elapsed times of 1500 and 4000 uS, the earlier row gets "2,500" uS here and
                ' "2.50" mS in column 23.
                sprRawData.Item(21, LineCounter - 2).Value = FormatNumber(ThisTime - LastTime, 0)
                'Convert Duration to mS or seconds format
                RunTimemSString = FormatNumber((ThisTime - LastTime) / 1000, 2)
                sprRawData.Item(23, LineCounter - 2).Value = RunTimemSString

            End If

            'Update the progress bar
            MainProgressBar(LineCounter, intLineCounter)

        Next 'Start looping through the raw dtat for printing onto required raw data spreadsheet

        'Automatically enter the line numbers into the left had side of the spreadsheet
        'Start looping through the raw data
        For LineCounter = 1 To intLineCounter
            'Change the default label to the line number in the file
            sprRawData.Rows.Item(LineCounter - 1).HeaderCell.Value = "" & LineCounter
        Next

        'Re-label the analysing raw data menu
        frmMain.lblStatusBarText.Text = "Analysing raw TTLe data"
        frmMain.lblStatusBarText.Invalidate()
        ' Lets the new status text show before the TTLe loop starts.
        Application.DoEvents()

        'TTle raw data analysis
        'For each line read into the data array raw data into the table
        sprRawDataTTL.Rows.Clear()
        For LineCounter = 1 To intLineCounterTTLe 'Start looping through the raw data

            'Loop through each character in each line of data
            For TempVar = 5 To 20
                ' The first four characters of a TTLe line are skipped. Characters 5 to 20 fill
                ' ByteArray(1) to (16) for columns 0 to 15, and characters 21 to 32 give the
                ' elapsed uS in column 16. ByteArray(17) to (20) keep values from the main loop
                ' but are not added to this grid.
                Temp = Mid(strRawDataTTLe(LineCounter), TempVar, 1)
                ' CInt throws here on the same non-digit or short-line input as the main loop.
                ByteArray(TempVar - 4) = CInt(Temp)
            Next

            'Now having extracted the 16 ASCII/binary digits from the string enter them into the spreadsheet
            sprRawDataTTL.Rows.Add(Str(ByteArray(1)), Str(ByteArray(2)), Str(ByteArray(3)), Str(ByteArray(4)), Str(ByteArray(5)), Str(ByteArray(6)), Str(ByteArray(7)), Str(ByteArray(8)), Str(ByteArray(9)), Str(ByteArray(10)), Str(ByteArray(11)), Str(ByteArray(12)), Str(ByteArray(13)), Str(ByteArray(14)), Str(ByteArray(15)), Str(ByteArray(16)), Mid(strRawDataTTLe(LineCounter), 21, 12))

            ' This grid uses columns 16 to 19 for the times that columns 20 to 23 hold in the main
            ' grid. When there are TTLe lines, lngTotalRunTime ends with the last TTLe line's
            ' value rather than the main data's.
            lngTotalRunTime = sprRawDataTTL.Item(16, LineCounter - 1).Value / 1000 'Now convert to uS to mS
            DurationmS = sprRawDataTTL.Item(16, LineCounter - 1).Value / 1000 'Now convert to uS to mS
            DurationmSString = FormatNumber(DurationmS, 2)
            sprRawDataTTL.Item(18, LineCounter - 1).Value = DurationmSString


            'Keep a running total of how long the data takes to run
            If LineCounter > 1 Then
                'Calculate the duration that this group of lines was active for in mS
                ThisTime = sprRawDataTTL.Item(16, LineCounter - 1).Value
                LastTime = sprRawDataTTL.Item(16, LineCounter - 2).Value
                ' The previous-row rule applies here too, so the last TTLe row gets no duration.
                sprRawDataTTL.Item(17, LineCounter - 2).Value = FormatNumber(ThisTime - LastTime, 0)
                'Convert Duration to mS or seconds format
                RunTimemSString = FormatNumber((ThisTime - LastTime) / 1000, 2)
                sprRawDataTTL.Item(19, LineCounter - 2).Value = RunTimemSString

            End If

        Next 'Start looping through the raw dtat for printing onto required raw data spreadsheet

        'Automatically enter the line numbers into the left had side of the spreadsheet
        'Start looping through the raw data
        For LineCounter = 1 To intLineCounterTTLe
            'Change the default label to the line number in the file
            sprRawDataTTL.Rows.Item(LineCounter - 1).HeaderCell.Value = "" & LineCounter
        Next

    End Sub

    ''' <summary>
    ''' Performs the same fill as Analyze_Raw_Data_From_File_ORIGINAL2, but without yielding to the
    ''' message loop or updating the progress bar.
    ''' </summary>
    Public Sub Analyze_Raw_Data_From_File_ORIGINAL()
        Dim Loopvariable As Integer 'Used to loop through the 20 digit string
        Dim LineCounter As Integer 'Used to loop through the raw data and check for synch within each line of data
        Dim TempVar As Long 'Used to loop through the 20 digit string
        Dim ByteArray(20) As Integer 'Used to store each digit in the 20 digit string
        Dim LastTime As Long
        Dim ThisTime As Long
        Dim RunTimemSString As String ' Used to display the run time in seconds to the nearest ms in a string format
        Dim FormattedNumber As String ' Used to display the run time in seconds to the nearest ms in a double format
        Dim Temp As String 'Used to store the extracted digit
        Dim DestString As String = ""
        Dim Duration As Long 'In uS
        Dim DurationmS As Double
        Dim DurationmSString As String
        Dim DurationmSStringTTLe As String
        Dim StartTime As Long
        Dim EndTime As Long
        Dim TotalDuration As Long


        'Re-label the analysing raw data menu
        frmMain.lblStatusBarText.Text = "Analysing raw data"
        frmMain.lblStatusBarText.Invalidate()

        sprRawData.Rows.Clear()
        sprRawDataTTL.Rows.Clear()

        'For each line read into the data array raw data into the table
        For LineCounter = 1 To intLineCounter 'Start looping through the raw data

            'Loop through each character in each line of data
            For TempVar = 1 To 20
                Temp = Mid(strRawData(LineCounter), TempVar, 1)
                ByteArray(TempVar) = CInt(Temp)
            Next

            'Now having extracted the 20 ASCII/binary digits from the string enter them into the spreadsheet
            sprRawData.Rows.Add(Str(ByteArray(1)), Str(ByteArray(2)), Str(ByteArray(3)), Str(ByteArray(4)), Str(ByteArray(5)), Str(ByteArray(6)), Str(ByteArray(7)), Str(ByteArray(8)), Str(ByteArray(9)), Str(ByteArray(10)), Str(ByteArray(11)), Str(ByteArray(12)), Str(ByteArray(13)), Str(ByteArray(14)), Str(ByteArray(15)), Str(ByteArray(16)), Str(ByteArray(17)), Str(ByteArray(18)), Str(ByteArray(19)), Str(ByteArray(20)), Mid(strRawData(LineCounter), 21, 12))

            lngTotalRunTime = sprRawData.Item(20, LineCounter - 1).Value / 1000 'Now convert to uS to mS
            DurationmS = sprRawData.Item(20, LineCounter - 1).Value / 1000 'Now convert to uS to mS
            DurationmSString = FormatNumber(DurationmS, 2)
            sprRawData.Item(22, LineCounter - 1).Value = DurationmSString


            'Keep a running total of how long the data takes to run
            If LineCounter > 1 Then
                'Calculate the duration that this group of lines was active for in mS
                ThisTime = sprRawData.Item(20, LineCounter - 1).Value
                LastTime = sprRawData.Item(20, LineCounter - 2).Value
                sprRawData.Item(21, LineCounter - 2).Value = FormatNumber(ThisTime - LastTime, 0)
                'Convert Duration to mS or seconds format
                RunTimemSString = FormatNumber((ThisTime - LastTime) / 1000, 2)
                sprRawData.Item(23, LineCounter - 2).Value = RunTimemSString

            End If

        Next 'Start looping through the raw dtat for printing onto required raw data spreadsheet

        'Automatically enter the line numbers into the left had side of the spreadsheet
        'Start looping through the raw data
        For LineCounter = 1 To intLineCounter
            'Change the default label to the line number in the file
            sprRawData.Rows.Item(LineCounter - 1).HeaderCell.Value = "" & LineCounter
        Next

        'Re-label the analysing raw data menu
        frmMain.lblStatusBarText.Text = "Analysing raw data"
        frmMain.lblStatusBarText.Invalidate()

        'TTle raw data analysis
        'For each line read into the data array raw data into the table
        sprRawDataTTL.Rows.Clear()
        For LineCounter = 1 To intLineCounterTTLe 'Start looping through the raw data

            'Loop through each character in each line of data
            For TempVar = 5 To 20
                Temp = Mid(strRawDataTTLe(LineCounter), TempVar, 1)
                ByteArray(TempVar - 4) = CInt(Temp)
            Next

            'Now having extracted the 16 ASCII/binary digits from the string enter them into the spreadsheet
            sprRawDataTTL.Rows.Add(Str(ByteArray(1)), Str(ByteArray(2)), Str(ByteArray(3)), Str(ByteArray(4)), Str(ByteArray(5)), Str(ByteArray(6)), Str(ByteArray(7)), Str(ByteArray(8)), Str(ByteArray(9)), Str(ByteArray(10)), Str(ByteArray(11)), Str(ByteArray(12)), Str(ByteArray(13)), Str(ByteArray(14)), Str(ByteArray(15)), Str(ByteArray(16)), Mid(strRawDataTTLe(LineCounter), 21, 12))

            lngTotalRunTime = sprRawDataTTL.Item(16, LineCounter - 1).Value / 1000 'Now convert to uS to mS
            DurationmS = sprRawDataTTL.Item(16, LineCounter - 1).Value / 1000 'Now convert to uS to mS
            DurationmSString = FormatNumber(DurationmS, 2)
            sprRawDataTTL.Item(18, LineCounter - 1).Value = DurationmSString


            'Keep a running total of how long the data takes to run
            If LineCounter > 1 Then
                'Calculate the duration that this group of lines was active for in mS
                ThisTime = sprRawDataTTL.Item(16, LineCounter - 1).Value
                LastTime = sprRawDataTTL.Item(16, LineCounter - 2).Value
                sprRawDataTTL.Item(17, LineCounter - 2).Value = FormatNumber(ThisTime - LastTime, 0)
                'Convert Duration to mS or seconds format
                RunTimemSString = FormatNumber((ThisTime - LastTime) / 1000, 2)
                sprRawDataTTL.Item(19, LineCounter - 2).Value = RunTimemSString

            End If

        Next 'Start looping through the raw dtat for printing onto required raw data spreadsheet

        'Automatically enter the line numbers into the left had side of the spreadsheet
        'Start looping through the raw data
        For LineCounter = 1 To intLineCounterTTLe
            'Change the default label to the line number in the file
            sprRawDataTTL.Rows.Item(LineCounter - 1).HeaderCell.Value = "" & LineCounter
        Next

    End Sub


    Private Sub frmRawData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MyToolTip As New ToolTip()
        ' Delays are in ms: the tip stays up 5 s, appears after 1 s, and waits 0.5 s between
        ' controls. ShowAlways shows tips even while the form is inactive.
        MyToolTip.AutoPopDelay = 5000
        MyToolTip.InitialDelay = 1000
        MyToolTip.ReshowDelay = 500
        MyToolTip.ShowAlways = True

        'Set up first tooltip
        MyToolTip.SetToolTip(fpRawData, "Right click for toolbox")

        'Set up second tooltip
        MyToolTip.SetToolTip(fpRawDataTTL, "Right click for toolbox")

        'Re-label the table as required for RTL/Config files
        Relabel_Raw_Data_For_BBTK_Type()

    End Sub

    Private Sub sprRawData_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles sprRawData.RowPostPaint


        ' This runs after every row paint, so the tooltips follow the current state of the Save
        ' menu item. Config descriptions are used while it is enabled, RTL descriptions otherwise.
        ' Column 0 is the highest-numbered keypad line, matching the digit order in the string.
        If frmMain.SaveToolStripMenuItem.Enabled = True Then

            'Set up tooltip.
            sprRawData.Columns(0).HeaderCell.ToolTipText = strConfigKeypad4Description
            sprRawData.Columns(1).HeaderCell.ToolTipText = strConfigKeypad3Description
            sprRawData.Columns(2).HeaderCell.ToolTipText = strConfigKeypad2Description
            sprRawData.Columns(3).HeaderCell.ToolTipText = strConfigKeypad1Description
            sprRawData.Columns(4).HeaderCell.ToolTipText = strConfigOpto4Description
            sprRawData.Columns(5).HeaderCell.ToolTipText = strConfigOpto3Description
            sprRawData.Columns(6).HeaderCell.ToolTipText = strConfigOpto2Description
            sprRawData.Columns(7).HeaderCell.ToolTipText = strConfigOpto1Description
            sprRawData.Columns(8).HeaderCell.ToolTipText = strConfigTTLIn2Description
            sprRawData.Columns(9).HeaderCell.ToolTipText = strConfigTTLIn1Description
            sprRawData.Columns(10).HeaderCell.ToolTipText = strConfigAudIn2Description
            sprRawData.Columns(11).HeaderCell.ToolTipText = strConfigAudIn1Description
            sprRawData.Columns(12).HeaderCell.ToolTipText = strConfigASC4Description
            sprRawData.Columns(13).HeaderCell.ToolTipText = strConfigASC3Description
            sprRawData.Columns(14).HeaderCell.ToolTipText = strConfigASC2Description
            sprRawData.Columns(15).HeaderCell.ToolTipText = strConfigASC1Description
            sprRawData.Columns(16).HeaderCell.ToolTipText = strConfigTTLOut2Description
            sprRawData.Columns(17).HeaderCell.ToolTipText = strConfigTTLOut1Description
            sprRawData.Columns(18).HeaderCell.ToolTipText = strConfigAudOut2Description
            sprRawData.Columns(19).HeaderCell.ToolTipText = strConfigAudOut1Description


        Else
            sprRawData.Columns(0).HeaderCell.ToolTipText = strRTLKeypad4Description
            sprRawData.Columns(1).HeaderCell.ToolTipText = strRTLKeypad3Description
            sprRawData.Columns(2).HeaderCell.ToolTipText = strRTLKeypad2Description
            sprRawData.Columns(3).HeaderCell.ToolTipText = strRTLKeypad1Description
            sprRawData.Columns(4).HeaderCell.ToolTipText = strRTLOpto4Description
            sprRawData.Columns(5).HeaderCell.ToolTipText = strRTLOpto3Description
            sprRawData.Columns(6).HeaderCell.ToolTipText = strRTLOpto2Description
            sprRawData.Columns(7).HeaderCell.ToolTipText = strRTLOpto1Description
            sprRawData.Columns(8).HeaderCell.ToolTipText = strRTLTTLIn2Description
            sprRawData.Columns(9).HeaderCell.ToolTipText = strRTLTTLIn1Description
            sprRawData.Columns(10).HeaderCell.ToolTipText = strRTLAudIn2Description
            sprRawData.Columns(11).HeaderCell.ToolTipText = strRTLAudIn1Description
            sprRawData.Columns(12).HeaderCell.ToolTipText = strRTLASC4Description
            sprRawData.Columns(13).HeaderCell.ToolTipText = strRTLASC3Description
            sprRawData.Columns(14).HeaderCell.ToolTipText = strRTLASC2Description
            sprRawData.Columns(15).HeaderCell.ToolTipText = strRTLASC1Description
            sprRawData.Columns(16).HeaderCell.ToolTipText = strRTLTTLOut2Description
            sprRawData.Columns(17).HeaderCell.ToolTipText = strRTLTTLOut1Description
            sprRawData.Columns(18).HeaderCell.ToolTipText = strRTLAudOut2Description
            sprRawData.Columns(19).HeaderCell.ToolTipText = strRTLAudOut1Description

        End If

        ' The time columns get the same fixed tooltips whichever description set is used.
        sprRawData.Columns(20).HeaderCell.ToolTipText = "The number of microseconds (uS) since the start of the capture"
        sprRawData.Columns(21).HeaderCell.ToolTipText = "The number of microseconds (uS) that this line pattern was active"
        sprRawData.Columns(22).HeaderCell.ToolTipText = "The number of milliseconds (mS) since the start of the capture"
        sprRawData.Columns(23).HeaderCell.ToolTipText = "The number of milliseconds (mS) that this line pattern was active"

    End Sub

    Private Sub sprRawData_MouseUp(sender As Object, e As MouseEventArgs) Handles sprRawData.MouseUp
        Dim LoopVar As Integer

        ' Only the state columns 0 to 19 are hidden and re-shown; the time columns 20 to 23 are
        ' left as they are.
        For LoopVar = 0 To 19
            sprRawData.Columns(LoopVar).Visible = False
            sprRawData.Columns(LoopVar).Visible = True
        Next LoopVar

    End Sub

    ''' <summary>
    ''' The TTLe names are fixed. Lines run from the highest number down, inputs first and then
    ''' outputs, matching characters 5 to 20.
    ''' </summary>
    Private Sub sprRawDataTTL_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles sprRawDataTTL.RowPostPaint


        'Set up tooltip.
        sprRawDataTTL.Columns(0).HeaderCell.ToolTipText = "TTLe In 8"
        sprRawDataTTL.Columns(1).HeaderCell.ToolTipText = "TTLe In 7"
        sprRawDataTTL.Columns(2).HeaderCell.ToolTipText = "TTLe In 6"
        sprRawDataTTL.Columns(3).HeaderCell.ToolTipText = "TTLe In 5"
        sprRawDataTTL.Columns(4).HeaderCell.ToolTipText = "TTLe In 4"
        sprRawDataTTL.Columns(5).HeaderCell.ToolTipText = "TTLe In 3"
        sprRawDataTTL.Columns(6).HeaderCell.ToolTipText = "TTLe In 2"
        sprRawDataTTL.Columns(7).HeaderCell.ToolTipText = "TTLe In 1"
        sprRawDataTTL.Columns(8).HeaderCell.ToolTipText = "TTLe Out 8"
        sprRawDataTTL.Columns(9).HeaderCell.ToolTipText = "TTLe Out 7"
        sprRawDataTTL.Columns(10).HeaderCell.ToolTipText = "TTLe Out 6"
        sprRawDataTTL.Columns(11).HeaderCell.ToolTipText = "TTLe Out 5"
        sprRawDataTTL.Columns(12).HeaderCell.ToolTipText = "TTLe Out 4"
        sprRawDataTTL.Columns(13).HeaderCell.ToolTipText = "TTLe Out 3"
        sprRawDataTTL.Columns(14).HeaderCell.ToolTipText = "TTLe Out 2"
        sprRawDataTTL.Columns(15).HeaderCell.ToolTipText = "TTLe Out 1"
        sprRawDataTTL.Columns(16).HeaderCell.ToolTipText = "The number of microseconds (uS) since the start of the capture"
        sprRawDataTTL.Columns(17).HeaderCell.ToolTipText = "The number of microseconds (uS) that this line pattern was active"
        sprRawDataTTL.Columns(18).HeaderCell.ToolTipText = "The number of milliseconds (mS) since the start of the capture"
        sprRawDataTTL.Columns(19).HeaderCell.ToolTipText = "The number of milliseconds (mS) that this line pattern was active"

    End Sub

    Private Sub frmRawData_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' The layout is recomputed on every size change, including when the form first gets its
        ' size.
        Resize_Raw_Data_And_TTLe()

    End Sub

    Public Sub Resize_Raw_Data_And_TTLe()

        'Re-size the raw data spreadsheet
        If fpRawDataTTL.Visible = True Then
            ' With the TTLe grid visible, each grid gets half the form height less 30. A 600 pixel
            ' form gives 270 each.
            fpRawData.Width = Me.Width - 30
            fpRawData.Height = Me.Height / 2 - 30
        Else
            fpRawData.Width = Me.Width - 30
            ' Without the TTLe grid, the raw grid takes the full height less 53.
            fpRawData.Height = Me.Height - 53
        End If

        'Re-size the raw data spreadsheet
        If fpRawDataTTL.Visible = True Then
            ' This must follow the raw grid sizing, since it starts 6 pixels below that grid's new
            ' bottom edge.
            fpRawDataTTL.Top = fpRawData.Top + fpRawData.Height + 6
            fpRawDataTTL.Height = Me.Height / 2 - 30
            fpRawDataTTL.Width = fpRawData.Width
        End If
    End Sub


End Class
