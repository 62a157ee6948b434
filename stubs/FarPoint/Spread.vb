' Stand-in for the third-party FarPoint spreadsheet library (namespaces FarPoint.Win,
' FarPoint.Win.Spread, .Model and .CellType). Only the members the program uses: sheets keep what is
' written into their cells, the grid draws its cells as plain text, the user's selection is kept, and
' ClipboardCopy puts the selected block on the clipboard as tab-separated text.
Imports System.ComponentModel
Imports System.Text

Namespace FarPoint.Win

    Public Enum BevelBorderType
        Lowered
        Raised
    End Enum

    Public Enum TextOrientation
        TextHorizontal = 0
        TextVertical = 1
        TextTopDown = 2
        FacingLeft = 3
        FacingRight = 4
    End Enum

    Public Class BevelBorder
        ''' <summary>
        ''' All arguments are discarded and no bevel is ever drawn, whereas FarPoint's BevelBorder
        ''' keeps the type, colors, width and sides and draws the border with them.
        ''' </summary>
        Public Sub New(ByVal type As BevelBorderType, ByVal highlight As Color, ByVal shadow As Color, ByVal width As Integer, ByVal left As Boolean, ByVal top As Boolean, ByVal right As Boolean, ByVal bottom As Boolean)
        End Sub
    End Class

End Namespace

Namespace FarPoint.Win.Spread.CellType

    Public Class EditBaseCellType
        Public Property TextOrientation As FarPoint.Win.TextOrientation
    End Class

    Public Class TextCellType
        Inherits EditBaseCellType
    End Class

End Namespace

Namespace FarPoint.Win.Spread.Model

    Public Enum ReferenceStyle
        A1
        R1C1
    End Enum

    Public Class CellRange
        Public ReadOnly Row As Integer
        Public ReadOnly Column As Integer
        Public ReadOnly RowCount As Integer
        Public ReadOnly ColumnCount As Integer

        Public Sub New(ByVal row As Integer, ByVal column As Integer, ByVal rowCount As Integer, ByVal columnCount As Integer)
            Me.Row = row
            Me.Column = column
            Me.RowCount = rowCount
            Me.ColumnCount = columnCount
        End Sub
    End Class

End Namespace

Namespace FarPoint.Win.Spread

    Public Enum CellHorizontalAlignment
        General = 0
        Left = 1
        Center = 2
        Right = 3
    End Enum

    Public Enum CellVerticalAlignment
        General = 0
        Top = 1
        Center = 2
        Bottom = 3
    End Enum

    <Flags()> Public Enum ClipboardCopyOptions
        None = 0
        All = 1
    End Enum

    Public Enum OperationMode
        Normal
        [ReadOnly]
    End Enum

    Public Enum ScrollBarPolicy
        AsNeeded
        Always
        Never
    End Enum

    Public Class Cell
        Private objValue As Object
        Private strText As String
        Public Property HorizontalAlignment As CellHorizontalAlignment
        Public Property VerticalAlignment As CellVerticalAlignment
        Public Property ForeColor As Color = Color.Empty
        Public Property BackColor As Color = Color.Empty
        Public Property CellType As Object
        Public Property Border As Object

        Public Property Value As Object
            Get
                Return objValue
            End Get
            Set(ByVal value As Object)
                objValue = value
                strText = Nothing
            End Set
        End Property

        ''' <summary>What was written as Text, else the string form of Value ("" when empty).</summary>
        Public Property Text As String
            Get
                If strText IsNot Nothing Then Return strText
                Return If(objValue Is Nothing, "", Convert.ToString(objValue))
            End Get
            Set(ByVal value As String)
                strText = value
                objValue = value
            End Set
        End Property
    End Class

    Public Class Cells
        Private ReadOnly objCells As New Dictionary(Of Long, Cell)

        Default Public ReadOnly Property Item(ByVal row As Integer, ByVal column As Integer) As Cell
            Get
                Return [Get](row, column)
            End Get
        End Property

        Public Function [Get](ByVal row As Integer, ByVal column As Integer) As Cell
            Dim lngKey As Long = CLng(row) << 32 Or CUInt(column)
            Dim objCell As Cell = Nothing
            If Not objCells.TryGetValue(lngKey, objCell) Then
                objCell = New Cell
                objCells(lngKey) = objCell
            End If
            Return objCell
        End Function

        Friend Function Find(ByVal row As Integer, ByVal column As Integer) As Cell
            Dim objCell As Cell = Nothing
            objCells.TryGetValue(CLng(row) << 32 Or CUInt(column), objCell)
            Return objCell
        End Function

        Friend Sub RemoveRowsFrom(ByVal row As Integer)
            For Each lngKey As Long In objCells.Keys.Where(Function(k) (k >> 32) >= row).ToList
                objCells.Remove(lngKey)
            Next
        End Sub

        Friend Sub Clear(ByVal row As Integer, ByVal column As Integer, ByVal rowCount As Integer, ByVal columnCount As Integer)
            For r As Integer = row To row + rowCount - 1
                For c As Integer = column To column + columnCount - 1
                    Dim objCell As Cell = Find(r, c)
                    If objCell IsNot Nothing Then objCell.Value = Nothing
                Next
            Next
        End Sub

        Friend Sub RemoveAll()
            objCells.Clear()
        End Sub
    End Class

    Public Class Column
        Public Property Width As Single = 60
        Public Property HorizontalAlignment As CellHorizontalAlignment
        Public Property VerticalAlignment As CellVerticalAlignment
        Public Property Resizable As Boolean = True
    End Class

    Public Class Columns
        Private ReadOnly objColumns As New Dictionary(Of Integer, Column)
        Public ReadOnly Property [Default] As New Column

        Default Public ReadOnly Property Item(ByVal column As Integer) As Column
            Get
                Return [Get](column)
            End Get
        End Property

        Public Function [Get](ByVal column As Integer) As Column
            If Not objColumns.ContainsKey(column) Then objColumns(column) = New Column
            Return objColumns(column)
        End Function
    End Class

    Public Class Row
        Public Property Height As Single = 20
    End Class

    Public Class Rows
        Friend Cleared As Action
        Private ReadOnly objRows As New Dictionary(Of Integer, Row)

        Default Public ReadOnly Property Item(ByVal row As Integer) As Row
            Get
                Return [Get](row)
            End Get
        End Property

        Public Function [Get](ByVal row As Integer) As Row
            If Not objRows.ContainsKey(row) Then objRows(row) = New Row
            Return objRows(row)
        End Function

        Public Sub Clear()
            If Cleared IsNot Nothing Then Cleared()
        End Sub
    End Class

    Public Class StyleInfo
        Public Property CellType As Object
    End Class

    Public Class HeaderView
        Public ReadOnly Property Cells As New Cells
        Public ReadOnly Property Columns As New Columns
        Public ReadOnly Property Rows As New Rows
        Public ReadOnly Property DefaultStyle As New StyleInfo
    End Class

    Public Class SheetView
        Implements ISupportInitialize
        Friend Owner As FpSpread
        Private objCells As New Cells
        Private intRowCount As Integer
        Private intColumnCount As Integer
        Friend ActiveRow As Integer
        Friend ActiveColumn As Integer
        Friend ReadOnly Selections As New List(Of Model.CellRange)
        Public ReadOnly Property Columns As New Columns
        Public ReadOnly Property Rows As New Rows
        Public ReadOnly Property ColumnHeader As New HeaderView
        Public ReadOnly Property RowHeader As New HeaderView
        Public Property SheetName As String = "Sheet1"
        Public Property ReferenceStyle As Model.ReferenceStyle
        Public Property OperationMode As OperationMode

        Public Sub New()
            Rows.Cleared = Sub()
                               objCells.RemoveAll()
                               RowCount = 0
                           End Sub
        End Sub

        Public ReadOnly Property Cells As Cells
            Get
                Return objCells
            End Get
        End Property

        Public Property RowCount As Integer
            Get
                Return intRowCount
            End Get
            Set(ByVal value As Integer)
                ' Rows cut off lose what they held, as in a spreadsheet.
                If value < intRowCount Then objCells.RemoveRowsFrom(Math.Max(0, value))
                intRowCount = Math.Max(0, value)
                Changed()
            End Set
        End Property

        Public Property ColumnCount As Integer
            Get
                Return intColumnCount
            End Get
            Set(ByVal value As Integer)
                intColumnCount = Math.Max(0, value)
                Changed()
            End Set
        End Property

        Private Sub Changed()
            If Owner IsNot Nothing Then Owner.Invalidate()
        End Sub

        ''' <summary>
        ''' Resets only the cells, the row and column counts and the selection. Columns, rows,
        ''' headers, sheet name and modes keep their settings, unlike FarPoint, whose Reset returns
        ''' the whole sheet to its defaults.
        ''' </summary>
        Public Sub Reset()
            objCells = New Cells
            intRowCount = 0
            intColumnCount = 0
            Selections.Clear()
        End Sub

        ''' <summary>
        ''' dataOnly is ignored and only cell values are cleared, while FarPoint also clears
        ''' formatting when dataOnly is False.
        ''' </summary>
        Public Sub ClearRange(ByVal row As Integer, ByVal column As Integer, ByVal rowCount As Integer, ByVal columnCount As Integer, ByVal dataOnly As Boolean)
            objCells.Clear(row, column, rowCount, columnCount)
            Changed()
        End Sub

        Public Sub SetActiveCell(ByVal row As Integer, ByVal column As Integer)
            ActiveRow = row
            ActiveColumn = column
            Changed()
        End Sub

        ''' <summary>The selected block; the active cell when the user selected nothing.</summary>
        Public Function GetSelection(ByVal index As Integer) As Model.CellRange
            If index < Selections.Count Then Return Selections(index)
            Return New Model.CellRange(ActiveRow, ActiveColumn, 1, 1)
        End Function

        ''' <summary>Adds a block to the selection; a row of -1 means every row (with the column headers).</summary>
        Public Sub AddSelection(ByVal row As Integer, ByVal column As Integer, ByVal rowCount As Integer, ByVal columnCount As Integer)
            Selections.Add(New Model.CellRange(row, column, rowCount, columnCount))
            Changed()
        End Sub

        Public Sub ClearSelection()
            Selections.Clear()
            Changed()
        End Sub

        ''' <summary>Puts the selected cells on the clipboard, one line a row, cells separated by tabs (a line break in a cell becomes a space).</summary>
        Public Sub ClipboardCopy(ByVal options As ClipboardCopyOptions)
            Dim objRange As Model.CellRange = GetSelection(0)
            Dim objText As New StringBuilder
            Dim intFirstRow As Integer = objRange.Row, intLastRow As Integer = objRange.Row + objRange.RowCount - 1
            If objRange.Row < 0 Then
                intFirstRow = 0
                intLastRow = intRowCount - 1
                AppendRow(objText, ColumnHeader.Cells, 0, objRange)
            End If
            For r As Integer = intFirstRow To intLastRow
                AppendRow(objText, objCells, r, objRange)
            Next
            If objText.Length > 0 Then Clipboard.SetText(objText.ToString)
        End Sub

        Private Shared Sub AppendRow(ByVal objText As StringBuilder, ByVal objFrom As Cells, ByVal intRow As Integer, ByVal objRange As Model.CellRange)
            For c As Integer = objRange.Column To objRange.Column + objRange.ColumnCount - 1
                Dim objCell As Cell = objFrom.Find(intRow, c)
                If c > objRange.Column Then objText.Append(vbTab)
                If objCell IsNot Nothing Then objText.Append(objCell.Text.Replace(vbCrLf, " ").Replace(vbLf, " "))
            Next
            objText.Append(vbCrLf)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SheetViewCollection
        Inherits System.Collections.ObjectModel.Collection(Of SheetView)
        Friend Owner As FpSpread

        Public Sub AddRange(ByVal sheets() As SheetView)
            For Each objSheet As SheetView In sheets
                Add(objSheet)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As SheetView)
            MyBase.InsertItem(index, item)
            item.Owner = Owner
        End Sub
    End Class

    ''' <summary>The grid: draws the first sheet's header and cells as plain text; click or drag selects, the wheel scrolls.</summary>
    Public Class FpSpread
        Inherits Control
        Implements ISupportInitialize
        Private Const intRowHeight As Integer = 18
        Private intTopRow As Integer
        Private objSelectStart As Point = New Point(-1, -1)
        Public ReadOnly Property Sheets As New SheetViewCollection
        ''' <summary>
        ''' Both policies are ignored: this grid shows no scroll bars and scrolls only by the mouse
        ''' wheel, unlike FarPoint, which shows its bars as the policy says.
        ''' </summary>
        Public Property HorizontalScrollBarPolicy As ScrollBarPolicy
        Public Property VerticalScrollBarPolicy As ScrollBarPolicy

        Public Sub New()
            Sheets.Owner = Me
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint Or ControlStyles.Selectable, True)
            BackColor = Color.White
        End Sub

        Public ReadOnly Property ActiveSheet As SheetView
            Get
                Return Sheets(0)
            End Get
        End Property

        ''' <summary>Scrolls the active cell of the first sheet into view.</summary>
        Public Sub ShowActiveCell(ByVal verticalPosition As Integer, ByVal horizontalPosition As Integer)
            intTopRow = Math.Max(0, ActiveSheet.ActiveRow - 1)
            Invalidate()
        End Sub

        Private Function ColumnWidth(ByVal intColumn As Integer) As Integer
            Return Math.Max(20, CInt(ActiveSheet.Columns(intColumn).Width))
        End Function

        Private Function CellAt(ByVal p As Point) As Point
            Dim intX As Integer = 40, intColumn As Integer = 0
            While intColumn < ActiveSheet.ColumnCount - 1 AndAlso p.X > intX + ColumnWidth(intColumn)
                intX += ColumnWidth(intColumn)
                intColumn += 1
            End While
            Return New Point(intColumn, Math.Max(0, Math.Min(ActiveSheet.RowCount - 1, intTopRow + (p.Y - intRowHeight) \ intRowHeight)))
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Focus()
            If Sheets.Count > 0 AndAlso e.Button = MouseButtons.Left AndAlso e.Y > intRowHeight Then
                objSelectStart = CellAt(e.Location)
                Select_(objSelectStart, objSelectStart)
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            If objSelectStart.X >= 0 AndAlso e.Button = MouseButtons.Left Then Select_(objSelectStart, CellAt(e.Location))
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            objSelectStart = New Point(-1, -1)
            MyBase.OnMouseUp(e)
        End Sub

        Private Sub Select_(ByVal a As Point, ByVal b As Point)
            ActiveSheet.ClearSelection()
            ActiveSheet.SetActiveCell(a.Y, a.X)
            ActiveSheet.AddSelection(Math.Min(a.Y, b.Y), Math.Min(a.X, b.X), Math.Abs(a.Y - b.Y) + 1, Math.Abs(a.X - b.X) + 1)
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            If Sheets.Count > 0 Then intTopRow = Math.Max(0, Math.Min(ActiveSheet.RowCount - 1, intTopRow - Math.Sign(e.Delta) * 3))
            Invalidate()
            MyBase.OnMouseWheel(e)
        End Sub

        ''' <summary>
        ''' Cell ForeColor, alignments, cell types and borders, and row heights are ignored. Text is
        ''' always black in rows 18 pixels high, while FarPoint draws cells with their own colors,
        ''' alignment and sizes.
        ''' </summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            If Sheets.Count = 0 Then Return
            Dim objSheet As SheetView = ActiveSheet, g As Graphics = e.Graphics
            Dim objSelection As Model.CellRange = If(objSheet.Selections.Count > 0, objSheet.Selections(0), Nothing)
            Dim intX As Integer = 40
            For c As Integer = 0 To objSheet.ColumnCount - 1
                If intX > Width Then Exit For
                Dim intWidth As Integer = ColumnWidth(c)
                Dim objHeader As Cell = objSheet.ColumnHeader.Cells.Find(0, c)
                g.FillRectangle(Brushes.Gainsboro, intX, 0, intWidth, intRowHeight)
                g.DrawRectangle(Pens.Gray, intX, 0, intWidth, intRowHeight)
                If objHeader IsNot Nothing Then g.DrawString(objHeader.Text, Font, Brushes.Black, New RectangleF(intX + 1, 1, intWidth - 2, intRowHeight - 2))
                Dim intRow As Integer = intTopRow, intY As Integer = intRowHeight
                While intRow < objSheet.RowCount AndAlso intY < Height
                    Dim objCell As Cell = objSheet.Cells.Find(intRow, c)
                    Dim blnSelected As Boolean = objSelection IsNot Nothing AndAlso intRow >= objSelection.Row AndAlso intRow < objSelection.Row + objSelection.RowCount AndAlso c >= objSelection.Column AndAlso c < objSelection.Column + objSelection.ColumnCount
                    If blnSelected Then
                        g.FillRectangle(Brushes.LightSteelBlue, intX, intY, intWidth, intRowHeight)
                    ElseIf objCell IsNot Nothing AndAlso Not objCell.BackColor.IsEmpty Then
                        Using objBrush As New SolidBrush(objCell.BackColor)
                            g.FillRectangle(objBrush, intX, intY, intWidth, intRowHeight)
                        End Using
                    End If
                    g.DrawRectangle(Pens.LightGray, intX, intY, intWidth, intRowHeight)
                    If objCell IsNot Nothing Then g.DrawString(objCell.Text, Font, Brushes.Black, New RectangleF(intX + 1, intY + 1, intWidth - 2, intRowHeight - 2))
                    intRow += 1
                    intY += intRowHeight
                End While
                intX += intWidth
            Next
            Dim intRowLabel As Integer = intTopRow, intLabelY As Integer = intRowHeight
            While intRowLabel < objSheet.RowCount AndAlso intLabelY < Height
                g.FillRectangle(Brushes.Gainsboro, 0, intLabelY, 40, intRowHeight)
                g.DrawString(CStr(intRowLabel + 1), Font, Brushes.Black, 2, intLabelY + 2)
                intRowLabel += 1
                intLabelY += intRowHeight
            End While
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
