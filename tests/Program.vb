' The program's forms share default instances and module state, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Runs the program's windows inside the test: pumps their messages until a condition holds.</summary>
Friend Module Ui

    Sub New()
        Application.SetUnhandledExceptionMode(UnhandledExceptionMode.ThrowException)
    End Sub

    ''' <summary>The program's default form instances (My.Forms), as its own code reaches them.</summary>
    Friend ReadOnly Property Forms As SelroNex.My.MyProject.MyForms
        Get
            Return SelroNex.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>A file the tests ship under data/.</summary>
    Friend Function DataFile(ByVal strName As String) As String
        Return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data", strName)
    End Function

    ''' <summary>Clicks a control as the user does: its OnClick runs, and with it the control's own click logic.</summary>
    Friend Sub Click(ByVal objControl As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(objControl, New Object() {EventArgs.Empty})
    End Sub

    Friend Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal intSeconds As Integer = 20) As Boolean
        Dim dtmEnd As Date = Now.AddSeconds(intSeconds)
        While Now < dtmEnd
            Application.DoEvents()
            If condition() Then Return True
            Threading.Thread.Sleep(20)
        End While
        Return condition()
    End Function

    ''' <summary>
    ''' Opens a module from the main window as the user does (the item's click, which shows it as a dialog),
    ''' runs the job inside it once it shows, and fails should the dialog not end or leave the main window disabled.
    ''' </summary>
    Friend Sub InDialog(ByVal objItem As ToolStripItem, ByVal getForm As Func(Of Form), ByVal job As Action, Optional ByVal intSeconds As Integer = 60)
        Dim objError As Exception = Nothing, blnShown As Boolean
        Dim objTimer As New Timer With {.Interval = 200}
        AddHandler objTimer.Tick, Sub()
                                      If Not getForm().Visible Then Return
                                      objTimer.Stop()
                                      blnShown = True
                                      Try
                                          job()
                                      Catch ex As Exception
                                          objError = ex
                                          getForm().Close()
                                      End Try
                                  End Sub
        Dim objGuard As New Timer With {.Interval = intSeconds * 1000}
        AddHandler objGuard.Tick, Sub()
                                      objGuard.Stop()
                                      Throw New TimeoutException(objItem.Text & " did not end.")
                                  End Sub
        objTimer.Start()
        objGuard.Start()
        Forms.frmMain.Show()
        objItem.PerformClick()
        objGuard.Stop()
        objTimer.Stop()
        Assert.True(blnShown, objItem.Text & " opened nothing.")
        If objError IsNot Nothing Then Throw New Exception("In the dialog: " & objError.Message, objError)
        Assert.True(Forms.frmMain.Enabled)
        Forms.frmMain.Close()
        strInterfaceType = "BBTKv2PRO"
        strJALROTECMode = "BBTKv2PRO"
    End Sub

    ''' <summary>Shows the main window as an Elite unit leaves it: the Elite modules enabled (InDialog goes back to Pro).</summary>
    Friend Sub EliteMode()
        strInterfaceType = "BBTKv2ELITE"
        strJALROTECMode = "BBTKv2ELITE"
        Forms.frmMain.Show()
        Forms.frmRawData.Show_Interface_For_BBTK_Type()
    End Sub

    ''' <summary>Closes the window (e.g. the threshold manager a module hands over to) as soon as it shows.</summary>
    Friend Sub CloseWhenShown(ByVal getForm As Func(Of Form))
        Dim objTimer As New Timer With {.Interval = 200}
        AddHandler objTimer.Tick, Sub()
                                      If Not getForm().Visible Then Return
                                      objTimer.Stop()
                                      getForm().Close()
                                  End Sub
        objTimer.Start()
    End Sub

End Module
