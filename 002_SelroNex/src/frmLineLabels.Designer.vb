<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLineLabels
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLineLabels))
        Me.sprLineLabels = New System.Windows.Forms.DataGridView()
        Me.cmdSet = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.rtfInstructions = New System.Windows.Forms.RichTextBox()
        Me.cmdBBTK = New System.Windows.Forms.Button()
        CType(Me.sprLineLabels, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sprLineLabels
        '
        Me.sprLineLabels.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.sprLineLabels.Location = New System.Drawing.Point(4, 9)
        Me.sprLineLabels.Name = "sprLineLabels"
        Me.sprLineLabels.Size = New System.Drawing.Size(775, 488)
        Me.sprLineLabels.TabIndex = 23
        '
        'cmdSet
        '
        Me.cmdSet.Location = New System.Drawing.Point(885, 505)
        Me.cmdSet.Name = "cmdSet"
        Me.cmdSet.Size = New System.Drawing.Size(87, 23)
        Me.cmdSet.TabIndex = 25
        Me.cmdSet.Text = "Done"
        Me.cmdSet.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(792, 505)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(87, 23)
        Me.cmdCancel.TabIndex = 27
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'rtfInstructions
        '
        Me.rtfInstructions.BackColor = System.Drawing.Color.White
        Me.rtfInstructions.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtfInstructions.Location = New System.Drawing.Point(792, 9)
        Me.rtfInstructions.Name = "rtfInstructions"
        Me.rtfInstructions.ReadOnly = True
        Me.rtfInstructions.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtfInstructions.Size = New System.Drawing.Size(180, 488)
        Me.rtfInstructions.TabIndex = 41
        Me.rtfInstructions.Text = resources.GetString("rtfInstructions.Text")
        '
        'cmdBBTK
        '
        Me.cmdBBTK.Location = New System.Drawing.Point(4, 505)
        Me.cmdBBTK.Name = "cmdBBTK"
        Me.cmdBBTK.Size = New System.Drawing.Size(150, 23)
        Me.cmdBBTK.TabIndex = 42
        Me.cmdBBTK.Text = "Use Default Descriptions"
        Me.cmdBBTK.UseVisualStyleBackColor = True
        '
        'frmLineLabels
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(978, 532)
        Me.Controls.Add(Me.cmdBBTK)
        Me.Controls.Add(Me.rtfInstructions)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSet)
        Me.Controls.Add(Me.sprLineLabels)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLineLabels"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Label BBTK Input/Output Lines"
        CType(Me.sprLineLabels, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents sprLineLabels As System.Windows.Forms.DataGridView
    Friend WithEvents cmdSet As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents rtfInstructions As System.Windows.Forms.RichTextBox
    Friend WithEvents cmdBBTK As System.Windows.Forms.Button
End Class
