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


    ''' <summary>
    ''' Answers every message box the program shows from now on with the given button, and keeps
    ''' what each said ("caption: text") in the list returned.
    ''' </summary>
    Friend Function AnswerMessageBoxes(ByVal intAnswer As DialogResult) As List(Of String)
        Dim lstSeen As New List(Of String)
        Dim objTimer As New Timer With {.Interval = 100}
        AddHandler objTimer.Tick, Sub()
                                      For Each objForm As Form In Application.OpenForms.Cast(Of Form).ToList
                                          If Not objForm.GetType.Name.Contains("MessageBoxForm") OrElse Not objForm.Visible Then Continue For
                                          Dim objField As Reflection.FieldInfo = objForm.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                          lstSeen.Add(objForm.Text & ": " & CStr(objField.GetValue(objForm)))
                                          objForm.DialogResult = intAnswer
                                      Next
                                  End Sub
        objTimer.Start()
        Return lstSeen
    End Function

End Module
