<TestFixture>
Public Class MainWindowTests
    Private FMain As inc00000

    <TearDown>
    Public Sub CloseWindow()
        If FMain IsNot Nothing Then FMain.Dispose()
        FMain = Nothing
    End Sub

    Private Function ResultTexts() As Integer()
        Return {FMain.txtTest01_iCenterConnection.SelectedIndex, FMain.txtTest03_TerminalSetting.SelectedIndex, FMain.txtTest04_SynchronizationSetting.SelectedIndex}
    End Function

    <Test>
    Public Sub IncompleteSettingsKeepTheWindowWithTheMessage()
        UseFreshSettings()
        FMain = ShowMainWindow()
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
        FMain = ShowMainWindow()
        Assert.That(ResultTexts(), [Is].EqualTo({0, 0, 0}))
        Dim screen As inc10000IntegrationProcess = FMain.MdiChildren.OfType(Of inc10000IntegrationProcess).Single()
        Assert.That(screen.txtProcessLog.Text, Does.StartWith("Next Sync Time: "))
        Assert.That(FMain.txtICenterDatabase.Text, [Is].EqualTo("ACC2020"))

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
        FMain = ShowMainWindow()
        Assert.That(FMain.lblConnectStatus.Text, Does.Contain("not registered in this computer"))
        Assert.That(FMain.txtTest04_SynchronizationSetting.SelectedIndex, [Is].EqualTo(1))
        Assert.That(SmartClientEmbeddedDB.Instance.LastSuccessfulDate, [Is].EqualTo("01/01/1999"))
        Assert.That(FMain.MdiChildren, [Is].Empty)
    End Sub
End Class
