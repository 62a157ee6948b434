' Lays out the column headers of two FarPoint Spread grids on this form, fpRawData and
' fpRawDataTTL, on sheet 0 of each. It touches only header text, colour, alignment, borders and
' column widths, never cell values. Each grid gets a block of narrow channel columns with
' sideways, bevelled header labels, green for the first group and red for the second, followed by
' four wide timing columns with plain headers. One text cell type and one border object are built
' once and assigned to every channel header cell of both grids. The imports supply the Spread
' border, cell-type and alignment types used unqualified below.
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Partial Public Class frmRawData
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies one fixed header layout to both grids in turn: first fpRawData with 20 channel
    ''' columns plus 4 timing columns, then fpRawDataTTL with 16 channel columns plus 4 timing
    ''' columns. It sets no column count, so it relies on sheet 0 of fpRawData already having
    ''' columns 0 to 23 and sheet 0 of fpRawDataTTL having columns 0 to 19. Nothing is read back
    ''' from the grids, so calling it again just writes the same header values over themselves.
    ''' </summary>
    Public Sub Relabel_Raw_Data_For_BBTK_Type()

        ' Loop counter reused by both width loops, each time running only over channel column
        ' indices.
        Dim ccc As Integer
        ' A single TextCellType instance is assigned to all 36 channel header cells across both
        ' grids, so any setting changed on it here alters every one of those headers together.
        Dim cellType1 As New TextCellType()
        ' Lowered bevel that uses the same light grey, 230 on each of red, green and blue, for
        ' both colour arguments, with a thickness of 1. Of the four trailing side flags the first
        ' two are off and the last two on. This one object is shared by every channel header cell
        ' in both grids.
        Dim Bevel As New BevelBorder(BevelBorderType.Lowered, Color.FromArgb(230, 230, 230), Color.FromArgb(230, 230, 230), 1, False, False, True, True)
        Dim STRARRAY(21) As String

        ' Turning the header text onto its side is what lets labels such as "Act close 4" fit in a
        ' column only 20 wide. The 70-high header row set further down gives the rotated text its
        ' length.
        cellType1.TextOrientation = TextOrientation.FacingLeft
        ' Only channel columns 0 to 19 get the rotated cell type. The timing columns 20 to 23 keep
        ' the default header cell type and so read horizontally.
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 0).CellType = cellType1
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 1).CellType = cellType1
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 2).CellType = cellType1
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 3).CellType = cellType1
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 4).CellType = cellType1
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 5).CellType = cellType1
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 6).CellType = cellType1
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 7).CellType = cellType1
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 8).CellType = cellType1
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 9).CellType = cellType1
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 10).CellType = cellType1
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 11).CellType = cellType1
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 12).CellType = cellType1
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 13).CellType = cellType1
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 14).CellType = cellType1
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 15).CellType = cellType1
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 16).CellType = cellType1
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 17).CellType = cellType1
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 18).CellType = cellType1
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 19).CellType = cellType1

        ' The bevel goes on the same 20 header cells as the rotated cell type, giving each narrow
        ' channel its own outlined strip.
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 0).Border = Bevel
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 1).Border = Bevel
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 2).Border = Bevel
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 3).Border = Bevel
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 4).Border = Bevel
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 5).Border = Bevel
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 6).Border = Bevel
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 7).Border = Bevel
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 8).Border = Bevel
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 9).Border = Bevel
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 10).Border = Bevel
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 11).Border = Bevel
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 12).Border = Bevel
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 13).Border = Bevel
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 14).Border = Bevel
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 15).Border = Bevel
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 16).Border = Bevel
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 17).Border = Bevel
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 18).Border = Bevel
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 19).Border = Bevel

        ' Width 20 for each of the 20 channel columns, 0 through 19 inclusive. Step 1 is the
        ' default and changes nothing.
        For ccc = 0 To 19 Step 1
            fpRawData.Sheets(0).Columns(ccc).Width = 20
        Next
        ' The four timing columns are five times wider, 100 against 20, because their header text
        ' is not rotated and needs horizontal room.
        fpRawData.Sheets(0).Columns(20).Width = 100
        fpRawData.Sheets(0).Columns(21).Width = 100
        fpRawData.Sheets(0).Columns(22).Width = 100
        fpRawData.Sheets(0).Columns(23).Width = 100

        ' Header row 0 is 70 high so the rotated channel labels fit. The longest label in this
        ' grid, "Act close 4" at 11 characters, has to fit along this height.
        fpRawData.Sheets(0).ColumnHeader.Rows(0).Height = 70

        ' Channel labels count down from left to right within each kind. Column 0 is Keypad 4 and
        ' column 3 is Keypad 1, and the Opto, TTL in and Mic columns follow the same order. A
        ' relabelled or added channel has to keep this descending pattern to stay consistent with
        ' its neighbours. Columns 0 to 11 are green and vertically centred.
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 0).Text = "Keypad 4"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 0).ForeColor = Color.Green
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 0).VerticalAlignment = CellVerticalAlignment.Center

        fpRawData.Sheets(0).ColumnHeader.Cells(0, 1).Text = "Keypad 3"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 1).ForeColor = Color.Green
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 1).VerticalAlignment = CellVerticalAlignment.Center

        fpRawData.Sheets(0).ColumnHeader.Cells(0, 2).Text = "Keypad 2"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 2).ForeColor = Color.Green
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 2).VerticalAlignment = CellVerticalAlignment.Center

        fpRawData.Sheets(0).ColumnHeader.Cells(0, 3).Text = "Keypad 1"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 3).ForeColor = Color.Green
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 3).VerticalAlignment = CellVerticalAlignment.Center

        fpRawData.Sheets(0).ColumnHeader.Cells(0, 4).Text = "Opto 4"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 4).ForeColor = Color.Green
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 4).VerticalAlignment = CellVerticalAlignment.Center

        fpRawData.Sheets(0).ColumnHeader.Cells(0, 5).Text = "Opto 3"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 5).ForeColor = Color.Green
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 5).VerticalAlignment = CellVerticalAlignment.Center

        fpRawData.Sheets(0).ColumnHeader.Cells(0, 6).Text = "Opto 2"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 6).ForeColor = Color.Green
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 6).VerticalAlignment = CellVerticalAlignment.Center

        fpRawData.Sheets(0).ColumnHeader.Cells(0, 7).Text = "Opto 1"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 7).ForeColor = Color.Green
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 7).VerticalAlignment = CellVerticalAlignment.Center

        fpRawData.Sheets(0).ColumnHeader.Cells(0, 8).Text = "TTL in 2"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 8).ForeColor = Color.Green
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 8).VerticalAlignment = CellVerticalAlignment.Center

        fpRawData.Sheets(0).ColumnHeader.Cells(0, 9).Text = "TTL in 1"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 9).ForeColor = Color.Green
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 9).VerticalAlignment = CellVerticalAlignment.Center

        fpRawData.Sheets(0).ColumnHeader.Cells(0, 10).Text = "Mic 2"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 10).ForeColor = Color.Green
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 10).VerticalAlignment = CellVerticalAlignment.Center

        fpRawData.Sheets(0).ColumnHeader.Cells(0, 11).Text = "Mic 1"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 11).ForeColor = Color.Green
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 11).VerticalAlignment = CellVerticalAlignment.Center

        '***********************************************************************

        fpRawData.Sheets(0).ColumnHeader.Cells(0, 12).Text = "Act close 4"
        ' From column 12 the colour switches to red for the second group, columns 12 to 19, which
        ' again counts down within each kind: Act close 4 to 1, then TTL out 2 and 1, then Sounder
        ' 2 and 1.
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 12).ForeColor = Color.Red
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 12).VerticalAlignment = CellVerticalAlignment.Center

        fpRawData.Sheets(0).ColumnHeader.Cells(0, 13).Text = "Act close 3"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 13).ForeColor = Color.Red
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 13).VerticalAlignment = CellVerticalAlignment.Center

        fpRawData.Sheets(0).ColumnHeader.Cells(0, 14).Text = "Act close 2"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 14).ForeColor = Color.Red
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 14).VerticalAlignment = CellVerticalAlignment.Center

        fpRawData.Sheets(0).ColumnHeader.Cells(0, 15).Text = "Act close 1"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 15).ForeColor = Color.Red
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 15).VerticalAlignment = CellVerticalAlignment.Center

        fpRawData.Sheets(0).ColumnHeader.Cells(0, 16).Text = "TTL out 2"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 16).ForeColor = Color.Red
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 16).VerticalAlignment = CellVerticalAlignment.Center

        fpRawData.Sheets(0).ColumnHeader.Cells(0, 17).Text = "TTL out 1"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 17).ForeColor = Color.Red
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 17).VerticalAlignment = CellVerticalAlignment.Center

        fpRawData.Sheets(0).ColumnHeader.Cells(0, 18).Text = "Sounder 2"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 18).ForeColor = Color.Red
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 18).VerticalAlignment = CellVerticalAlignment.Center

        fpRawData.Sheets(0).ColumnHeader.Cells(0, 19).Text = "Sounder 1"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 19).ForeColor = Color.Red
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 19).VerticalAlignment = CellVerticalAlignment.Center

        ' The four timing headers get text only, with no colour, border, alignment or rotation, so
        ' they show in the grid's default header style.
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 20).Text = "Elapsed uS"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 21).Text = "Active uS"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 22).Text = "Elapsed mS"
        fpRawData.Sheets(0).ColumnHeader.Cells(0, 23).Text = "Active mS"

        ' Now the TTL spread ----------------------------

        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 0).CellType = cellType1
        ' The second grid repeats the same pattern over 16 channel columns, 0 to 15, using the
        ' same cellType1 object, so a change to that object affects headers in both grids.
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 1).CellType = cellType1
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 2).CellType = cellType1
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 3).CellType = cellType1
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 4).CellType = cellType1
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 5).CellType = cellType1
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 6).CellType = cellType1
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 7).CellType = cellType1
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 8).CellType = cellType1
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 9).CellType = cellType1
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 10).CellType = cellType1
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 11).CellType = cellType1
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 12).CellType = cellType1
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 13).CellType = cellType1
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 14).CellType = cellType1
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 15).CellType = cellType1

        ' The same shared bevel goes on the 16 channel header cells of the second grid, matching
        ' the cells given the rotated cell type above.
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 0).Border = Bevel
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 1).Border = Bevel
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 2).Border = Bevel
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 3).Border = Bevel
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 4).Border = Bevel
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 5).Border = Bevel
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 6).Border = Bevel
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 7).Border = Bevel
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 8).Border = Bevel
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 9).Border = Bevel
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 10).Border = Bevel
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 11).Border = Bevel
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 12).Border = Bevel
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 13).Border = Bevel
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 14).Border = Bevel
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 15).Border = Bevel

        ' Width 20 for channel columns 0 to 15 of the second grid. Because it has four fewer
        ' channel columns, its timing columns start at index 16 instead of 20.
        For ccc = 0 To 15 Step 1
            fpRawDataTTL.Sheets(0).Columns(ccc).Width = 20
        Next
        ' Columns 16 to 19 hold the timing headers here, four indices lower than in the first
        ' grid, each again 100 wide.
        fpRawDataTTL.Sheets(0).Columns(16).Width = 100
        fpRawDataTTL.Sheets(0).Columns(17).Width = 100
        fpRawDataTTL.Sheets(0).Columns(18).Width = 100
        fpRawDataTTL.Sheets(0).Columns(19).Width = 100

        ' The same 70-high header row lets the rotated labels of this grid fit, the longest being
        ' "TTLe Out 8" at 10 characters.
        fpRawDataTTL.Sheets(0).ColumnHeader.Rows(0).Height = 70

        ' Columns 0 to 7 form the green group, counting down from TTLe In 8 at column 0 to TTLe In
        ' 1 at column 7. This matches the descending order used in the first grid.
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 0).Text = "TTLe In 8"
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 0).ForeColor = Color.Green
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 0).VerticalAlignment = CellVerticalAlignment.Center

        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 1).Text = "TTLe In 7"
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 1).ForeColor = Color.Green
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 1).VerticalAlignment = CellVerticalAlignment.Center

        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 2).Text = "TTLe In 6"
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 2).ForeColor = Color.Green
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 2).VerticalAlignment = CellVerticalAlignment.Center

        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 3).Text = "TTLe In 5"
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 3).ForeColor = Color.Green
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 3).VerticalAlignment = CellVerticalAlignment.Center

        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 4).Text = "TTLe In 4"
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 4).ForeColor = Color.Green
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 4).VerticalAlignment = CellVerticalAlignment.Center

        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 5).Text = "TTLe In 3"
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 5).ForeColor = Color.Green
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 5).VerticalAlignment = CellVerticalAlignment.Center

        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 6).Text = "TTLe In 2"
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 6).ForeColor = Color.Green
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 6).VerticalAlignment = CellVerticalAlignment.Center

        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 7).Text = "TTLe In 1"
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 7).ForeColor = Color.Green
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 7).VerticalAlignment = CellVerticalAlignment.Center

        '***********************************************************************

        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 8).Text = "TTLe Out 8"
        ' Columns 8 to 15 form the red group, again descending, from TTLe Out 8 at column 8 to
        ' TTLe Out 1 at column 15.
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 8).ForeColor = Color.Red
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 8).VerticalAlignment = CellVerticalAlignment.Center

        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 9).Text = "TTLe Out 7"
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 9).ForeColor = Color.Red
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 9).VerticalAlignment = CellVerticalAlignment.Center

        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 10).Text = "TTLe Out 6"
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 10).ForeColor = Color.Red
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 10).VerticalAlignment = CellVerticalAlignment.Center

        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 11).Text = "TTLe Out 5"
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 11).ForeColor = Color.Red
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 11).VerticalAlignment = CellVerticalAlignment.Center

        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 12).Text = "TTLe Out 4"
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 12).ForeColor = Color.Red
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 12).VerticalAlignment = CellVerticalAlignment.Center

        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 13).Text = "TTLe Out 3"
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 13).ForeColor = Color.Red
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 13).VerticalAlignment = CellVerticalAlignment.Center

        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 14).Text = "TTLe Out 2"
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 14).ForeColor = Color.Red
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 14).VerticalAlignment = CellVerticalAlignment.Center

        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 15).Text = "TTLe Out 1"
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 15).ForeColor = Color.Red
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 15).VerticalAlignment = CellVerticalAlignment.Center

        '***********************************************************************

        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 16).Text = "Elapsed uS"
        ' The timing labels reuse the same four texts as the first grid in the same order, shifted
        ' to columns 16 to 19, and like there they keep the default header style.
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 17).Text = "Active uS"
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 18).Text = "Elapsed mS"
        fpRawDataTTL.Sheets(0).ColumnHeader.Cells(0, 19).Text = "Active mS"

    End Sub

End Class
