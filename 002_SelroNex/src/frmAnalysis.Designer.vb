<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAnalysis
    Inherits System.Windows.Forms.Form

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAnalysis))
        Me.sprLineByLine = New System.Windows.Forms.DataGridView()
        Me.fpLineByLine = New FarPoint.Win.Spread.FpSpread()
        Me.ctnFlyOutMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.GraphSelectedLineChangesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.fpLineByLine_Sheet1 = New FarPoint.Win.Spread.SheetView()
        CType(Me.sprLineByLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fpLineByLine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctnFlyOutMenu.SuspendLayout()
        CType(Me.fpLineByLine_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sprLineByLine
        '
        Me.sprLineByLine.AllowUserToResizeColumns = False
        Me.sprLineByLine.AllowUserToResizeRows = False
        Me.sprLineByLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.sprLineByLine.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.EnableAlwaysIncludeHeaderText
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.sprLineByLine.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.sprLineByLine.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.sprLineByLine.Location = New System.Drawing.Point(8, 221)
        Me.sprLineByLine.Name = "sprLineByLine"
        Me.sprLineByLine.ReadOnly = True
        Me.sprLineByLine.RowHeadersWidth = 60
        Me.sprLineByLine.Size = New System.Drawing.Size(183, 51)
        Me.sprLineByLine.TabIndex = 1
        Me.sprLineByLine.Visible = False
        '
        'fpLineByLine
        '
        Me.fpLineByLine.AccessibleDescription = "fpLineByLine, Sheet1, Row 0, Column 0, "
        Me.fpLineByLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.fpLineByLine.ContextMenuStrip = Me.ctnFlyOutMenu
        Me.fpLineByLine.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.fpLineByLine.Location = New System.Drawing.Point(8, 8)
        Me.fpLineByLine.Name = "fpLineByLine"
        Me.fpLineByLine.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.fpLineByLine_Sheet1})
        Me.fpLineByLine.Size = New System.Drawing.Size(1604, 265)
        Me.fpLineByLine.TabIndex = 2
        Me.fpLineByLine.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        '
        'ctnFlyOutMenu
        '
        Me.ctnFlyOutMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToolStripMenuItem, Me.ToolStripSeparator1, Me.GraphSelectedLineChangesToolStripMenuItem})
        Me.ctnFlyOutMenu.Name = "ctnFlyOutMenu"
        Me.ctnFlyOutMenu.Size = New System.Drawing.Size(243, 54)
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.CopyToolStripMenuItem.Text = "Copy Selected"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(239, 6)
        '
        'GraphSelectedLineChangesToolStripMenuItem
        '
        Me.GraphSelectedLineChangesToolStripMenuItem.Name = "GraphSelectedLineChangesToolStripMenuItem"
        Me.GraphSelectedLineChangesToolStripMenuItem.ShortcutKeyDisplayString = "G"
        Me.GraphSelectedLineChangesToolStripMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.GraphSelectedLineChangesToolStripMenuItem.Text = "Graph Selected Line Changes"
        '
        'fpLineByLine_Sheet1
        '
        Me.fpLineByLine_Sheet1.Reset()
        Me.fpLineByLine_Sheet1.SheetName = "Sheet1"
        Me.fpLineByLine_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        '
        'fpLineByLine_Sheet1
        '
        Me.fpLineByLine_Sheet1.ColumnCount = 108
        Me.fpLineByLine_Sheet1.RowCount = 1
        Me.fpLineByLine_Sheet1.Cells.Get(0, 0).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 0).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 1).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 1).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 2).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 2).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 3).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 3).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 4).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 4).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 5).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 5).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 6).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 6).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 7).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 7).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 8).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 8).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 9).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 9).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 10).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 10).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 11).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 11).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 12).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 12).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 13).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 13).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 14).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 14).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 15).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 15).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 16).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 16).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 17).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 17).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 18).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 18).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 19).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 19).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 20).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 20).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 21).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 21).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 22).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 22).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 23).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 23).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 24).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 24).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 25).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 25).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 26).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 26).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 27).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 27).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 28).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 28).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 29).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 29).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 30).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 30).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 31).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 31).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 32).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 32).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 33).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 33).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 34).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 34).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 35).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 35).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 36).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 36).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 37).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 37).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 38).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 38).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 39).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 39).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 40).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 40).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 41).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 41).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 42).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 42).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 43).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 43).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 44).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 44).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 45).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 45).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 46).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 46).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 47).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 47).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 48).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 48).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 49).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 49).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 50).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 50).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 51).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 51).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 52).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 52).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 53).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 53).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 54).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 54).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 55).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 55).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 56).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 56).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 57).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 57).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 58).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 58).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 59).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 59).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 60).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 60).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 61).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 61).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 62).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 62).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 63).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 63).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 64).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 64).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 65).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 65).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 66).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 66).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 67).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 67).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 68).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 68).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 69).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 69).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 70).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 70).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 71).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 71).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 72).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 72).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 73).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 73).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 74).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 74).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 75).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 75).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 76).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 76).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 77).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 77).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 78).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 78).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 79).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 79).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 80).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 80).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 81).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 81).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 82).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 82).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 83).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 83).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 84).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 84).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 85).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 85).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 86).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 86).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 87).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 87).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 88).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 88).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 89).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 89).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 90).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 90).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 91).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 91).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 92).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 92).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 93).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 93).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 94).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 94).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 95).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 95).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 96).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 96).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 97).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 97).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 98).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 98).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 99).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 99).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 100).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 100).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 101).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 101).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 102).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 102).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 103).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 103).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 104).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 104).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 105).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 105).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 106).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 106).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 107).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Cells.Get(0, 107).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        '
        'fpLineByLine_Sheet1
        '
        Me.fpLineByLine_Sheet1.ColumnHeader.Rows.Get(0).Height = 40.0!
        Me.fpLineByLine_Sheet1.Columns.Get(0).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(0).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(0).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(1).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(1).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(1).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(2).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(2).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(2).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(3).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(3).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(3).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(4).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(4).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(4).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(5).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(5).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(5).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(6).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(6).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(6).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(7).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(7).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(7).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(8).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(8).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(8).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(9).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(9).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(9).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(10).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(10).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(10).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(11).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(11).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(11).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(12).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(12).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(12).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(13).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(13).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(13).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(14).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(14).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(14).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(15).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(15).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(15).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(16).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(16).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(16).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(17).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(17).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(17).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(18).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(18).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(18).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(19).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(19).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(19).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(20).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(20).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(20).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(21).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(21).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(21).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(22).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(22).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(22).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(23).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(23).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(23).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(24).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(24).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(24).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(25).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(25).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(25).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(26).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(26).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(26).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(27).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(27).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(27).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(28).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(28).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(28).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(29).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(29).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(29).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(30).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(30).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(30).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(31).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(31).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(31).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(32).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(32).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(32).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(33).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(33).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(33).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(34).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(34).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(34).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(35).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(35).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(35).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(36).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(36).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(36).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(37).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(37).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(37).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(38).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(38).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(38).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(39).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(39).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(39).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(40).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(40).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(40).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(41).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(41).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(41).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(42).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(42).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(42).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(43).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(43).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(43).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(44).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(44).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(44).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(45).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(45).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(45).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(46).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(46).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(46).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(47).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(47).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(47).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(48).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(48).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(48).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(49).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(49).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(49).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(50).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(50).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(50).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(51).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(51).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(51).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(52).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(52).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(52).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(53).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(53).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(53).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(54).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(54).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(54).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(55).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(55).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(55).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(56).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(56).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(56).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(57).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(57).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(57).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(58).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(58).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(58).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(59).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(59).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(59).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(60).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(60).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(60).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(61).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(61).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(61).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(62).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(62).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(62).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(63).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(63).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(63).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(64).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(64).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(64).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(65).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(65).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(65).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(66).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(66).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(66).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(67).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(67).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(67).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(68).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(68).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(68).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(69).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(69).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(69).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(70).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(70).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(70).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(71).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(71).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(71).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(72).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(72).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(72).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(73).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(73).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(73).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(74).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(74).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(74).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(75).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(75).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(75).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(76).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(76).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(76).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(77).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(77).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(77).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(78).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(78).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(78).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(79).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(79).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(79).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(80).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(80).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(80).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(81).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(81).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(81).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(82).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(82).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(82).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(83).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(83).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(83).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(84).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(84).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(84).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(85).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(85).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(85).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(86).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(86).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(86).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(87).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(87).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(87).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(88).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(88).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(88).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(89).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(89).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(89).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(90).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(90).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(90).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(91).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(91).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(91).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(92).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(92).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(92).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(93).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(93).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(93).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(94).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(94).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(94).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(95).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(95).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(95).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(96).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(96).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(96).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(97).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(97).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(97).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(98).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(98).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(98).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(99).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(99).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(99).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(100).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(100).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(100).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(101).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(101).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(101).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(102).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(102).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(102).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(103).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(103).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(103).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(104).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(104).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(104).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(105).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(105).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(105).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(106).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(106).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(106).Width = 80.0!
        Me.fpLineByLine_Sheet1.Columns.Get(107).HorizontalAlignment = CType(3, FarPoint.Win.Spread.CellHorizontalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(107).VerticalAlignment = CType(2, FarPoint.Win.Spread.CellVerticalAlignment)
        Me.fpLineByLine_Sheet1.Columns.Get(107).Width = 80.0!
        '
        'fpLineByLine_Sheet1
        '
        Me.fpLineByLine_Sheet1.OperationMode = FarPoint.Win.Spread.OperationMode.ReadOnly
        Me.fpLineByLine_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.fpLineByLine_Sheet1.RowHeader.Columns.Get(0).Width = 95.0!
        Me.fpLineByLine_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'frmAnalysis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1619, 280)
        Me.Controls.Add(Me.sprLineByLine)
        Me.Controls.Add(Me.fpLineByLine)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAnalysis"
        Me.Text = "Line by Line Analysis"
        CType(Me.sprLineByLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fpLineByLine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctnFlyOutMenu.ResumeLayout(False)
        CType(Me.fpLineByLine_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents sprLineByLine As System.Windows.Forms.DataGridView
    Friend WithEvents fpLineByLine As FarPoint.Win.Spread.FpSpread
    Friend WithEvents fpLineByLine_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents ctnFlyOutMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GraphSelectedLineChangesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
End Class
