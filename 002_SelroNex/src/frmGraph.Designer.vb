<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGraph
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
        Me.components = New System.ComponentModel.Container
        Dim DirectionalLight1 As FarPoint.Win.Chart.DirectionalLight = New FarPoint.Win.Chart.DirectionalLight
        Dim YPlotArea1 As FarPoint.Win.Chart.YPlotArea = New FarPoint.Win.Chart.YPlotArea
        Dim Wall6 As FarPoint.Win.Chart.Wall = New FarPoint.Win.Chart.Wall
        Dim Wall7 As FarPoint.Win.Chart.Wall = New FarPoint.Win.Chart.Wall
        Dim LineSeries3 As FarPoint.Win.Chart.LineSeries = New FarPoint.Win.Chart.LineSeries
        Dim Wall8 As FarPoint.Win.Chart.Wall = New FarPoint.Win.Chart.Wall
        Dim IndexAxis4 As FarPoint.Win.Chart.IndexAxis = New FarPoint.Win.Chart.IndexAxis
        Dim ValueAxis4 As FarPoint.Win.Chart.ValueAxis = New FarPoint.Win.Chart.ValueAxis
        Dim IndexAxis5 As FarPoint.Win.Chart.IndexAxis = New FarPoint.Win.Chart.IndexAxis
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGraph))
        Me.FpGraph = New FarPoint.Win.Chart.FpChart
        Me.ctnFlyOutMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SaveGraphToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExportGraphToImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ctnFlyOutMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'FpGraph
        '
        Me.FpGraph.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FpGraph.ContextMenuStrip = Me.ctnFlyOutMenu
        Me.FpGraph.Location = New System.Drawing.Point(8, 8)
        Dim LabelArea4 As FarPoint.Win.Chart.LabelArea = New FarPoint.Win.Chart.LabelArea
        LabelArea4.AlignmentX = 0.5!
        LabelArea4.Padding = New FarPoint.Win.Chart.PaddingF(1.5!, 1.5!, 1.5!, 1.5!)
        LabelArea4.Text = "Bar Chart"
        Me.FpGraph.Model.LabelAreas.AddRange(New FarPoint.Win.Chart.LabelArea() {LabelArea4})
        Dim LegendArea4 As FarPoint.Win.Chart.LegendArea = New FarPoint.Win.Chart.LegendArea
        LegendArea4.AlignmentX = 1.0!
        LegendArea4.AlignmentY = 0.5!
        LegendArea4.Location = New System.Drawing.PointF(0.98!, 0.5!)
        LegendArea4.ManualLayout = True
        LegendArea4.Padding = New FarPoint.Win.Chart.PaddingF(3.0!, 3.0!, 3.0!, 3.0!)
        Me.FpGraph.Model.LegendAreas.AddRange(New FarPoint.Win.Chart.LegendArea() {LegendArea4})
        Wall6.Visible = True
        YPlotArea1.BackWall = Wall6
        Wall7.Visible = True
        YPlotArea1.BottomWall = Wall7
        CType(YPlotArea1, FarPoint.Win.Chart.PlotArea).Elevation = 15.0!
        CType(YPlotArea1, FarPoint.Win.Chart.PlotArea).GlobalAmbientLight = System.Drawing.Color.FromArgb(CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        CType(DirectionalLight1, FarPoint.Win.Chart.Light).AmbientColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        CType(DirectionalLight1, FarPoint.Win.Chart.Light).DiffuseColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        DirectionalLight1.DirectionX = 10.0!
        DirectionalLight1.DirectionY = 20.0!
        DirectionalLight1.DirectionZ = 30.0!
        CType(DirectionalLight1, FarPoint.Win.Chart.Light).SpecularColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        CType(YPlotArea1, FarPoint.Win.Chart.PlotArea).Lights.Clear()
        CType(YPlotArea1, FarPoint.Win.Chart.PlotArea).Lights.AddRange(New FarPoint.Win.Chart.Light() {DirectionalLight1})
        CType(YPlotArea1, FarPoint.Win.Chart.PlotArea).Projection = New FarPoint.Win.Chart.OrthogonalProjection
        CType(YPlotArea1, FarPoint.Win.Chart.PlotArea).Rotation = -10.0!
        CType(LineSeries3, FarPoint.Win.Chart.Series).SeriesName = "Series"
        CType(YPlotArea1, FarPoint.Win.Chart.PlotArea).Series.AddRange(New FarPoint.Win.Chart.Series() {LineSeries3})
        Wall8.Visible = True
        YPlotArea1.SideWall = Wall8
        YPlotArea1.XAxis = IndexAxis4
        ValueAxis4.TitleOffsetInternal = 13.5!
        YPlotArea1.YAxes.Clear()
        YPlotArea1.YAxes.AddRange(New FarPoint.Win.Chart.ValueAxis() {ValueAxis4})
        YPlotArea1.ZAxis = IndexAxis5
        Me.FpGraph.Model.PlotAreas.AddRange(New FarPoint.Win.Chart.PlotArea() {YPlotArea1})
        Me.FpGraph.Name = "FpGraph"
        Me.FpGraph.Size = New System.Drawing.Size(962, 515)
        Me.FpGraph.TabIndex = 0
        Me.FpGraph.Visible = False
        '
        'ctnFlyOutMenu
        '
        Me.ctnFlyOutMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveGraphToolStripMenuItem, Me.ExportGraphToImageToolStripMenuItem})
        Me.ctnFlyOutMenu.Name = "ctnFlyOutMenu"
        Me.ctnFlyOutMenu.Size = New System.Drawing.Size(249, 48)
        '
        'SaveGraphToolStripMenuItem
        '
        Me.SaveGraphToolStripMenuItem.Name = "SaveGraphToolStripMenuItem"
        Me.SaveGraphToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.SaveGraphToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.SaveGraphToolStripMenuItem.Text = "Copy Graph to Clipboard"
        '
        'ExportGraphToImageToolStripMenuItem
        '
        Me.ExportGraphToImageToolStripMenuItem.Name = "ExportGraphToImageToolStripMenuItem"
        Me.ExportGraphToImageToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.ExportGraphToImageToolStripMenuItem.Size = New System.Drawing.Size(248, 22)
        Me.ExportGraphToImageToolStripMenuItem.Text = "Export Graph to PNG File"
        '
        'frmGraph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(978, 532)
        Me.Controls.Add(Me.FpGraph)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmGraph"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Line Change Graph"
        Me.ctnFlyOutMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FpGraph As FarPoint.Win.Chart.FpChart
    Friend WithEvents ctnFlyOutMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SaveGraphToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportGraphToImageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
