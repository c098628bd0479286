''' <summary>
''' Drives the main window, inc00000, from settings prepared for each test. Incomplete or foreign
''' settings must leave it with a status message and no child screen. Complete settings must open
''' one integration screen. The job tests click the toolbar items for the setup wizard, the dynamic
''' query screen and the updater, using timers, Pump and reflection so each click runs to its end
''' within the test.
''' </summary>
<TestFixture>
Public Class MainWindowTests
    Inherits MainWindowFixture

    ''' <summary>
    ''' Gathers the selected index of the three check results; the tests expect 1 for each when the
    ''' setup is incomplete and 0 when it is complete.
    ''' </summary>
    Private Function ResultTexts() As Integer()
        Return {FMain.txtTest01_iCenterConnection.SelectedIndex, FMain.txtTest03_TerminalSetting.SelectedIndex, FMain.txtTest04_SynchronizationSetting.SelectedIndex}
    End Function

    <Test>
    Public Sub IncompleteSettingsKeepTheWindowWithTheMessage()
        UseFreshSettings()
        ShowMainWindow()
        Assert.That(FMain.lblConnectStatus.Visible, [Is].True)
        Assert.That(FMain.lblConnectStatus.Text, Does.StartWith("Integration setting incomplete"))
        Assert.That(ResultTexts(), [Is].EqualTo({1, 1, 1}))
        Assert.That(FMain.MdiChildren, [Is].Empty)
        Assert.That(FMain.txtRecurringDay.Text, [Is].EqualTo("1"))
    End Sub

    <Test>
    Public Sub CompleteSettingsOpenTheIntegrationScreenAndHideToTheTray()
        UseFreshSettings()
        WriteCompleteSettings(8000, "http://127.0.0.1:1/")
        ShowMainWindow()
        Assert.That(ResultTexts(), [Is].EqualTo({0, 0, 0}))
        ' Single fails unless showing the window opened exactly one integration screen as an MDI
        ' child.
        Dim screen As inc10000IntegrationProcess = FMain.MdiChildren.OfType(Of inc10000IntegrationProcess).Single()
        Assert.That(screen.txtProcessLog.Text, Does.StartWith("Next Sync Time: "))
        Assert.That(FMain.txtICenterDatabase.Text, [Is].EqualTo("ACC2020"))

        ' MinimizeToTrayToolStripMenuItem hides the window while chkMinimize is checked and leaves
        ' it shown once unchecked; biClose hides the window instead of leaving it visible.
        FMain.ShowToolStripMenuItem.PerformClick()
        Assert.That(FMain.Visible, [Is].True)
        FMain.MinimizeToTrayToolStripMenuItem.PerformClick()
        Assert.That(FMain.Visible, [Is].False)
        FMain.ShowToolStripMenuItem.PerformClick()
        FMain.chkMinimize.EditValue = False
        FMain.MinimizeToTrayToolStripMenuItem.PerformClick()
        Assert.That(FMain.Visible, [Is].True)
        FMain.biClose.PerformClick()
        Assert.That(FMain.Visible, [Is].False)

        ' Pump lets the closed screen go away before biDownloadUpload is clicked, so the screen
        ' found afterwards must be a new instance.
        screen.Close()
        Pump()
        FMain.biDownloadUpload.PerformClick()
        Pump()
        Assert.That(FMain.MdiChildren.OfType(Of inc10000IntegrationProcess).Single(), [Is].Not.SameAs(screen))
    End Sub

    <Test>
    Public Sub SettingsOfAnotherComputerAreRejected()
        UseFreshSettings()
        WriteCompleteSettings(8000, "http://127.0.0.1:1/", "0000DEADBEEF")
        ShowMainWindow()
        Assert.That(FMain.lblConnectStatus.Text, Does.Contain("not registered in this computer"))
        Assert.That(FMain.txtTest04_SynchronizationSetting.SelectedIndex, [Is].EqualTo(1))
        ' The shipped file gives 1/1/2020 and no write here touches this date, so the rejection
        ' itself has set it to 01/01/1999.
        Assert.That(SmartClientEmbeddedDB.Instance.LastSuccessfulDate, [Is].EqualTo("01/01/1999"))
        Assert.That(FMain.MdiChildren, [Is].Empty)
    End Sub
End Class

<TestFixture>
Public Class MainWindowJobTests
    Inherits MainWindowFixture

    <Test>
    Public Sub SetupConnectivityReloadsTheSettingsAfterTheWizardAndLogsInAgain()
        UseFreshSettings()
        ShowMainWindow()
        ' The settings are written after the window is shown, so only the reload after the wizard
        ' can pick up M001 and open the integration screen.
        WriteCompleteSettings(8000, "http://127.0.0.1:1/")
        ' The click does not return until the wizard is closed, so this timer, ticking inside the
        ' wizard's message loop, closes it and records that it appeared.
        Dim closer As New Timer With {.Interval = 300}
        Dim shown As Boolean = False
        AddHandler closer.Tick, Sub()
                                    For Each wizard As Form In Application.OpenForms.OfType(Of inc20000SetupWizard).ToList()
                                        shown = True
                                        wizard.Close()
                                    Next
                                End Sub
        closer.Start()
        FMain.biSetupConnectivity.PerformClick()
        closer.Stop()
        Assert.That(shown, [Is].True)
        Assert.That(FMain.txtMerchantID.Text, [Is].EqualTo("M001"))
        Assert.That(FMain.MdiChildren.OfType(Of inc10000IntegrationProcess).Count(), [Is].EqualTo(1))
    End Sub

    <Test>
    Public Sub DynamicQueryShowsTheRowsOrTheErrors()
        UseFreshSettings()
        Using server As New StandInServer("SmartServer")
            SmartConnectionLib.ResetInstance("http://127.0.0.1:" & server.Port & "/bin", "SmartIMSService")
            ShowMainWindow()
            ' OnKeyDown is protected, so reflection sends Ctrl+F12 to txtICenterDatabase, which
            ' opens the dynamic query screen.
            Dim onKeyDown As Reflection.MethodInfo = GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            onKeyDown.Invoke(FMain.txtICenterDatabase, {New KeyEventArgs(Keys.F12 Or Keys.Control)})
            Pump()
            Dim query As inc30000DynamicQuery = FMain.MdiChildren.OfType(Of inc30000DynamicQuery).Single()
            query.txtQuery.Text = "SELECT AcCusGroupID, Description FROM AcCusGroup WHERE AcCusGroupID <> 'RETAIL'"
            query.btnExecute.PerformClick()
            Dim rows As DataTable = CType(query.gcResult.DataSource, DataTable)
            Assert.That(rows.Rows.Cast(Of DataRow).Select(Function(r) r(0) & "|" & r(1)), [Is].EqualTo({"MEMBER|Loyalty members"}))
            Assert.That(query.lblError.Text, [Is].Empty)

            query.txtQuery.Text = "SELECT * FROM NoSuchTable"
            query.btnExecute.PerformClick()
            Assert.That(CType(query.gcResult.DataSource, DataTable).Rows.Count, [Is].EqualTo(0))
            Assert.That(query.lblError.Text, Does.Contain("NoSuchTable"))
        End Using
    End Sub

    <Test>
    Public Sub CheckUpdatesStartsTheUpdaterWithTheProgramCommand()
        UseFreshSettings()
        Dim updater As String = IO.Path.Combine(OutputFolder, "SmartUpdater.exe")
        Dim log As String = IO.Path.Combine(OutputFolder, "SmartUpdater.log")
        ' Removing the old log first means the wait below only ends on a log written in this run;
        ' File.Delete does nothing when the file is missing.
        File.Delete(log)
        SmartClientEmbeddedDB.Instance.UpdateSmartUpdaterPath(updater)
        ShowMainWindow()
        FMain.biCheckUpdates.PerformClick()
        ' Waits up to 100 × 100 ms, about ten seconds, for the updater to write its log.
        For i As Integer = 1 To 100
            If File.Exists(log) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        ' Mono does not find the updater by its name, so it is stopped by its command line.
        For Each started As Process In Process.GetProcesses().Where(Function(p) File.Exists("/proc/" & p.Id & "/cmdline") AndAlso File.ReadAllText("/proc/" & p.Id & "/cmdline").Contains("SmartUpdater.exe"))
            started.Kill()
        Next
        Assert.That(File.ReadAllText(log), Does.StartWith("ProgramName=SmartINCardFileIntegration;ProgramVersion=2020.2;ProgramBuild=0000;ProgramPath="))
    End Sub
End Class
