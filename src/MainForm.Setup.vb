' Sets up the main ribbon form on load and lets the user reconfigure the server connection,
' keeping the dashboard text boxes in step with the settings held by
' SmartClientEmbeddedDB.Instance. Load reloads stored settings, fills the dashboard, logs the open
' and then runs login. The setup item signs out and closes child windows, shows the wizard,
' reloads settings, rebuilds the connection and logs in again. Four checks report whether each
' group of stored settings is non-empty.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Partial Public Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Main Form Load"
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        DefaultBarAndDockingController1.Controller.LookAndFeel.SkinName = "Office 2007 Black"
        Me.Text = String.Format("{0} {1} Build {2}", "SmartINCardFileIntegration", "2016.1", "0000")
        ' Settings are reloaded before the dashboard refresh so the text boxes show stored values
        ' rather than stale ones.
        SmartClientEmbeddedDB.Instance.RefreshProperty()
        RefreshConnectionDashBoard()
        SmartFileLogger.Instance.WriteToLog("Open", "Program")
        ' Lets pending window messages run before the tray change and login.
        System.Windows.Forms.Application.DoEvents()
        MinimizeToTray(False)
        PerformLogin()
    End Sub
#End Region

#Region "Setup Menu Click"
    Private Sub biSetupConnectivity_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles biSetupConnectivity.ItemClick
        Try
            ' When bAllowSetup is false the click does nothing.
            If (bAllowSetup) Then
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
            ' If the wizard or reset throws, the login call is skipped and the user stays signed
            ' out.
            MessageBox.Show(ex.ToString, "Error on Setup Connection", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

#Region "Refresh Connection Dash Board"
    Public Sub RefreshConnectionDashBoard()
        txtICenterDatabase.Text = SmartClientEmbeddedDB.Instance.LastDatabaseName
        txtRecurringDay.Text = SmartClientEmbeddedDB.Instance.RecurringDay
        txtRecurringTime.Text = SmartClientEmbeddedDB.Instance.RecurringTime
        txtLastProcessDate.Text = SmartClientEmbeddedDB.Instance.LastProcessDate
        txtLastSuccessfulDate.Text = SmartClientEmbeddedDB.Instance.LastSuccessfulDate
        txtMerchantID.Text = SmartClientEmbeddedDB.Instance.MerchantID
        ' The status label is hidden on every refresh.
        lblConnectStatus.Visible = False
    End Sub
#End Region

#Region "Verify INSERT YOUR CARD"

    Private Function VerifyStep1() As Boolean
        ' True only when all three stored values are non-empty.
        Return SmartClientEmbeddedDB.Instance.LastDatabaseName <> String.Empty AndAlso SmartClientEmbeddedDB.Instance.LastUserName <> String.Empty AndAlso SmartClientEmbeddedDB.Instance.LastPassword <> String.Empty
    End Function

#End Region

#Region "Verify Merchant ID"
    Private Function VerifyStep2() As Boolean
        Return SmartClientEmbeddedDB.Instance.MerchantID <> String.Empty
    End Function
#End Region

#Region "Verify Device"
    Private Function VerifyStep3() As Boolean
        Return SmartClientEmbeddedDB.Instance.SecureCode <> String.Empty
    End Function
#End Region

#Region "Verify SYSTEM IS DOWNLOAD SUCCESSFUL"

    Private Function VerifyStep4() As Boolean
        ' And evaluates all four comparisons; true only when every value is non-empty.
        Return (SmartClientEmbeddedDB.Instance.RecurringDay <> String.Empty) And (SmartClientEmbeddedDB.Instance.RecurringTime <> String.Empty) And (SmartClientEmbeddedDB.Instance.LastSuccessfulDate <> String.Empty) And (SmartClientEmbeddedDB.Instance.AcCusGroupID <> String.Empty)
    End Function

#End Region

End Class
