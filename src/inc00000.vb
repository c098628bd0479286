' Runs a tray-resident integration client's main window. It shows the stored settings on a
' dashboard, hides itself to the tray and tries to open the integration screen. PerformLogin is
' the central path. It refreshes the dashboard and checks that setup is complete. It then matches
' the registered MAC address against local adapters, rebuilds the server connection and opens one
' inc10000IntegrationProcess as an MDI child. Every step reads shared state from
' SmartClientEmbeddedDB.Instance. RefreshProperty has to run before the dashboard is refreshed, or
' the fields show stale values.
Imports FlexCel.Report
Imports Newtonsoft.Json
Imports RemObjects.DataAbstract
Public Class inc00000
    ''' <summary>
    ''' When False, the setup wizard and update check buttons do nothing.
    ''' </summary>
    Public bAllowSetup As Boolean = True
    Private Const STR_SmartIMSService As String = "SmartIMSService"
    ''' <summary>
    ''' The integration child form is cached here and reused across PerformLogin calls. It is
    ''' recreated only when it is Nothing or already disposed.
    ''' </summary>
    Private Finc10000IntegrationProcess As inc10000IntegrationProcess = Nothing
    ''' <summary>
    ''' Setup and update clear this flag. CheckMACAddress sets it to True or False.
    ''' </summary>
    Private bAllowSyncData As Boolean = True
    
    Private Sub inc00000_Load(sender As Object, e As EventArgs) Handles Me.Load
        DefaultBarAndDockingController1.Controller.LookAndFeel.SkinName = "Office 2007 Black"
        Me.Text = String.Format("{0} {1} Build {2}", "Smart INCard Integration", SmartUpdaterInfo.ProductVersion, SmartUpdaterInfo.ProductBuild)
        ' Reloads the stored settings before RefreshConnectionDashBoard and PerformLogin read
        ' them.
        SmartClientEmbeddedDB.Instance.RefreshProperty()
        RefreshConnectionDashBoard()
        SmartFileLogger.Instance.WriteToLog("Open", "Program")
        ' Lets pending messages run, so the form can paint before it is hidden and login starts.
        Windows.Forms.Application.DoEvents()
        MinimizeToTray()
        PerformLogin()
    End Sub
#Region "Setting Wizard"
    Private Sub biSetupConnectivity_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles biSetupConnectivity.ItemClick
        Try
            If bAllowSetup = True Then
                ' Clears the sync flag, ends the server session and closes every child window,
                ' including the integration screen, before the wizard can change the settings.
                bAllowSyncData = False
                PerformSignOut()
                SmartLib.CloseAllMDI(Me)
                Using SetupWizard As New inc20000SetupWizard
                    SetupWizard.ShowDialog()
                    SmartClientEmbeddedDB.Instance.RefreshProperty()
                    RefreshConnectionDashBoard()
                    SmartConnectionLib.ResetInstance(String.Format("{2}://{0}:{1}/bin", SmartClientEmbeddedDB.Instance.AcServerIPHost, SmartClientEmbeddedDB.Instance.AcServerPort, SmartClientEmbeddedDB.Instance.AcServerProtocol), STR_SmartIMSService)
                End Using
                PerformLogin()
            End If
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.ToString, "Error on Setup Connection", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Copies the stored values into the dashboard fields and hides the status label. PerformLogin
    ''' shows the label again when a check fails.
    ''' </summary>
    Public Sub RefreshConnectionDashBoard()
        txtICenterDatabase.Text = SmartClientEmbeddedDB.Instance.LastDatabaseName
        txtRecurringDay.Text = SmartClientEmbeddedDB.Instance.RecurringDay
        txtRecurringTime.Text = SmartClientEmbeddedDB.Instance.RecurringTime
        txtLastProcessDate.Text = SmartClientEmbeddedDB.Instance.LastProcessDate
        txtLastSuccessfulDate.Text = SmartClientEmbeddedDB.Instance.LastSuccessfulDate
        txtMerchantID.Text = SmartClientEmbeddedDB.Instance.MerchantID
        lblConnectStatus.Visible = False
    End Sub
#End Region
#Region "Check Setting"
    ''' <summary>
    ''' Passes only when the database name, user name and password are all non-empty.
    ''' </summary>
    Private Function VerifyStep1() As Boolean
        Return (SmartClientEmbeddedDB.Instance.LastDatabaseName <> String.Empty AndAlso SmartClientEmbeddedDB.Instance.LastUserName <> String.Empty AndAlso SmartClientEmbeddedDB.Instance.LastPassword <> String.Empty)
    End Function
    Private Function VerifyStep3() As Boolean
        Return (SmartClientEmbeddedDB.Instance.SecureCode <> String.Empty)
    End Function
    Private Function VerifyStep4() As Boolean
        ' Uses non-short-circuit And, so all four properties are read even after one is empty.
        Return (SmartClientEmbeddedDB.Instance.RecurringDay <> String.Empty And SmartClientEmbeddedDB.Instance.RecurringTime <> String.Empty And SmartClientEmbeddedDB.Instance.LastSuccessfulDate <> String.Empty And SmartClientEmbeddedDB.Instance.AcCusGroupID <> String.Empty)
    End Function
    ''' <summary>
    ''' Drives three pass/fail indicators, where index 0 means pass and 1 means fail. All three are
    ''' cleared to -1 first, so an exception part way through leaves blanks instead of stale
    ''' results. Any exception returns False.
    ''' </summary>
    Private Function VerifySetting() As Boolean
        Try
            txtTest01_iCenterConnection.SelectedIndex = -1
            txtTest03_TerminalSetting.SelectedIndex = -1
            txtTest04_SynchronizationSetting.SelectedIndex = -1
            If VerifyStep1() Then
                txtTest01_iCenterConnection.SelectedIndex = 0
            Else
                txtTest01_iCenterConnection.SelectedIndex = 1
            End If
            If VerifyStep3() Then
                txtTest03_TerminalSetting.SelectedIndex = 0
            Else
                txtTest03_TerminalSetting.SelectedIndex = 1
            End If
            If VerifyStep4() Then
                txtTest04_SynchronizationSetting.SelectedIndex = 0
            Else
                txtTest04_SynchronizationSetting.SelectedIndex = 1
            End If
            ' Runs each check a second time, rather than reusing the results set above.
            If VerifyStep1() = True And VerifyStep3() = True And VerifyStep4() = True Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
#End Region
#Region "SIS Login"

    ''' <summary>
    ''' Stops at the first failed stage and shows the reason on the status label. An early Return
    ''' skips MinimizeToTray at the end, so the window stays visible with the message.
    ''' </summary>
    Private Sub PerformLogin()
        RefreshConnectionDashBoard()
        Try
            If Not VerifySetting() Then

                SmartFileLogger.Instance.WriteToLog("Setting Verify Failed", "Init")
                lblConnectStatus.Text = "Integration setting incomplete, please complete all the setting in setup wizard."
                lblConnectStatus.Visible = True
                Return
            End If
            If Not CheckMACAddress() Then
                SmartFileLogger.Instance.WriteToLog("Different MAC Address", "Init")
                lblConnectStatus.Text = "The current setting is not registered in this computer, please perform setup again."
                lblConnectStatus.Visible = True
                ' On a MAC mismatch, this overwrites the stored last successful date with
                ' "01/01/1999".
                SmartClientEmbeddedDB.Instance.WritePropertyLastSuccessfulDate("01/01/1999")
                Return
            End If

            ' The connection is reset on every login, so host, port or protocol changes from setup
            ' take effect.
            SmartConnectionLib.ResetInstance(String.Format("{2}://{0}:{1}/bin", SmartClientEmbeddedDB.Instance.AcServerIPHost, SmartClientEmbeddedDB.Instance.AcServerPort, SmartClientEmbeddedDB.Instance.AcServerProtocol), STR_SmartIMSService)
            If Finc10000IntegrationProcess Is Nothing OrElse Finc10000IntegrationProcess.IsDisposed Then
                Finc10000IntegrationProcess = New inc10000IntegrationProcess
            End If
            ' The IsFormOpened flag stops a second click from opening the integration screen again
            ' while the cached form is still alive.
            If Finc10000IntegrationProcess.IsFormOpened = False Then
                SmartFileLogger.Instance.WriteToLog("Opening", "Integration Screen")
                ' The main form must be shown before an MDI child can be attached. It is minimized
                ' straight away.
                Me.Show()
                Me.WindowState = FormWindowState.Minimized
                SmartLib.CallMDI(Me, Finc10000IntegrationProcess)
                Finc10000IntegrationProcess.IsFormOpened = True
                Windows.Forms.Application.DoEvents()
                SmartFileLogger.Instance.WriteToLog("Opened", "Integration Screen")
                ' The product name is empty here, so the title becomes the version and build with
                ' a leading space.
                Me.Text = String.Format("{0} {1} Build {2}", "", SmartUpdaterInfo.ProductVersion, SmartUpdaterInfo.ProductBuild)
            End If
        Catch ex As Exception
            ' Failures are only logged. The status label is not updated, and MinimizeToTray still
            ' runs.
            SmartFileLogger.Instance.WriteToLog("Unable to Open (0) " & vbNewLine & ex.ToString, "Integration Screen")
        End Try
        MinimizeToTray()

    End Sub
    ''' <summary>
    ''' An empty stored MAC address passes without checking adapters. Otherwise one adapter's
    ''' physical address must match exactly. GetPhysicalAddress().ToString() gives uppercase hex
    ''' digits with no separators, such as "00155D0A1B2C", so the stored value must be in that form.
    ''' An exception returns False.
    ''' </summary>
    Private Function CheckMACAddress() As Boolean
        Try
            If SmartClientEmbeddedDB.Instance.MACAddress.ToString <> String.Empty Then
                Dim bMACAvailable As Boolean = False
                Dim nics As System.Net.NetworkInformation.NetworkInterface() = System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
                For Each adapter As System.Net.NetworkInformation.NetworkInterface In nics
                    If adapter.GetPhysicalAddress().ToString() = SmartClientEmbeddedDB.Instance.MACAddress.ToString Then
                        bMACAvailable = True
                        Exit For
                    End If
                Next
                If Not bMACAvailable Then
                    ' Marks the synchronization indicator as failed, on top of what VerifySetting
                    ' already showed.
                    txtTest04_SynchronizationSetting.SelectedIndex = 1
                    bAllowSyncData = False
                    Return False
                Else
                    bAllowSyncData = True
                End If

                Return True
            Else
                Return True
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Logout errors are swallowed, so setup can go ahead even when no session exists.
    ''' </summary>
    Public Sub PerformSignOut()
        Try
            Dim LoginService As RemObjects.DataAbstract.Server.IBaseLoginService = SmartConnectionLib.Instance.SmartLoginService
            LoginService.Logout()
        Catch
        End Try

    End Sub

#End Region
#Region "Clean up"
    ''' <summary>
    ''' This is the only handler here that exits the process; biClose only hides the window to the
    ''' tray.
    ''' </summary>
    Private Sub CloseApplication()
        SmartFileLogger.Instance.WriteToLog("Closed", "Program")
        Windows.Forms.Application.Exit()
    End Sub

#End Region
    Private Sub biDownloadUpload_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles biDownloadUpload.ItemClick
        PerformLogin()
    End Sub
    Private Sub biClose_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles biClose.ItemClick
        MinimizeToTray(True)
    End Sub
    Private Sub MinimizeToTrayToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles MinimizeToTrayToolStripMenuItem.Click
        MinimizeToTray()
    End Sub
    Private Sub nfiMain_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles nfiMain.DoubleClick
        ' A double click on the tray icon toggles the window: it restores a minimized window
        ' maximized, and otherwise sends it back to the tray.
        If Me.WindowState = FormWindowState.Minimized Then
            Me.Show()
            Me.WindowState = FormWindowState.Maximized
        Else
            MinimizeToTrayToolStripMenuItem.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' Hides the window when the minimize option is checked or Close is True. Close=True forces
    ''' hiding whatever the checkbox says.
    ''' </summary>
    Public Sub MinimizeToTray(Optional Close As Boolean = False)
        If chkMinimize.EditValue = True Or Close Then
            Me.WindowState = FormWindowState.Minimized
            Me.Hide()
            Me.Visible = False
            nfiMain.Visible = True
            ' The tray text is a fixed string, separate from the version values used in the title.
            nfiMain.Text = "Smart INCard Integration 2020.2 Build 0000"
            Windows.Forms.Application.DoEvents()
        End If
    End Sub
    Private Sub CloseToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        CloseApplication()
    End Sub
    Private Sub ShowToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ShowToolStripMenuItem.Click
        Me.Show()
        Me.WindowState = FormWindowState.Maximized
    End Sub
    Private Sub biCheckUpdates_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles biCheckUpdates.ItemClick
        Try
            ' Opening the updater also clears bAllowSyncData.
            If bAllowSetup = True Then
                bAllowSyncData = False
                SmartUpdaterInfo.OpenSmartUpdater()
            End If
        Catch ex As Exception
            Windows.Forms.MessageBox.Show(ex.ToString, "Error on Check Updates", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Error)
        End Try
    End Sub
#Region "Dynamic Query"
    Private Sub txtICenterDatabase_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtICenterDatabase.KeyDown
        ' KeyData must equal exactly Ctrl+F12, so adding another modifier such as Shift does not
        ' open the dynamic query window.
        If e.KeyData = (System.Windows.Forms.Keys.F12 Or System.Windows.Forms.Keys.Control) Then
            SmartLib.CallMDI(Me, inc30000DynamicQuery)
        End If
    End Sub
#End Region
End Class
