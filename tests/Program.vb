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

End Module
