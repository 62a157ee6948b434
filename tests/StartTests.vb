''' <summary>The program's start and the main window's own menus.</summary>
Public Class StartTests

    <Fact>
    Public Sub SplashLoadsTheSettingsAndShowsTheMainWindow()
        ' Showing the splash loads the settings at once, so the scope label defaults and the unit
        ' mode can be checked before the splash has hidden itself.
        Dim objSplash As frmSplash = Forms.frmSplash
        objSplash.Show()
        Assert.Equal("Keypad 4", strScopeLabelDefaults(0))
        Assert.Equal("Sounder 1", strScopeLabelDefaults(19))
        Assert.Equal("BBTKv2PRO", strJALROTECMode)
        ' The splash hides itself once the main window is up, allowed up to 15 s.
        Assert.True(WaitFor(Function() Not objSplash.Visible, 15))
        Assert.True(Forms.frmMain.Visible)
        Forms.frmMain.tmrStartup.Enabled = False ' the automatic update check a minute later (see StartProgram)
        ' The scope's axis takes its labels from the defaults loaded above.
        Assert.Equal("Keypad 4", Forms.frmScopeNEW.yAxis.CustomDivisions(0).Text)
        ' A Pro unit: no Elite modules, no TTLe sheet.
        Assert.False(Forms.frmMain.EliteEventGenerationEGToolStripMenuItem.Enabled)
        ' Default positions lays out the child windows, and in Pro mode the TTLe sheet stays
        ' hidden.
        Forms.frmMain.DefaultPositonsToolStripMenuItem.PerformClick()
        Assert.False(Forms.frmRawData.fpRawDataTTL.Visible)
        Forms.frmMain.Close()
    End Sub

    <Fact>
    Public Sub ExitClosesTheHiddenSplashThatRunsTheProgram()
        Dim objSplash As frmSplash = Forms.frmSplash, objMain As frmMain = Forms.frmMain
        objSplash.Show()
        objMain.Show()
        ' Exiting from the main window must also dispose the hidden splash, not leave it running.
        objMain.ExitToolStripMenuItem.PerformClick()
        Assert.True(objMain.IsDisposed)
        Assert.True(objSplash.IsDisposed)
    End Sub

    <Fact>
    Public Sub WindowMenuTilesAndClosesTheChildWindows()
        Dim objMain As frmMain = Forms.frmMain
        objMain.Show()
        Forms.frmRawData.MdiParent = objMain
        Forms.frmNotes.MdiParent = objMain
        Forms.frmRawData.Show()
        Forms.frmNotes.Show()
        objMain.TileVerticalToolStripMenuItem.PerformClick()
        ' A wait that never succeeds serves as a one-second pause so the tiling is laid out before
        ' positions are read.
        WaitFor(Function() False, 1)
        ' Vertical tiling puts the windows side by side: same top, different left; horizontal
        ' tiling stacks them.
        Assert.Equal(Forms.frmRawData.Top, Forms.frmNotes.Top)
        Assert.NotEqual(Forms.frmRawData.Left, Forms.frmNotes.Left)
        objMain.TileHorizontalToolStripMenuItem.PerformClick()
        WaitFor(Function() False, 1)
        Assert.Equal(Forms.frmRawData.Left, Forms.frmNotes.Left)
        Assert.NotEqual(Forms.frmRawData.Top, Forms.frmNotes.Top)
        objMain.CloseAllToolStripMenuItem.PerformClick()
        ' Close All must leave the main window with no MDI children.
        Assert.Empty(objMain.MdiChildren)
        objMain.Close()
    End Sub

    <Fact>
    Public Sub ViewMenuHidesAndShowsTheToolAndStatusBars()
        Dim objMain As frmMain = Forms.frmMain
        objMain.Show()
        ' Each click toggles its bar, so the second click on the tool bar restores it and its tick
        ' while the status bar stays hidden.
        objMain.ToolBarToolStripMenuItem.PerformClick()
        objMain.StatusBarToolStripMenuItem.PerformClick()
        Assert.False(objMain.ToolStrip.Visible)
        Assert.False(objMain.StatusStrip.Visible)
        objMain.ToolBarToolStripMenuItem.PerformClick()
        Assert.True(objMain.ToolStrip.Visible)
        Assert.True(objMain.ToolBarToolStripMenuItem.Checked)
        objMain.Close()
    End Sub

    <Fact>
    Public Sub EliteStartupModeEnablesTheEliteModulesAndShowsTheTTLeSheet()
        ' The Elite mode is set before the main window is used, and Pro mode is set back at the
        ' end so later tests start from it.
        EliteMode()
        Dim objMain As frmMain = Forms.frmMain
        Assert.True(objMain.EliteEventGenerationEGToolStripMenuItem.Enabled)
        Assert.True(objMain.EliteInputLineCheckToolStripMenuItem.Enabled)
        Assert.True(objMain.ExportRawTTLeDataToTABFileToolStripMenuItem.Enabled)
        objMain.DefaultPositonsToolStripMenuItem.PerformClick()
        Assert.True(Forms.frmRawData.fpRawDataTTL.Visible)
        objMain.Close()
        ProMode()
    End Sub

    <Fact>
    Public Sub ProblemStepsRecorderStartsAndTheProgramGoesOn()
        Dim objMain As frmMain = Forms.frmMain
        objMain.Show()
        objMain.PSRToolStripMenuItem.PerformClick()
        ' Mono names every program it runs mono-sgen: the recorder is found by its command line.
        Dim isRunning As Func(Of Boolean) = Function()
                                                 ' pgrep exits with code 0 only when some process's
                                                 ' full command line matches, so the check runs once
                                                 ' per call of the predicate.
                                                 Using objCheck As Process = Process.Start(New ProcessStartInfo("pgrep", "-f psr.exe") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                                                     objCheck.WaitForExit()
                                                     Return objCheck.ExitCode = 0
                                                 End Using
                                             End Function
        ' The recorder gets up to 10 s to appear, and the main window must still be shown
        ' afterwards.
        Assert.True(WaitFor(isRunning, 10))
        Assert.True(objMain.Visible)
        objMain.Close()
        ' The recorder is stopped so it does not outlive the test.
        Process.Start("pkill", "-f psr.exe").WaitForExit()
    End Sub

    <Fact>
    Public Sub EveryFormOpens()
        ' The splash starts the program (tested above); the summary report reads its template beside the exe.
        For Each objType As Type In GetType(frmMain).Assembly.GetTypes.Where(Function(t) GetType(Form).IsAssignableFrom(t) AndAlso t.Name <> "frmSplash" AndAlso t.Name <> "frmSummaryReport")
            Dim objForm As Form = CType(Activator.CreateInstance(objType), Form)
            objForm.Show()
            WaitFor(Function() False, 0)
            objForm.Hide()
            objForm.Dispose()
        Next
    End Sub

End Class
