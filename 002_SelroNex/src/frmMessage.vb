Public Class frmMessage

    ''' <summary>
    ''' Shows the message a module left in strMessageTitle and strMessage (Module1), for example the
    ''' lines of an upload that could not be read.
    ''' </summary>
    Private Sub frmMessage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = strMessageTitle
        txtMessage.Text = strMessage
        txtMessage.Select(0, 0)
    End Sub
End Class
