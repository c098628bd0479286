''' <summary>
''' Drives inc20000SetupWizard against a SmartServer process started once for the fixture, with each
''' test showing a new wizard on a fresh settings copy and disposing it afterwards. UseServer fills
''' step 1, Status reads the connect label with its colour, and ClickAnswering answers the message
''' boxes a button raises. The tests cover stored settings, database listing, test login, terminal
''' activation through an INCardServer process, the customer group list and the verification of all
''' steps.
''' </summary>
<TestFixture>
Public Class SetupWizardTests
    ''' <summary>
    ''' Started once in OneTimeSetUp and shared by every test; only its port is handed to the wizard
    ''' and SmartConnectionLib.
    ''' </summary>
    Private FServer As StandInServer
    Private FWizard As inc20000SetupWizard

    <OneTimeSetUp>
    Public Sub StartSmartServer()
        FServer = New StandInServer("SmartServer")
    End Sub

    <OneTimeTearDown>
    Public Sub StopSmartServer()
        FServer.Dispose()
    End Sub

    <TearDown>
    Public Sub CloseWizard()
        If FWizard IsNot Nothing Then FWizard.Dispose()
        FWizard = Nothing
    End Sub

    Private Sub ShowWizard()
        FWizard = New inc20000SetupWizard
        FWizard.Show()
        ' Pump lets the wizard's load handlers run, so the stored settings are on screen before
        ' the test reads them.
        Pump()
    End Sub

    Private Sub UseServer(ByVal port As Integer)
        FWizard.wzMain.SelectedPage = FWizard.wpStep01
        FWizard.txtAcServerProtocol.EditValue = "http"
        FWizard.txtAcServerIPHost.Text = "127.0.0.1"
        FWizard.txtAcServerPort.Text = port.ToString()
        SmartConnectionLib.ResetInstance("http://127.0.0.1:" & port & "/bin", "SmartIMSService")
    End Sub

    Private ReadOnly Property Status As String
        Get
            Return FWizard.lblConnectStatus.Text & "|" & If(FWizard.lblConnectStatus4.ForeColor = Color.Green, "green", If(FWizard.lblConnectStatus4.ForeColor = Color.Red, "red", "?"))
        End Get
    End Property

    ''' <summary>Clicks the button and answers the message boxes it shows with the answers in turn; gives their captions.</summary>
    Private Function ClickAnswering(ByVal button As Button, ByVal ParamArray answers As DialogResult()) As String()
        Dim captions As New List(Of String)
        ' PerformClick blocks while each box is shown modally, so this timer, ticking inside the
        ' box's message loop, sets DialogResult on every open modal form still unanswered, which
        ' closes it. Answers are taken in order by the count of captions so far: with Yes, OK the
        ' first box gets Yes and the second gets OK. A box beyond the last answer makes the index
        ' throw.
        Dim answerer As New Timer With {.Interval = 200}
        AddHandler answerer.Tick, Sub()
                                      For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal AndAlso f.DialogResult = DialogResult.None).ToList()
                                          box.DialogResult = answers(captions.Count)
                                          captions.Add(box.Text)
                                      Next
                                  End Sub
        answerer.Start()
        button.PerformClick()
        answerer.Stop()
        Return captions.ToArray()
    End Function

    <Test>
    Public Sub LoadShowsTheStoredSettingsAndShiftF1UnlocksAnActivatedTerminal()
        UseFreshSettings()
        WriteCompleteSettings(FServer.Port, "http://127.0.0.1:9/api")
        ShowWizard()
        Assert.That({FWizard.txtAcServerProtocol.Text, FWizard.txtAcServerIPHost.Text, FWizard.txtAcServerPort.Text, FWizard.tbUserName.Text, FWizard.tbPassword.Text, FWizard.cbDatabase.Text}, [Is].EqualTo({"http", "127.0.0.1", FServer.Port.ToString(), "admin", "admin", "ACC2020"}))
        Assert.That({FWizard.txtMerchantID.Text, FWizard.txtTerminalID.Text, CStr(FWizard.rgINCardMode.EditValue), FWizard.txtLiveTransaction.Text, FWizard.txtAcCusGroupID.Text}, [Is].EqualTo({"M001", "T01", "1", "http://127.0.0.1:9/api", "MEMBER"}))
        Assert.That(FWizard.txtEnableLogActivity.Checked, [Is].True)
        ' txtRecurringDays holds a Decimal, so the stored day 1 compares as 1D.
        Assert.That(FWizard.txtRecurringDays.EditValue, [Is].EqualTo(1D))
        ' With a secure code already stored the terminal counts as activated, so step 3 keeps its
        ' fields locked.
        FWizard.wzMain.SelectedPage = FWizard.wzStep03
        Assert.That({FWizard.txtMerchantID.Enabled, FWizard.txtTerminalID.Enabled, FWizard.txtSecureCode.Visible, FWizard.pnlSystem.Visible, FWizard.dtLastSuccessfulDate.Enabled}, [Is].EqualTo({False, False, False, False, False}))

        ' OnKeyDown is protected, so reflection sends Shift+F1 to the wizard itself, which unlocks
        ' the fields and shows the hidden system panel.
        Dim onKeyDown As Reflection.MethodInfo = GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        onKeyDown.Invoke(FWizard, {New KeyEventArgs(Keys.F1 Or Keys.Shift)})
        Assert.That({FWizard.txtMerchantID.Enabled, FWizard.txtTerminalID.Enabled, FWizard.txtSecureCode.Visible, FWizard.pnlSystem.Visible, FWizard.dtLastSuccessfulDate.Enabled}, [Is].EqualTo({True, True, True, True, True}))
    End Sub

    <Test>
    Public Sub DatabaseListingComesFromTheServerAndKeepsTheStoredDatabase()
        UseFreshSettings()
        ShowWizard()
        UseServer(FServer.Port)
        FWizard.btnRetrieveDatabaseListing.PerformClick()
        Assert.That(FWizard.cbDatabase.Properties.Items.Cast(Of Object).ToArray(), [Is].EqualTo({"ACC2020", "DEMO"}))
        ' The listing keeps the database stored in the settings selected; after DEMO is stored, a
        ' second listing selects DEMO instead.
        Assert.That(FWizard.cbDatabase.Text, [Is].EqualTo("ACC2020"))
        Assert.That(Status, Does.StartWith("Database listing retrieved.").And.EndWith("|green"))

        SmartClientEmbeddedDB.Instance.WritePropertyServerConnectionDetail("i-Center", "DEMO", "admin", "admin", "Y")
        FWizard.btnRetrieveDatabaseListing.PerformClick()
        Assert.That(FWizard.cbDatabase.Text, [Is].EqualTo("DEMO"))

        ' With the port changed, the test expects the listing to fail and the status to turn red.
        FWizard.txtAcServerPort.Text = "1"
        FWizard.btnRetrieveDatabaseListing.PerformClick()
        Assert.That(Status, Does.StartWith("Failed to retrieve database listing.").And.EndWith("|red"))
    End Sub

    <Test>
    Public Sub TestLoginTellsARightPasswordFromAWrongOne()
        UseFreshSettings()
        ShowWizard()
        UseServer(FServer.Port)
        FWizard.tbUserName.Text = "admin"
        FWizard.cbDatabase.Text = "ACC2020"
        FWizard.tbPassword.Text = "ADMIN"
        ' The login uses the typed user, database and password; Status is expected green for ADMIN
        ' and red for wrong.
        FWizard.btnTestLogin.PerformClick()
        Assert.That(Status, [Is].EqualTo("Successfully login to Smart Database.|green"))
        FWizard.tbPassword.Text = "wrong"
        FWizard.btnTestLogin.PerformClick()
        Assert.That(Status, Does.StartWith("Failed to login to Smart Database. Please input correct user name and password.").And.EndWith("|red"))
    End Sub

    <Test>
    Public Sub ActivationStoresTheIssuedSecureCodeAndLocksTheTerminal()
        UseFreshSettings()
        Using incard As New StandInServer("INCardServer")
            ShowWizard()
            FWizard.wzMain.SelectedPage = FWizard.wzStep03
            FWizard.rgINCardMode.EditValue = "1"
            ' Both INCard URLs point at the INCardServer process on its own port, so activation
            ' goes to it.
            FWizard.txtLiveRegistration.Text = "http://127.0.0.1:" & incard.Port & "/INTransact.php"
            FWizard.txtLiveTransaction.Text = FWizard.txtLiveRegistration.Text
            FWizard.txtMerchantID.Text = "M001"
            FWizard.txtTerminalID.Text = "T01"
            FWizard.txtSecureCode.Text = "WRONG"
            ' With the wrong code, the Activate Terminal confirmation gets Yes and the following
            ' Activation Failed box gets OK, and no secure code is stored.
            Assert.That(ClickAnswering(FWizard.btnSaveStep3Setting, DialogResult.Yes, DialogResult.OK), [Is].EqualTo({"Activate Terminal", "Activation Failed"}))
            Assert.That(Status, [Is].EqualTo("Terminal Activation Failed.|red"))
            Assert.That(SmartClientEmbeddedDB.Instance.SecureCode, [Is].Empty)

            FWizard.txtSecureCode.Text = "ACT123"
            Assert.That(ClickAnswering(FWizard.btnSaveStep3Setting, DialogResult.Yes), [Is].EqualTo({"Activate Terminal"}))
            Assert.That(Status, [Is].EqualTo("Terminal information saved.|green"))
            ' The stored code differs from the typed one, so what is saved is the code the
            ' INCardServer issued.
            Assert.That(SmartClientEmbeddedDB.Instance.SecureCode, [Is].Not.Empty.And.Not.EqualTo("ACT123"))
            Assert.That({FWizard.txtMerchantID.Enabled, FWizard.txtTerminalID.Enabled, FWizard.txtSecureCode.Visible}, [Is].EqualTo({False, False, False}))
            Assert.That(Application.OpenForms.Cast(Of Form).Select(Function(f) f.Text), [Has].No.Member("Activating..."))
            ' On a locked terminal the same button only shows the Terminal Activated box.
            Assert.That(ClickAnswering(FWizard.btnSaveStep3Setting, DialogResult.OK), [Is].EqualTo({"Terminal Activated"}))
        End Using
    End Sub

    <Test>
    Public Sub CustomerGroupListIsFilledWhenItOpens()
        UseFreshSettings()
        WriteCompleteSettings(FServer.Port, "http://127.0.0.1:9/api")
        ShowWizard()
        UseServer(FServer.Port)
        FWizard.wzMain.SelectedPage = FWizard.wzStep04
        ' Opening the drop-down fills the list from the server; Pump lets that run before it is
        ' closed.
        FWizard.txtAcCusGroupID.DroppedDown = True
        Pump()
        FWizard.txtAcCusGroupID.DroppedDown = False
        Assert.That(FWizard.txtAcCusGroupID.Properties.Items.Cast(Of Object).ToArray(), [Is].EqualTo({"MEMBER", "RETAIL"}))
        Assert.That(Status, [Is].EqualTo("Successfully retrieve Customer Group From Smart.|green"))
    End Sub

    <Test>
    Public Sub VerifyGivesTheResultOfEachStoredStep()
        UseFreshSettings()
        WriteCompleteSettings(FServer.Port, "http://127.0.0.1:9/api")
        ShowWizard()
        UseServer(FServer.Port)
        FWizard.wzMain.SelectedPage = FWizard.CompletionWizardPage1
        FWizard.btnVerify.PerformClick()
        Dim results = Function() {FWizard.txtStep1Result.SelectedIndex, FWizard.txtStep2Result.SelectedIndex, FWizard.txtStep3Result.SelectedIndex, FWizard.txtStep4Result.SelectedIndex}
        Assert.That(results(), [Is].EqualTo({0, 0, 0, 0}))
        Assert.That(Status, Does.StartWith("All steps verified successfully.").And.EndWith("|green"))

        SmartClientEmbeddedDB.Instance.WritePropertySynchronizationSetting("1", "00:00:00", "")
        FWizard.wzMain.SelectedPage = FWizard.wzStep04
        ' The wizard's Next button is found by name inside its single FlowLayoutPanel; leaving
        ' step 4 with an empty customer group reruns the checks, and only step 4 fails.
        FWizard.wzMain.Controls.OfType(Of FlowLayoutPanel).Single().Controls.OfType(Of Button).Single(Function(b) b.Name = "btnNext").PerformClick()
        Assert.That(results(), [Is].EqualTo({0, 0, 0, 1}))
        Assert.That(Status, Does.StartWith("Some steps verified failed. The data synchronization will not able").And.EndWith("|red"))
    End Sub
End Class
