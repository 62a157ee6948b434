Option Explicit On
Partial Public Class frmLineArranger
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This runs on every close path, including Done, Cancel and the window's own close box, so the
    ''' native window is released however the dialog is dismissed.
    ''' </summary>
    Private Sub frmLineArranger_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' DestroyHandle frees the native window while the form object stays alive, so fields and
        ' control values can still be read after closing.
        Me.DestroyHandle()
        Me.Close()
    End Sub

End Class
