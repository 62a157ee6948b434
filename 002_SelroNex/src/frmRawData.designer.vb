<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRawData
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents sprRawData As System.Windows.Forms.DataGridView
    Friend WithEvents txtRawData As System.Windows.Forms.TextBox
    Friend WithEvents txtRawDataTTL As System.Windows.Forms.TextBox
    Friend WithEvents sprRawDataTTL As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents fpRawData As FarPoint.Win.Spread.FpSpread
    Friend WithEvents fpRawData_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents fpRawDataTTL As FarPoint.Win.Spread.FpSpread
    Friend WithEvents fpRawDataTTL_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents grpStuffToDelete As System.Windows.Forms.GroupBox
    Friend WithEvents ctnFlyOutMenuRawData As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ctnFlyOutMenuRawDataTTL As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRawData))
        Me.sprRawData = New System.Windows.Forms.DataGridView()
        Me.txtRawData = New System.Windows.Forms.TextBox()
        Me.txtRawDataTTL = New System.Windows.Forms.TextBox()
        Me.sprRawDataTTL = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.fpRawData = New FarPoint.Win.Spread.FpSpread()
        Me.ctnFlyOutMenuRawData = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.fpRawData_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.fpRawDataTTL = New FarPoint.Win.Spread.FpSpread()
        Me.ctnFlyOutMenuRawDataTTL = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.fpRawDataTTL_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.grpStuffToDelete = New System.Windows.Forms.GroupBox()
        CType(Me.sprRawData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprRawDataTTL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fpRawData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctnFlyOutMenuRawData.SuspendLayout()
        CType(Me.fpRawData_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fpRawDataTTL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctnFlyOutMenuRawDataTTL.SuspendLayout()
        CType(Me.fpRawDataTTL_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpStuffToDelete.SuspendLayout()
        Me.SuspendLayout()
        '
        'sprRawData
        '
        Me.sprRawData.AllowUserToDeleteRows = False
        Me.sprRawData.AllowUserToResizeColumns = False
        Me.sprRawData.AllowUserToResizeRows = False
        Me.sprRawData.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.NullValue = Nothing
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.sprRawData.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.sprRawData.ColumnHeadersHeight = 18
        Me.sprRawData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.sprRawData.Location = New System.Drawing.Point(119, 19)
        Me.sprRawData.Name = "sprRawData"
        Me.sprRawData.ReadOnly = True
        Me.sprRawData.RowHeadersWidth = 60
        Me.sprRawData.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.sprRawData.Size = New System.Drawing.Size(55, 46)
        Me.sprRawData.TabIndex = 2
        '
        'txtRawData
        '
        Me.txtRawData.AcceptsReturn = True
        Me.txtRawData.AcceptsTab = True
        Me.txtRawData.Location = New System.Drawing.Point(6, 19)
        Me.txtRawData.Multiline = True
        Me.txtRawData.Name = "txtRawData"
        Me.txtRawData.ReadOnly = True
        Me.txtRawData.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRawData.Size = New System.Drawing.Size(107, 46)
        Me.txtRawData.TabIndex = 4
        Me.txtRawData.WordWrap = False
        '
        'txtRawDataTTL
        '
        Me.txtRawDataTTL.AcceptsReturn = True
        Me.txtRawDataTTL.AcceptsTab = True
        Me.txtRawDataTTL.Location = New System.Drawing.Point(6, 67)
        Me.txtRawDataTTL.Multiline = True
        Me.txtRawDataTTL.Name = "txtRawDataTTL"
        Me.txtRawDataTTL.ReadOnly = True
        Me.txtRawDataTTL.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRawDataTTL.Size = New System.Drawing.Size(107, 46)
        Me.txtRawDataTTL.TabIndex = 7
        Me.txtRawDataTTL.WordWrap = False
        '
        'sprRawDataTTL
        '
        Me.sprRawDataTTL.AllowUserToDeleteRows = False
        Me.sprRawDataTTL.AllowUserToResizeColumns = False
        Me.sprRawDataTTL.AllowUserToResizeRows = False
        Me.sprRawDataTTL.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.NullValue = Nothing
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.sprRawDataTTL.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.sprRawDataTTL.ColumnHeadersHeight = 18
        Me.sprRawDataTTL.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.sprRawDataTTL.Location = New System.Drawing.Point(119, 67)
        Me.sprRawDataTTL.Name = "sprRawDataTTL"
        Me.sprRawDataTTL.ReadOnly = True
        Me.sprRawDataTTL.RowHeadersWidth = 60
        Me.sprRawDataTTL.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.sprRawDataTTL.Size = New System.Drawing.Size(55, 46)
        Me.sprRawDataTTL.TabIndex = 8
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(8, 7)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Debug"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'fpRawData
        '
        Me.fpRawData.AccessibleDescription = "fpRawData, Sheet1, Row 0, Column 0, "
        Me.fpRawData.ContextMenuStrip = Me.ctnFlyOutMenuRawData
        Me.fpRawData.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.fpRawData.Location = New System.Drawing.Point(8, 7)
        Me.fpRawData.Name = "fpRawData"
        Me.fpRawData.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.fpRawData_Sheet1})
        Me.fpRawData.Size = New System.Drawing.Size(1053, 110)
        Me.fpRawData.TabIndex = 10
        Me.fpRawData.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'ctnFlyOutMenuRawData
        '
        Me.ctnFlyOutMenuRawData.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToolStripMenuItem})
        Me.ctnFlyOutMenuRawData.Name = "ctnFlyOutMenu"
        Me.ctnFlyOutMenuRawData.Size = New System.Drawing.Size(192, 26)
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.CopyToolStripMenuItem.Text = "Copy Selected"
        '
        'fpRawData_Sheet1
        '
        Me.fpRawData_Sheet1.Reset()
        Me.fpRawData_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.fpRawData_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.fpRawData_Sheet1.ColumnCount = 24
        Me.fpRawData_Sheet1.RowCount = 1
        Me.fpRawData_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.fpRawData_Sheet1.Cells.Get(0, 20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.fpRawData_Sheet1.Cells.Get(0, 21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.fpRawData_Sheet1.Cells.Get(0, 22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Cells.Get(0, 23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.fpRawData_Sheet1.Cells.Get(0, 23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.ColumnHeader.Rows.Get(0).Height = 60.0!
        Me.fpRawData_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(0).Width = 20.0!
        Me.fpRawData_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(1).Width = 20.0!
        Me.fpRawData_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(2).Width = 20.0!
        Me.fpRawData_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(3).Width = 20.0!
        Me.fpRawData_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(4).Width = 20.0!
        Me.fpRawData_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(5).Width = 20.0!
        Me.fpRawData_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(6).Width = 20.0!
        Me.fpRawData_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(7).Width = 20.0!
        Me.fpRawData_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(8).Width = 20.0!
        Me.fpRawData_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(9).Width = 20.0!
        Me.fpRawData_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(10).Width = 20.0!
        Me.fpRawData_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(11).Width = 20.0!
        Me.fpRawData_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(12).Width = 20.0!
        Me.fpRawData_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(13).Width = 20.0!
        Me.fpRawData_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(14).Width = 20.0!
        Me.fpRawData_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(15).Width = 20.0!
        Me.fpRawData_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(16).Width = 20.0!
        Me.fpRawData_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(17).Width = 20.0!
        Me.fpRawData_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(18).Width = 20.0!
        Me.fpRawData_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(19).Width = 20.0!
        Me.fpRawData_Sheet1.Columns.Get(20).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.fpRawData_Sheet1.Columns.Get(20).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(20).Width = 70.0!
        Me.fpRawData_Sheet1.Columns.Get(21).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.fpRawData_Sheet1.Columns.Get(21).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(21).Width = 70.0!
        Me.fpRawData_Sheet1.Columns.Get(22).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.fpRawData_Sheet1.Columns.Get(22).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(22).Width = 70.0!
        Me.fpRawData_Sheet1.Columns.Get(23).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.fpRawData_Sheet1.Columns.Get(23).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawData_Sheet1.Columns.Get(23).Width = 70.0!
        Me.fpRawData_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
        Me.fpRawData_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.fpRawData_Sheet1.RowHeader.Columns.Get(0).Width = 95.0!
        Me.fpRawData_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'fpRawDataTTL
        '
        Me.fpRawDataTTL.AccessibleDescription = ""
        Me.fpRawDataTTL.ContextMenuStrip = Me.ctnFlyOutMenuRawDataTTL
        Me.fpRawDataTTL.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.fpRawDataTTL.Location = New System.Drawing.Point(8, 125)
        Me.fpRawDataTTL.Name = "fpRawDataTTL"
        Me.fpRawDataTTL.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.fpRawDataTTL_Sheet1})
        Me.fpRawDataTTL.Size = New System.Drawing.Size(1053, 109)
        Me.fpRawDataTTL.TabIndex = 11
        Me.fpRawDataTTL.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'ctnFlyOutMenuRawDataTTL
        '
        Me.ctnFlyOutMenuRawDataTTL.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.ctnFlyOutMenuRawDataTTL.Name = "ctnFlyOutMenu"
        Me.ctnFlyOutMenuRawDataTTL.Size = New System.Drawing.Size(192, 48)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(191, 22)
        Me.ToolStripMenuItem1.Text = "Copy Selected"
        '
        'fpRawDataTTL_Sheet1
        '
        Me.fpRawDataTTL_Sheet1.Reset()
        Me.fpRawDataTTL_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.fpRawDataTTL_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.fpRawDataTTL_Sheet1.ColumnCount = 20
        Me.fpRawDataTTL_Sheet1.RowCount = 1
        Me.fpRawDataTTL_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(0).Width = 20.0!
        Me.fpRawDataTTL_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(1).Width = 20.0!
        Me.fpRawDataTTL_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(2).Width = 20.0!
        Me.fpRawDataTTL_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(3).Width = 20.0!
        Me.fpRawDataTTL_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(4).Width = 20.0!
        Me.fpRawDataTTL_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(5).Width = 20.0!
        Me.fpRawDataTTL_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(6).Width = 20.0!
        Me.fpRawDataTTL_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(7).Width = 20.0!
        Me.fpRawDataTTL_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(8).Width = 20.0!
        Me.fpRawDataTTL_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(9).Width = 20.0!
        Me.fpRawDataTTL_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(10).Width = 20.0!
        Me.fpRawDataTTL_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(11).Width = 20.0!
        Me.fpRawDataTTL_Sheet1.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(12).Width = 20.0!
        Me.fpRawDataTTL_Sheet1.Columns.Get(13).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(13).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(13).Width = 20.0!
        Me.fpRawDataTTL_Sheet1.Columns.Get(14).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(14).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(14).Width = 20.0!
        Me.fpRawDataTTL_Sheet1.Columns.Get(15).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(15).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(15).Width = 20.0!
        Me.fpRawDataTTL_Sheet1.Columns.Get(16).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.fpRawDataTTL_Sheet1.Columns.Get(16).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(16).Width = 70.0!
        Me.fpRawDataTTL_Sheet1.Columns.Get(17).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.fpRawDataTTL_Sheet1.Columns.Get(17).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(17).Width = 70.0!
        Me.fpRawDataTTL_Sheet1.Columns.Get(18).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.fpRawDataTTL_Sheet1.Columns.Get(18).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(18).Width = 70.0!
        Me.fpRawDataTTL_Sheet1.Columns.Get(19).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.fpRawDataTTL_Sheet1.Columns.Get(19).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.fpRawDataTTL_Sheet1.Columns.Get(19).Width = 70.0!
        Me.fpRawDataTTL_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
        Me.fpRawDataTTL_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.fpRawDataTTL_Sheet1.RowHeader.Columns.Get(0).Width = 95.0!
        Me.fpRawDataTTL_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'grpStuffToDelete
        '
        Me.grpStuffToDelete.Controls.Add(Me.txtRawData)
        Me.grpStuffToDelete.Controls.Add(Me.sprRawData)
        Me.grpStuffToDelete.Controls.Add(Me.sprRawDataTTL)
        Me.grpStuffToDelete.Controls.Add(Me.txtRawDataTTL)
        Me.grpStuffToDelete.Location = New System.Drawing.Point(629, 113)
        Me.grpStuffToDelete.Name = "grpStuffToDelete"
        Me.grpStuffToDelete.Size = New System.Drawing.Size(183, 121)
        Me.grpStuffToDelete.TabIndex = 12
        Me.grpStuffToDelete.TabStop = False
        Me.grpStuffToDelete.Text = "Stuff to delete"
        Me.grpStuffToDelete.Visible = False
        '
        'frmRawData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1070, 243)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.grpStuffToDelete)
        Me.Controls.Add(Me.fpRawDataTTL)
        Me.Controls.Add(Me.fpRawData)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRawData"
        Me.Text = "Raw Line Change Data"
        CType(Me.sprRawData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprRawDataTTL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fpRawData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctnFlyOutMenuRawData.ResumeLayout(False)
        CType(Me.fpRawData_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fpRawDataTTL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctnFlyOutMenuRawDataTTL.ResumeLayout(False)
        CType(Me.fpRawDataTTL_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpStuffToDelete.ResumeLayout(False)
        Me.grpStuffToDelete.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
