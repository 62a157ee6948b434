Option Explicit On
Partial Public Class frmLineArranger
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This runs on every close path, including Done, Cancel and the window's own close box. The
    ''' native window is not destroyed first: under Mono the dialog would then never return.
    ''' </summary>
    Private Sub frmLineArranger_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Close()
    End Sub

End Class
