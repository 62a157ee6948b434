<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInputLineCheckTTLe
    Inherits frmReadRotayEncoder

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        Me.ledTTLe8.Visible = True
        Me.lblTTLe8.Visible = True
        Me.ledTTLe7.Visible = True
        Me.lblTTLe7.Visible = True
        Me.ledTTLe6.Visible = True
        Me.lblTTLe6.Visible = True
        Me.ledTTLe5.Visible = True
        Me.lblTTLe5.Visible = True
        Me.ledTTLe4.Visible = True
        Me.lblTTLe4.Visible = True
        Me.ledTTLe3.Visible = True
        Me.lblTTLe3.Visible = True
        Me.ledTTLe2.Visible = True
        Me.lblTTLe2.Visible = True
        Me.ledTTLe1.Visible = True
        Me.lblTTLe1.Visible = True
        '
        'frmInputLineCheckTTLe
        '
        Me.Name = "frmInputLineCheckTTLe"
        Me.Text = "Elite Input Line Check"
        Me.ResumeLayout(False)

    End Sub

End Class
