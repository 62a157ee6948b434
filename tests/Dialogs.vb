''' <summary>Answers the program's file dialogs and message boxes as a user does.</summary>
Friend Module Dialogs

    Private objMessageTimer As Timer
    Private lstMessages As New List(Of String)
    Private intMessageAnswer As DialogResult

    ''' <summary>Answers the next file dialog: types the file name and accepts.</summary>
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
    ''' From now on answers every message box the program shows with the given button, and keeps what
    ''' each said ("caption: text") in the list returned (a later call starts a new list).
    ''' </summary>
    Friend Function AnswerMessageBoxes(ByVal intAnswer As DialogResult) As List(Of String)
        lstMessages = New List(Of String)
        intMessageAnswer = intAnswer
        If objMessageTimer Is Nothing Then
            objMessageTimer = New Timer With {.Interval = 100}
            AddHandler objMessageTimer.Tick, Sub()
                                                 For Each objForm As Form In Application.OpenForms.Cast(Of Form).ToList
                                                     If Not objForm.GetType.Name.Contains("MessageBoxForm") OrElse Not objForm.Visible Then Continue For
                                                     Dim objField As Reflection.FieldInfo = objForm.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                                     lstMessages.Add(objForm.Text & ": " & CStr(objField.GetValue(objForm)))
                                                     objForm.DialogResult = intMessageAnswer
                                                 Next
                                             End Sub
            objMessageTimer.Start()
        End If
        Return lstMessages
    End Function

End Module
