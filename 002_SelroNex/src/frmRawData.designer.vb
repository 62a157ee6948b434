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

End Class
