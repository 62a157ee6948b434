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
        Try
            objItem.PerformClick()
        Finally
            objGuard.Stop()
            objTimer.Stop()
        End Try
        Assert.True(blnShown, objItem.Text & " opened nothing.")
        If objError IsNot Nothing Then Throw New Exception("In the dialog: " & objError.Message, objError)
        Assert.True(Forms.frmMain.Enabled)
        Forms.frmMain.Close()
        ProMode()
    End Sub

    ''' <summary>
    ''' Starts the program as its user does: the splash, until the main window shows. The automatic update
    ''' check the splash schedules a minute later is stopped: a closed main window's timers run on in a test.
    ''' </summary>
    Friend Sub StartProgram()
        Try
            Forms.frmSplash.Show()
            Assert.True(WaitFor(Function() Forms.frmMain.Visible, 20))
        Finally
            Forms.frmMain.tmrStartup.Enabled = False
            Forms.frmSplash.Close()
        End Try
    End Sub

    ''' <summary>Starts the program with one setting of its config changed, set back once the main window shows.</summary>
    Friend Sub StartProgram(ByVal strSetting As String, ByVal strValue As String)
        Dim strSaved As String = Configuration.ConfigurationManager.OpenExeConfiguration(Configuration.ConfigurationUserLevel.None).AppSettings.Settings(strSetting).Value
        SaveConfigSettings(strSetting, strValue)
        Try
            StartProgram()
        Finally
            SaveConfigSettings(strSetting, strSaved)
        End Try
    End Sub

    ''' <summary>Starts the program with StartupMode BBTKv2ELITE (InDialog goes back to Pro); the unit stand-in stays the port in use.</summary>
    Friend Sub EliteMode()
        Dim strPort As String = strCOMPort, booConnected As Boolean = booCOMPortOrJALROTECConnected
        StartProgram("StartupMode", "BBTKv2ELITE")
        strCOMPort = strPort
        booCOMPortOrJALROTECConnected = booConnected
    End Sub

    ''' <summary>Back to Pro, the shipped startup mode, for the next test.</summary>
    Friend Sub ProMode()
        strJALROTECMode = "BBTKv2PRO"
        strInterfaceType = strJALROTECMode
        strStartupJALROTECMode = strJALROTECMode
        strLastIterfaceType = strJALROTECMode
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
