' Runs a four-step setup wizard that collects server connection, merchant, terminal activation and
' synchronization settings, and stores each step through SmartClientEmbeddedDB. Load fills the
' controls from that store. Each save button validates its fields, asks for confirmation, writes
' the values, calls RefreshProperty and reports through RefreshLabelStatus.
' RetrieveDatabaseListing resets the shared SmartConnectionLib instance from protocol, host and
' port, and PerformLogin uses that shared instance for the test button, the customer-group lookup
' and verification. Verification logs in again, checks the stored values and picks a summary
' message from the pass/fail pattern of the four steps.
Imports System.Windows.Forms
Imports System.Resources
Imports System.Data.SqlClient
Imports System.ComponentModel

Imports SmartAccLibrary
Imports SmartAccLibrary.SmartAcc
Imports SmartAccLibrary.SmartAcc.Security
Imports SmartINCardFileIntegration.SmartIMSLibrary

Partial Public Class inc20000SetupWizard
    Inherits smartScreenBase

    ''' <summary>
    ''' Service name passed to SmartConnectionLib.ResetInstance together with the built server
    ''' address.
    ''' </summary>
    Private Const STR_SmartIMSService As String = "SmartIMSService"
    ''' <summary>
    ''' Connection name key under which the Step 1 server register and connection details are
    ''' written.
    ''' </summary>
    Private Const STR_AcServerConnectionName As String = "i-Center"


    ''' <summary>
    ''' Reads and writes the database combo text directly, so it reflects what is typed as well as
    ''' what is picked.
    ''' </summary>
    Public Property Database() As String
        Get
            Return cbDatabase.Text
        End Get
        Set(ByVal Value As String)
            cbDatabase.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Clears before adding, so retrieving the listing again replaces the items instead of
    ''' appending duplicates.
    ''' </summary>
    Public WriteOnly Property Databases() As String()
        Set(ByVal strValue As String())
            cbDatabase.Properties.Items.Clear()
            cbDatabase.Properties.Items.AddRange(strValue)
        End Set
    End Property

    ''' <summary>
    ''' An empty value leaves the current selection alone; a name not in the list gives IndexOf -1,
    ''' so no item is selected.
    ''' </summary>
    Public WriteOnly Property DefaultDatabase() As String
        Set(ByVal Value As String)
            If Value <> "" Then
                cbDatabase.SelectedIndex = cbDatabase.Properties.Items.IndexOf(Value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Shift+F1 unlocks the fields that Load or a successful activation locked and shows the system
    ''' panel and the last-successful-date editor. Because Step 3 save checks txtSecureCode.Visible,
    ''' this also lets an activated terminal be activated again, and it enables the date write in
    ''' Step 4 save.
    ''' </summary>
    Private Sub inc20000SetupWizard_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.Shift Then
            If e.KeyCode = Keys.F1 Then
                dtLastSuccessfulDate.Enabled = True
                pnlSystem.Visible = True
                txtMerchantID.Enabled = True
                txtTerminalID.Enabled = True
                lblSecureCode.Visible = True
                txtSecureCode.Visible = True
            End If
        End If
    End Sub

    Private Sub inc20000SetupWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Reload from storage first so every property read below reflects the stored values, not a
        ' stale copy.
        SmartClientEmbeddedDB.Instance().RefreshProperty()

        ' Step 1 - Server Connection
        txtAcServerProtocol.EditValue = SmartClientEmbeddedDB.Instance().AcServerProtocol
        txtAcServerIPHost.Text = SmartClientEmbeddedDB.Instance().AcServerIPHost
        txtAcServerPort.Text = SmartClientEmbeddedDB.Instance().AcServerPort
        tbUserName.Text = SmartClientEmbeddedDB.Instance().LastUserName
        tbPassword.Text = SmartClientEmbeddedDB.Instance().LastPassword
        cbDatabase.Text = SmartClientEmbeddedDB.Instance().LastDatabaseName
        ' Only the exact value "Y" checks the box; any other stored value leaves it unchecked.
        txtEnableLogActivity.Checked = SmartClientEmbeddedDB.Instance().EnableLogFile.Equals("Y")

        ' Step 2 - INCard Setting
        txtMerchantID.Text = SmartClientEmbeddedDB.Instance().MerchantID

        ' Step 3 - Terminal Setting
        txtTerminalID.Text = SmartClientEmbeddedDB.Instance().TerminalID
        txtSecureCode.Text = SmartClientEmbeddedDB.Instance().SecureCode

        rgINCardMode.EditValue = SmartClientEmbeddedDB.Instance().INCardMode

        txtLiveRegistration.Text = SmartClientEmbeddedDB.Instance().LiveRegistration
        txtLiveTransaction.Text = SmartClientEmbeddedDB.Instance().LiveTransaction
        txtTestRegistration.Text = SmartClientEmbeddedDB.Instance().TestRegistration
        txtTestTransaction.Text = SmartClientEmbeddedDB.Instance().TestTransaction
        txtOtherTransaction.Text = SmartClientEmbeddedDB.Instance().OtherTransaction

        ' A stored secure code means the terminal was already activated, so merchant and terminal
        ' IDs are locked and the secure code is hidden, which makes Step 3 save report that the
        ' terminal is activated.
        If SmartClientEmbeddedDB.Instance().SecureCode <> String.Empty Then
            txtMerchantID.Enabled = False
            txtTerminalID.Enabled = False
            lblSecureCode.Visible = False
            txtSecureCode.Visible = False
        End If

        ' Step 4 - Synchronization Setting
        txtRecurringDays.EditValue = CInt(SmartClientEmbeddedDB.Instance().RecurringDay)
        txtRecurringTime.EditValue = CDate(SmartClientEmbeddedDB.Instance().RecurringTime)
        dtLastSuccessfulDate.EditValue = CDate(SmartClientEmbeddedDB.Instance().LastSuccessfulDate)
        txtAcCusGroupID.Text = SmartClientEmbeddedDB.Instance().AcCusGroupID
    End Sub

    ''' <summary>
    ''' Writes the same message to all five status labels and colours them green on success, red
    ''' otherwise.
    ''' </summary>
    Private Sub RefreshLabelStatus(ByVal strMessage As String, ByVal bIsSuccess As Boolean)
        lblConnectStatus.Text = strMessage
        lblConnectStatus2.Text = strMessage
        lblConnectStatus3.Text = strMessage
        lblConnectStatus4.Text = strMessage
        lblConnectStatus5.Text = strMessage

        If bIsSuccess Then
            lblConnectStatus.Appearance.ForeColor = Color.Green
            lblConnectStatus2.Appearance.ForeColor = Color.Green
            lblConnectStatus3.Appearance.ForeColor = Color.Green
            lblConnectStatus4.Appearance.ForeColor = Color.Green
            lblConnectStatus5.Appearance.ForeColor = Color.Green
        Else
            lblConnectStatus.Appearance.ForeColor = Color.Red
            lblConnectStatus2.Appearance.ForeColor = Color.Red
            lblConnectStatus3.Appearance.ForeColor = Color.Red
            lblConnectStatus4.Appearance.ForeColor = Color.Red
            lblConnectStatus5.Appearance.ForeColor = Color.Red
        End If

    End Sub

    ''' <summary>
    ''' Returns the physical address of the first interface, in enumeration order, whose address
    ''' string is not empty. PhysicalAddress.ToString gives the bytes as hex digits with no
    ''' separators. It returns an empty string when no interface qualifies, or after showing a
    ''' warning if enumeration throws. Callers treat an empty result as a reason to stop.
    ''' </summary>
    Private Function getMacAddress() As String
        Try
            Dim nic As System.Net.NetworkInformation.NetworkInterface = Nothing
            For Each nic In System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
                If nic.GetPhysicalAddress().ToString() <> String.Empty Then
                    Return nic.GetPhysicalAddress().ToString()
                End If
            Next
            Return String.Empty
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "Unable to get MacAddress", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return String.Empty
        End Try
    End Function

#Region "Step 1"
    Private Sub btnSaveStep01_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveStep01.Click
        ' Yes is the default button, so pressing Enter confirms the save.
        If MessageBox.Show("Are you sure you want to save the settings?", "Save Settings", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
            SmartClientEmbeddedDB.Instance().WritePropertyServerRegisterDetail(STR_AcServerConnectionName, txtAcServerProtocol.Text, txtAcServerIPHost.Text, txtAcServerPort.Text)
            SmartClientEmbeddedDB.Instance().WritePropertyServerConnectionDetail(STR_AcServerConnectionName, cbDatabase.Text, tbUserName.Text, tbPassword.Text, txtEnableLogActivity.EditValue.ToString)
            ' The third argument is the customer group in Step 4's call, so saving here stores an
            ' empty group while keeping recurring day and time. Step 4 must then be saved again
            ' before VerifyStep4 passes.
            SmartClientEmbeddedDB.Instance().WritePropertySynchronizationSetting(SmartClientEmbeddedDB.Instance().RecurringDay, SmartClientEmbeddedDB.Instance().RecurringTime, "")

            ' Reload so later reads, including VerifyStep*, see what was just written.
            SmartClientEmbeddedDB.Instance().RefreshProperty()

            RefreshLabelStatus("Smart database connection information saved.", True)
        End If
    End Sub

    Private Sub btnRetrieveDatabaseListing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRetrieveDatabaseListing.Click
        RetrieveDatabaseListing()
    End Sub

    Private Sub RetrieveDatabaseListing()
        Try
            ' The server address is built as protocol, "://", host, ":", port and then "/bin".
            ' Everything later in this form that uses SmartConnectionLib.Instance() talks to this
            ' instance.
            SmartConnectionLib.ResetInstance(String.Format("{2}://{0}:{1}/bin", txtAcServerIPHost.Text, txtAcServerPort.Text, txtAcServerProtocol.Text), STR_SmartIMSService)

            ' The Databases setter replaces the combo items with the server's connection names.
            Databases = SmartConnectionLib.Instance().SmartLoginService.GetConnectionNames()

            ' A previously saved database name takes priority; the server's default connection
            ' name is used only when none was saved.
            If SmartClientEmbeddedDB.Instance().LastDatabaseName = String.Empty Then
                DefaultDatabase = SmartConnectionLib.Instance().SmartLoginService.GetDefaultConnectionName()
            Else
                DefaultDatabase = SmartClientEmbeddedDB.Instance().LastDatabaseName
            End If
            RefreshLabelStatus("Database listing retrieved. Please choose the desired database for data synchronization.", True)
        Catch ex As Exception
            RefreshLabelStatus("Failed to retrieve database listing. Please input correct IP Address/Host Name, Port Number, and Security Protocol.", False)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when Login itself returns True. The password is lowercased and then
    ''' encrypted with a SmartAccSecurity built from the SmartTripleDesKey and SmartTripleDesIV
    ''' values, and the shared SmartUserInfo is passed as the fourth argument. It uses the current
    ''' control values, not stored ones. Any exception maps to False with a message pointing back to
    ''' Step 1.
    ''' </summary>
    Private Function PerformLogin() As Boolean
        Dim bSuccess As Boolean = False

        Try
            Dim objSecurity As New SmartAccSecurity(SmartAccSecureKey.SmartTripleDesKey, SmartAccSecureKey.SmartTripleDesIV)
            If SmartConnectionLib.Instance().SmartLoginService.Login(tbUserName.Text, objSecurity.Encrypt(tbPassword.Text.ToLower), cbDatabase.Text, SmartConnectionLib.Instance().SmartUserInfo) Then
                RefreshLabelStatus("Successfully login to Smart Database.", True)
                bSuccess = True
            Else
                RefreshLabelStatus("Failed to login to Smart Database. Please input correct user name and password.", False)
                bSuccess = False
            End If
        Catch ex As Exception
            RefreshLabelStatus("Failed to login to Smart Database. Please make sure all information had been input in Step 1.", False)
            bSuccess = False
        End Try

        Return bSuccess
    End Function

    Private Sub btnTestLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestLogin.Click
        PerformLogin()
    End Sub
#End Region

#Region "Step 2 and 3"
    ''' <summary>
    ''' The merchant ID is the only field this step requires, and it is written on its own.
    ''' </summary>
    Private Sub btnSaveStep2Setting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveStep2Setting.Click
        Dim bCondition As Boolean = False
        'save all info

        bCondition = (txtMerchantID.Text = String.Empty)
        If bCondition Then
            MessageBox.Show("Please complete all the information before saving INCard Setting.", "Incomplete Information", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        bCondition = (MessageBox.Show("Are you sure you want to save the settings?", "Save Settings", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes)
        If bCondition Then
            SmartClientEmbeddedDB.Instance().WritePropertyINCardSetting(txtMerchantID.Text)
            SmartClientEmbeddedDB.Instance().RefreshProperty()
            RefreshLabelStatus("INCard information saved.", True)
        End If

    End Sub

    ''' <summary>
    ''' Activates the terminal against the INCard service and stores the returned secure string. The
    ''' steps run in order: check activation state, check the required fields, confirm, get the MAC
    ''' address, configure SmartInCard for the chosen mode, call DoActivate, then persist and lock.
    ''' Every exit after the progress window appears hides it again.
    ''' </summary>
    Private Sub btnSaveStep3Setting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveStep3Setting.Click
        Try
            ' A hidden secure code means the terminal is already activated, from Load or an
            ' earlier success, unless Shift+F1 was used.
            If Not txtSecureCode.Visible Then
                MessageBox.Show("The current terminal has already been activated.", "Terminal Activated", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' All three fields are required; the Or evaluates every comparison, which is harmless
            ' for plain string checks.
            If (txtMerchantID.Text = String.Empty _
                Or txtTerminalID.Text = String.Empty _
                Or txtSecureCode.Text = String.Empty) Then
                MessageBox.Show("Please complete all the information before saving Terminal Setting.", "Incomplete Information", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            ' Unlike the other confirmations, No is the default button here.
            If MessageBox.Show("Are you sure you want to activate the terminal now?", "Activate Terminal", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                SmartWaitProgress.Instance.ProgressShow("Activating...")
                Dim strMac As String = getMacAddress()
                ' An empty MAC stops activation without a status message; getMacAddress has
                ' already warned only if it threw.
                If strMac = String.Empty Then
                    SmartWaitProgress.Instance.ProgressHide()
                    Exit Sub
                End If

                ' Mode 1 uses the live registration and live transaction URLs. Mode 2 uses both
                ' test URLs. Mode 3 uses the live registration URL with the other transaction URL.
                ' Any other value leaves the URLs and type on SmartInCard as they were.
                If rgINCardMode.EditValue = "1" Then
                    SmartInCard.Instance.IncardRegistrationUrl = txtLiveRegistration.Text
                    SmartInCard.Instance.InCardTransactionUrl = txtLiveTransaction.Text
                    SmartInCard.Instance.iIncardType = 1
                ElseIf rgINCardMode.EditValue = "2" Then
                    SmartInCard.Instance.IncardRegistrationUrl = txtTestRegistration.Text
                    SmartInCard.Instance.InCardTransactionUrl = txtTestTransaction.Text
                    SmartInCard.Instance.iIncardType = 2
                ElseIf rgINCardMode.EditValue = "3" Then
                    SmartInCard.Instance.IncardRegistrationUrl = txtLiveRegistration.Text
                    SmartInCard.Instance.InCardTransactionUrl = txtOtherTransaction.Text
                    SmartInCard.Instance.iIncardType = 3
                End If

                SmartInCard.Instance.MacAddress = strMac

                Dim objIncardmgr As New SmartInCardManager()
                ' An empty return value is treated as a failed activation.
                Dim returnSecureString As String = objIncardmgr.DoActivate(txtMerchantID.Text, txtTerminalID.Text, txtSecureCode.Text)
                If returnSecureString = String.Empty Then
                    SmartWaitProgress.Instance.ProgressHide()
                    RefreshLabelStatus("Terminal Activation Failed.", False)
                    MessageBox.Show("Terminal Activation Failed. Please try again.", "Activation Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' Stores the secure string returned by DoActivate, not the one typed in, along
                ' with the MAC and all five URLs. The stored code being non-empty is what Load and
                ' VerifyStep3 use to recognise an activated terminal.
                SmartClientEmbeddedDB.Instance().WritePropertyTerminalSetting(txtMerchantID.Text, strMac, txtTerminalID.Text, returnSecureString, _
                              CStr(rgINCardMode.EditValue), txtLiveRegistration.Text, txtLiveTransaction.Text, txtTestRegistration.Text, txtTestTransaction.Text, txtOtherTransaction.Text)
                SmartClientEmbeddedDB.Instance().RefreshProperty()
                ' Lock the fields the same way Load does for an activated terminal.
                txtMerchantID.Enabled = False
                txtTerminalID.Enabled = False
                lblSecureCode.Visible = False
                txtSecureCode.Visible = False


                RefreshLabelStatus("Terminal information saved.", True)
                SmartWaitProgress.Instance.ProgressHide()
            End If
        Catch ex As Exception
            ' Any exception, including from SmartInCard or DoActivate, hides the progress window
            ' and shows the full exception text.
            SmartWaitProgress.Instance.ProgressHide()
            RefreshLabelStatus("Terminal Activation Failed.", False)
            MessageBox.Show(ex.ToString, "Terminal Activation Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
#End Region

#Region "Step 4"
    ''' <summary>
    ''' Swallows every keystroke, so the customer group can only come from the popup list.
    ''' </summary>
    Private Sub txtAcCusGroupID_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAcCusGroupID.KeyPress
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Each time the list is about to open, logs in again and queries the AcCusGroup table. If the
    ''' login fails, the popup still opens with whatever items it already had, because e.Cancel is
    ''' never set.
    ''' </summary>
    Private Sub txtAcCusGroupID_QueryPopUp(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAcCusGroupID.QueryPopUp
        Try
            If PerformLogin() Then
                Dim dt As DataTable
                Dim errs As New SmartAccErrMsgList
                Dim cmd As New SmartCommand("Select AcCusGroupID From AcCusGroup")
                dt = cmd.ExecuteDataTable(errs)

                If errs.Count > 0 Then
                    RefreshLabelStatus("Failed to retrieve Customer Group From Smart.", False)
                Else
                    ' Items are cleared only when the query reported no errors, so a successful
                    ' opening rebuilds the list instead of appending to it.
                    Me.txtAcCusGroupID.Properties.Items.Clear()
                    RefreshLabelStatus("Successfully retrieve Customer Group From Smart.", True)
                End If

                For Each row As System.Data.DataRow In dt.Rows
                    txtAcCusGroupID.Properties.Items.Add(row("AcCusGroupID").ToString)

                Next
            End If
        Catch ex As Exception
            RefreshLabelStatus("Failed to retrieve Customer Group From Smart.", False)
        End Try
    End Sub

    ''' <summary>
    ''' Both the customer group and at least one recurring day are required before saving.
    ''' </summary>
    Private Sub btnSaveStep4Setting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveStep4Setting.Click
        If txtAcCusGroupID.Text = String.Empty Then
            MessageBox.Show("Please select a customer group from Smart before saving Synchronization Setting.", "Incomplete Information", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' EditValue is compared with 1 through late binding, so a value of 0 or a negative number
        ' is rejected.
        If txtRecurringDays.EditValue < 1 Then
            MessageBox.Show("Recurring Days must more than 0.", "Incomplete Information", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If MessageBox.Show("Are you sure you want to save the settings?", "Save Settings", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then
            ' The last successful date is written only when Shift+F1 has enabled its editor;
            ' otherwise the stored date is kept.
            If dtLastSuccessfulDate.Enabled Then
                SmartClientEmbeddedDB.Instance().WritePropertyLastSuccessfulDate(dtLastSuccessfulDate.DateTime.ToShortDateString)
            End If
            ' Recurring days are stored as a string and the time in long time format, the form
            ' Load later converts with CInt and CDate.
            SmartClientEmbeddedDB.Instance().WritePropertySynchronizationSetting(CStr(txtRecurringDays.EditValue), txtRecurringTime.Time.ToLongTimeString, txtAcCusGroupID.Text)
            SmartClientEmbeddedDB.Instance().RefreshProperty()

            RefreshLabelStatus("Synchronization Setting information saved.", True)
        End If
    End Sub

#End Region

#Region "Verification"
    ''' <summary>
    ''' Leaving the Step 4 page with Next runs verification automatically.
    ''' </summary>
    Private Sub wzMain_NextClick(ByVal sender As Object, ByVal e As DevExpress.XtraWizard.WizardCommandButtonClickEventArgs) Handles wzMain.NextClick
        If e.Page.Name = "wzStep04" Then
            btnVerify_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Performs a real login with the current Step 1 controls, so it can pass even if those values
    ''' were never saved.
    ''' </summary>
    Private Function VerifyStep1() As Boolean
        Return PerformLogin()
    End Function

    ''' <summary>
    ''' Steps 2 to 4 check stored values only, so unsaved edits on those pages do not count.
    ''' </summary>
    Private Function VerifyStep2() As Boolean
        Return (SmartClientEmbeddedDB.Instance().MerchantID <> String.Empty)
    End Function

    Private Function VerifyStep3() As Boolean
        Return (SmartClientEmbeddedDB.Instance().SecureCode <> String.Empty)
    End Function

    ''' <summary>
    ''' All four synchronization values must be non-empty; And evaluates every comparison.
    ''' </summary>
    Private Function VerifyStep4() As Boolean
        Return (SmartClientEmbeddedDB.Instance().RecurringDay <> String.Empty _
        And SmartClientEmbeddedDB.Instance().RecurringTime <> String.Empty _
        And SmartClientEmbeddedDB.Instance().LastSuccessfulDate <> String.Empty _
        And SmartClientEmbeddedDB.Instance().AcCusGroupID <> String.Empty)
    End Function

    Private Sub btnVerify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerify.Click
        ' Reload before checking so the VerifyStep functions read what is currently stored.
        SmartClientEmbeddedDB.Instance().RefreshProperty()
        ' Clearing the results first means the combos show nothing until each check below
        ' finishes.
        txtStep1Result.SelectedIndex = -1
        txtStep2Result.SelectedIndex = -1
        txtStep3Result.SelectedIndex = -1
        txtStep4Result.SelectedIndex = -1

        Dim bStep1 As Boolean = VerifyStep1()
        If bStep1 Then
            ' Index 0 marks a pass and index 1 a failure; the summary below compares against these
            ' indexes.
            txtStep1Result.SelectedIndex = 0
        Else
            txtStep1Result.SelectedIndex = 1
        End If

        Dim bStep2 As Boolean = VerifyStep2()
        If bStep2 Then
            txtStep2Result.SelectedIndex = 0
        Else
            txtStep2Result.SelectedIndex = 1
        End If

        Dim bStep3 As Boolean = VerifyStep3()
        If bStep3 Then
            txtStep3Result.SelectedIndex = 0
        Else
            txtStep3Result.SelectedIndex = 1
        End If

        Dim bStep4 As Boolean = VerifyStep4()
        If bStep4 Then
            txtStep4Result.SelectedIndex = 0
        Else
            txtStep4Result.SelectedIndex = 1
        End If

        Dim bCondition As Boolean

        ' Only three patterns avoid the failure message. All four passing is full success. Only
        ' Step 3 failing syncs member data alone. Only Step 2 failing syncs stamp data alone. For
        ' example, with steps 1, 2 and 4 passing and step 3 failing, the member-data message is
        ' shown in green because it is passed as a success.
        bCondition = (txtStep1Result.SelectedIndex = 0 And _
                txtStep2Result.SelectedIndex = 0 And _
                txtStep3Result.SelectedIndex = 0 And _
                txtStep4Result.SelectedIndex = 0)
        If bCondition Then
            RefreshLabelStatus("All steps verified successfully. The data synchronization should be able to work now.", True)
            Exit Sub
        End If

        bCondition = (txtStep1Result.SelectedIndex = 0 And _
                txtStep2Result.SelectedIndex = 0 And _
                txtStep3Result.SelectedIndex = 1 And _
                txtStep4Result.SelectedIndex = 0)
        If bCondition Then
            RefreshLabelStatus("Some steps verified failed. The data synchronization will only sync member data.", True)
            Exit Sub
        End If

        bCondition = (txtStep1Result.SelectedIndex = 0 And _
                txtStep2Result.SelectedIndex = 1 And _
                txtStep3Result.SelectedIndex = 0 And _
                txtStep4Result.SelectedIndex = 0)
        If bCondition Then
            RefreshLabelStatus("Some steps verified failed. The data synchronization will only sync stamp data.", True)
            Exit Sub
        End If

        ' Any other combination, including a failed login, ends here and is shown in red.
        RefreshLabelStatus("Some steps verified failed. The data synchronization will not able to work until all verification pass.", False)
        Exit Sub

    End Sub
#End Region

End Class
