' Stand-in for psr.exe, the steps recorder that Windows ships and Help > Problem Steps Recorder starts.
' It records nothing: a window that says what it is, and closes.
Module Program

    Sub Main()
        Dim objWindow As New Form With {.Text = "Problem Steps Recorder", .Width = 460, .Height = 150}
        Dim objClose As New Button With {.Text = "Close", .Dock = DockStyle.Bottom}
        AddHandler objClose.Click, Sub() objWindow.Close()
        objWindow.Controls.Add(New Label With {.Text = "Stand-in for the Windows steps recorder (psr.exe): no steps are recorded here.", .Dock = DockStyle.Fill})
        objWindow.Controls.Add(objClose)
        Application.Run(objWindow)
    End Sub

End Module
