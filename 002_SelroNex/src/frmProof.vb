''' <summary>
''' A form whose timer loads one fixed web page into its browser a single time, and which destroys
''' its window handle when closing.
''' </summary>
Public Class frmProof
    Private Sub tmrLaunchProof_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLaunchProof.Tick
        ' Turning the timer off first limits the navigation to the first tick.
        Me.tmrLaunchProof.Enabled = False
        Me.wwwBrowser.Navigate("http://www.proof-repository.example/proof.html")
    End Sub
    Private Sub frmProof_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.DestroyHandle()
        Me.Close()
    End Sub
End Class
