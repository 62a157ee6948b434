''' <summary>Answers the program's file dialogs as a user does: types the file name and accepts.</summary>
Friend Module Dialogs

    Friend Sub AnswerFileDialog(ByVal strFile As String)
        Dim objTimer As New Timer With {.Interval = 200}
        AddHandler objTimer.Tick, Sub()
                                      For Each objForm As Form In Application.OpenForms
                                          If objForm.GetType.FullName <> "System.Windows.Forms.CommonDialog+DialogForm" Then Continue For
                                          objTimer.Stop()
                                          Dim objControls As List(Of Control) = objForm.Controls.Cast(Of Control).ToList
                                          objControls.OfType(Of ComboBox).First(Function(c) c.GetType Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = strFile
                                          objControls.OfType(Of Button).First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
                                          Exit For
                                      Next
                                  End Sub
        objTimer.Start()
    End Sub

End Module
