' Supports the raw-data form in three ways: it maps a line header tag from the lines file to a
' default label on a custom division of frmScopeNEW's y-axis, rebuilds the 24 column headers of
' the fpRawData spreadsheet, and copies the selected range of the fpRawData or fpRawDataTTL
' spreadsheet to the clipboard. The two copy handlers share frmMain's status bar label. Each one
' writes a message, forces a repaint and then copies. Afterwards each one restores the label with
' the same repaint sequence.
Imports FarPoint.Win.Spread
Imports NationalInstruments.UI

Partial Public Class frmRawData
    Inherits System.Windows.Forms.Form


    '******************************************************************************************
    'Routine to read Custom divisions and convert to Y-axis labels
    'the trick here is that strHeaderLine (i.e. [Opto4Description]) and intLineNo must match
    'the header text in lines.txt for con to correctly parse the data 
    '23/11/2010 Change for v1.3.0.0;
    Private Sub LineDescriptionsToLabels(ByVal strLineHeader As String, ByVal intLineNo As Integer)
        ' The tag must equal one Case string exactly, brackets and spaces included. There is no
        ' Case Else, so an unknown tag changes nothing and leaves the division's existing text in
        ' place. Every branch writes to the same division, the one at index intLineNo, so that
        ' index must already exist in frmScopeNEW.yAxis.CustomDivisions.
        Select Case strLineHeader

            'Input default names (overwritten by any text stored in lines.txt)
            Case "[Keypad4Description]"
                ' Each branch casts the indexed element to ScaleCustomDivision to reach its Text
                ' property. If intLineNo is out of range, the collection indexer fails before any
                ' text is assigned.
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Keypad 4"
            Case "[Keypad3Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Keypad 3"
            Case "[Keypad2Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Keypad 2"
            Case "[Keypad1Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Keypad 1"

            ' Tags are handled in groups numbered from high to low (4 down to 1). This matches the
            ' left-to-right column order that Button1_Click uses for the same signals.
            Case "[Opto4Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Opto 4"
            Case "[Opto3Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Opto 3"
            Case "[Opto2Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Opto 2"
            Case "[Opto1Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Opto 1"

            Case "[TTLIn2Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "TTL in 2"
            Case "[TTLIn1Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "TTL in 1"

            ' Some labels differ from their tags. AudIn tags become "Mic", ASC tags become "Act
            ' close", and AudOut tags become "Sounder".
            Case "[AudIn2Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Mic 2"
            Case "[AudIn1Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Mic 1"

            Case "[ASC4Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Act close 4"
            Case "[ASC3Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Act close 3"
            Case "[ASC2Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Act close 2"
            Case "[ASC1Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Act close 1"

            Case "[TTLOut2Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "TTL out 2"
            Case "[TTLOut1Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "TTL out 1"

            Case "[AudOut2Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Sounder 2"
            Case "[AudOut1Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Sounder 1"

                'TTL Eight Inputs (v2) added v1.3.0.0
            Case "[TTLeIn8Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "TTLe in 8"
            Case "[TTLeIn7Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "TTLe in 7"
            Case "[TTLeIn6Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "TTLe in 6"
            Case "[TTLeIn5Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "TTLe in 5"
            Case "[TTLeIn4Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "TTLe in 4"
            Case "[TTLeIn3Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "TTLe in 3"
            Case "[TTLeIn2Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "TTLe in 2"
            Case "[TTLeIn1Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "TTLe in 1"


                'TTL Eight Outputs (v2) added v1.3.0.0
            Case "[TTLeOut8Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "TTLe out 8"
            Case "[TTLeOut7Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "TTLe out 7"
            Case "[TTLeOut6Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "TTLe out 6"
            Case "[TTLeOut5Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "TTLe out 5"
            Case "[TTLeOut4Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "TTLe out 4"
            Case "[TTLeOut3Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "TTLe out 3"
            Case "[TTLeOut2Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "TTLe out 2"
            Case "[TTLeOut1Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "TTLe out 1"

                '****************************************************************************
                '1.4.0.0
            Case "[Button 8 Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Button 8"
            Case "[Button 7 Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Button 7"
            Case "[Button 6 Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Button 6"
            Case "[Button 5 Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Button 5"
            Case "[Button 4 Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Button 4"
            Case "[Button 3 Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Button 3"
            Case "[Button 2 Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Button 2"
            Case "[Button 1 Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Button 1"


            ' Both spellings of the Opto 2 and Opto 1 tags produce the same default text, so
            ' either form in the file gives the same label.
            Case "[Opto 2 Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Opto 2"
            Case "[Opto 1 Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Opto 1"

            ' The spaced Aud In tags map to "Mic" labels, just like the compact AudIn tags.
            Case "[Aud In 2 Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Mic 2"
            Case "[Aud In 1 Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "Mic 1"

            ' The spaced TTL In tags cover four inputs. The compact TTLIn tags above cover only
            ' two.
            Case "[TTL In 4 Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "TTL in 4"
            Case "[TTL In 3 Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "TTL in 3"
            Case "[TTL In 2 Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "TTL in 2"
            Case "[TTL In 1 Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "TTL in 1"

                '*****************************************************
                'V2 fields
            Case "[TTL Out 4 Description]"
                ' All four spaced TTL Out tags get the identical text "N/A" rather than a numbered
                ' name. Divisions set here cannot be told apart by label alone.
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "N/A"
            Case "[TTL Out 3 Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "N/A"
            Case "[TTL Out 2 Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "N/A"
            Case "[TTL Out 1 Description]"
                CType(frmScopeNEW.yAxis.CustomDivisions(intLineNo), ScaleCustomDivision).Text = "N/A"

        End Select
    End Sub

    ''' <summary>
    ''' Rebuilds the header layout of fpRawData's first sheet from fixed values. Running it again
    ''' gives the same result.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim k As Integer
        Dim text As CellType.TextCellType

        ' One TextCellType instance becomes the default header cell type. Every column header cell
        ' therefore takes the text orientation set on it in the next line.
        text = New CellType.TextCellType
        ' The integer 3 is cast directly to the FarPoint TextOrientation enumeration, not written
        ' as a named member.
        CType(text, CellType.EditBaseCellType).TextOrientation = CType(3, FarPoint.Win.TextOrientation)

        fpRawData.Sheets(0).ColumnHeader.DefaultStyle.CellType = text
        Dim myArray(21) As String


        '22 column headings is value
        fpRawData.Sheets(0).ColumnCount = 24
        ' ColumnCount is set to 24 before this loop, so indexes 0 to 23 exist for the width and
        ' header assignments. Columns 0 to 19 are narrow, with one column per signal line.
        For k = 0 To 19
            fpRawData.Sheets(0).Columns(k).Width = 20
        Next
        ' Columns 20 to 23 are wider because they hold numeric times rather than single line
        ' states.
        fpRawData.Sheets(0).Columns(20).Width = 75
        fpRawData.Sheets(0).Columns(21).Width = 75
        fpRawData.Sheets(0).Columns(22).Width = 75
        fpRawData.Sheets(0).Columns(23).Width = 75
        ' Header labels are written into row 0 cell by cell. Their order (Keypad, Opto, TTL in,
        ' Mic, Act close, TTL out, Sounder, then times) must stay in step with the widths set
        ' above.
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 0).Text = "Keypad 4"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 1).Text = "Keypad 3"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 2).Text = "Keypad 2"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 3).Text = "Keypad 1"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 4).Text = "Opto 4"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 5).Text = "Opto 3"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 6).Text = "Opto 2"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 7).Text = "Opto 1"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 8).Text = "TTL in 2"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 9).Text = "TTL in 1"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 10).Text = "Mic 2"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 11).Text = "Mic 1"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 12).Text = "Act close 4"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 13).Text = "Act close 3"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 14).Text = "Act close 2"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 15).Text = "Act close 1"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 16).Text = "TTL out 2"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 17).Text = "TTL out 1"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 18).Text = "Sounder 2"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 19).Text = "Sounder 1"
        ' The last four headings pair elapsed and active times, each in microseconds and then
        ' milliseconds.
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 20).Text = "Elapsed uS"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 21).Text = "Active uS"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 22).Text = "Elapsed mS"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 23).Text = "Active mS"
        ' A header row height of 70 gives the labels room in the orientation chosen for the shared
        ' header cell type.
        fpRawData.Sheets(0).ColumnHeader.Rows(0).Height = 70
        ' Refresh repaints the control so the new headers and widths show at once.
        fpRawData.Refresh()
        Exit Sub
    End Sub


    ''' <summary>
    ''' Copies the first selected range of fpRawData to the clipboard when the Copy menu item is
    ''' clicked.
    ''' </summary>
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        '21/02/2009
        'Elements no longer wrapped in Try...Catch. This routine should operate without exceptions
        Dim rngSel As Model.CellRange
        ' GetSelection(0) returns the first selection on the active sheet. With no selection it
        ' gives Nothing, and the handler leaves before touching the status bar.
        rngSel = fpRawData.ActiveSheet.GetSelection(0)
        If rngSel Is Nothing Then Exit Sub
        ' The label on frmMain is invalidated and DoEvents is called so the message paints before
        ' the copy holds the UI thread.
        frmMain.lblStatusBarText.Text = "Copying to clipboard..."
        frmMain.lblStatusBarText.Invalidate()
        Application.DoEvents()

        ' The range is read from ActiveSheet but re-added on Sheets(0). Its row and column
        ' coordinates are applied to sheet 0 whichever sheet is active.
        fpRawData.Sheets(0).AddSelection(rngSel.Row, rngSel.Column, rngSel.RowCount, rngSel.ColumnCount)
        ' ClipboardCopy runs on sheet 0 with the option value 0 cast to ClipboardCopyOptions.
        fpRawData.Sheets(0).ClipboardCopy(CType(0, ClipboardCopyOptions))

        ' Restores the status text through the same invalidate and DoEvents sequence, so "Ready"
        ' appears as soon as the copy returns.
        frmMain.lblStatusBarText.Text = "Ready"
        frmMain.lblStatusBarText.Invalidate()
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Performs the same copy for fpRawDataTTL, but as the fly-out menu opens rather than when an
    ''' item is clicked. e.Cancel is never set, so the menu still opens after the copy.
    ''' </summary>
    Private Sub ctnFlyOutMenuRawDataTTL_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ctnFlyOutMenuRawDataTTL.Opening
        '21/02/2009
        'Elements no longer wrapped in Try...Catch. This routine should operate without exceptions
        Dim rngSel As Model.CellRange
        ' As in the fpRawData handler, the handler exits quietly when no range is selected.
        rngSel = fpRawDataTTL.ActiveSheet.GetSelection(0)
        If rngSel Is Nothing Then Exit Sub
        frmMain.lblStatusBarText.Text = "Copying to clipboard..."
        frmMain.lblStatusBarText.Invalidate()
        Application.DoEvents()

        ' The selection comes from the active sheet but is re-added and copied on sheet 0 of
        ' fpRawDataTTL.
        fpRawDataTTL.Sheets(0).AddSelection(rngSel.Row, rngSel.Column, rngSel.RowCount, rngSel.ColumnCount)
        fpRawDataTTL.Sheets(0).ClipboardCopy(CType(0, ClipboardCopyOptions))

        ' Puts the shared frmMain status label back to "Ready" after the copy.
        frmMain.lblStatusBarText.Text = "Ready"
        frmMain.lblStatusBarText.Invalidate()
        Application.DoEvents()

    End Sub

End Class
