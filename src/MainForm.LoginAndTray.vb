' Gates the integration screen behind a settings check and a check that this computer's network
' hardware matches the stored registration, then manages the form's tray and window behaviour.
' PerformLogin runs VerifySetting, which marks the four step selectors as passed or failed, and
' then CheckMACAddress, which also sets the shared bAllowSyncData flag. When both pass, it
' rebuilds the server connection from stored settings and opens the integration form as an MDI
' child, once only. MinimizeToTray hides the window behind the nfiMain tray icon; a forced call or
' the chkMinimize option triggers it, and the tray menu or icon brings the window back.
Partial Public Class MainForm
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "Verify Step"
    ''' <summary>
    ''' Verify will return false if step failed, will return true if step passed
    ''' </summary>
    ''' <remarks></remarks>
    Private Function VerifySetting() As Boolean
        Try
            ' Clears all four indicators first so that, if a step throws, the later selectors stay
            ' blank instead of keeping an earlier result; index 0 means passed and 1 means failed.
            txtTest01_iCenterConnection.SelectedIndex = -1
            txtTest02_INCardSetting.SelectedIndex = -1
            txtTest03_TerminalSetting.SelectedIndex = -1
            txtTest04_SynchronizationSetting.SelectedIndex = -1

            Dim bResultStep1 As Boolean = VerifyStep1()
            If bResultStep1 Then
                txtTest01_iCenterConnection.SelectedIndex = 0
            Else
                txtTest01_iCenterConnection.SelectedIndex = 1
            End If

            bResultStep1 = VerifyStep2()
            If bResultStep1 Then
                txtTest02_INCardSetting.SelectedIndex = 0
            Else
                txtTest02_INCardSetting.SelectedIndex = 1
            End If

            bResultStep1 = VerifyStep3()
            If bResultStep1 Then
                txtTest03_TerminalSetting.SelectedIndex = 0
            Else
                txtTest03_TerminalSetting.SelectedIndex = 1
            End If

            bResultStep1 = VerifyStep4()
            If bResultStep1 Then
                txtTest04_SynchronizationSetting.SelectedIndex = 0
            Else
                txtTest04_SynchronizationSetting.SelectedIndex = 1
            End If

            ' Each step runs a second time because VB's And/Or do not short-circuit. Either step 2
            ' or step 3 may fail, so true, false, true, true still returns True.
            bResultStep1 = VerifyStep1() And (VerifyStep2() Or VerifyStep3()) And VerifyStep4()
            If bResultStep1 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

#End Region

    Private Sub PerformLogin()
        RefreshConnectionDashBoard()
        Try
            ' A failed verification or MAC check leaves through Exit Sub, so the MinimizeToTray
            ' call after the Try block does not run and the status message stays visible.
            If Not VerifySetting() Then
                SmartFileLogger.Instance.WriteToLog("Setting Verify Failed", "Init")
                lblConnectStatus.Text = "Integration setting incomplete, please complete all the setting in setup wizard."
                lblConnectStatus.Visible = True
                Exit Sub
            End If

            If Not CheckMACAddress() Then
                SmartFileLogger.Instance.WriteToLog("Different MAC Address", "Init")
                lblConnectStatus.Text = "The current setting is not registered in this computer, please perform setup again."
                lblConnectStatus.Visible = True
                ' Resets the stored last successful date to a fixed early value when the
                ' registration does not match this machine.
                SmartClientEmbeddedDB.Instance.WritePropertyLastSuccessfulDate("01/01/1999")
                Exit Sub
            End If

            Dim szConnectionInString As String = String.Format("{2}://{0}:{1}/bin", SmartClientEmbeddedDB.Instance.AcServerIPHost, SmartClientEmbeddedDB.Instance.AcServerPort, SmartClientEmbeddedDB.Instance.AcServerProtocol)
            SmartConnectionLib.ResetInstance(szConnectionInString, STR_SmartIMSService)

            ' A closed child form is disposed, so it must be recreated before it can be shown
            ' again.
            If Finc10000IntegrationProcess Is Nothing OrElse Finc10000IntegrationProcess.IsDisposed Then
                Finc10000IntegrationProcess = New inc10000IntegrationProcess()
            End If
            If Not Finc10000IntegrationProcess.IsFormOpened Then
                SmartFileLogger.Instance.WriteToLog("Opening", "Integration Screen")
                Show()
                Me.WindowState = FormWindowState.Minimized
                SmartLib.CallMDI(Me, Finc10000IntegrationProcess)

                ' With the flag set, later login clicks skip reopening the window while it stays
                ' alive.
                Finc10000IntegrationProcess.IsFormOpened = True
                Application.DoEvents()
                SmartFileLogger.Instance.WriteToLog("Opened", "Integration Screen")
            End If
        Catch aex As Exception
            ' Any failure while opening is only logged, and the window is then sent to the tray as
            ' on success.
            SmartFileLogger.Instance.WriteToLog("Unable to Open (0) " + Chr(13) + Chr(10) + aex.ToString, "Integration Screen")
        End Try
        MinimizeToTray()
    End Sub

    Private Function CheckMACAddress() As Boolean
        Try
            ' An empty stored MAC skips the comparison and returns True without changing
            ' bAllowSyncData.
            If SmartClientEmbeddedDB.Instance.MACAddress.ToString <> String.Empty Then
                Dim bResult As Boolean = False
                Dim NetIFace As System.Net.NetworkInformation.NetworkInterface = Nothing
                For Each NetIFace In System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces
                    ' PhysicalAddress.ToString gives uppercase hex with no separators, such as
                    ' "001122AABBCC", so the stored value must use that exact form to match.
                    If NetIFace.GetPhysicalAddress.ToString = SmartClientEmbeddedDB.Instance.MACAddress.ToString Then
                        bResult = True
                        Exit For
                    End If
                Next
                If Not bResult Then
                    ' Also marks the synchronization step as failed on screen and blocks data
                    ' sync.
                    Me.txtTest04_SynchronizationSetting.SelectedIndex = 1
                    bAllowSyncData = False
                    Return False
                Else
                    bAllowSyncData = True
                End If
            End If

            Return True
        Catch aex As Exception
            Return False
        End Try
    End Function

    Sub PerformSignOut()
        Try
            ' Logout errors are swallowed, so signing out never interrupts the caller.
            SmartConnectionLib.Instance.SmartLoginService.Logout()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CloseApplication()

        SmartFileLogger.Instance.WriteToLog("Closed", "Program")

        Application.Exit()
    End Sub

    Private Sub biDownloadUpload_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles biDownloadUpload.ItemClick
        PerformLogin()
    End Sub

    Private Sub biClose_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles biClose.ItemClick
        ' The ribbon close button forces the form into the tray instead of exiting; only the tray
        ' menu's Close item ends the application.
        MinimizeToTray(True)

    End Sub

    Private Sub MinimizeToTrayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinimizeToTrayToolStripMenuItem.Click
        MinimizeToTray()
    End Sub

    Private Sub nfiMain_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles nfiMain.DoubleClick
        If Me.WindowState = FormWindowState.Minimized Then
            Me.Show()
            Me.WindowState = FormWindowState.Maximized
        Else
            ' Goes through the menu item, which calls MinimizeToTray without forcing, so the
            ' window hides only when chkMinimize is checked.
            MinimizeToTrayToolStripMenuItem.PerformClick()
        End If
    End Sub

    Sub MinimizeToTray(Optional ByVal Close As Boolean = False)
        ' Or is not short-circuit, so both operands are evaluated; either the option or a forced
        ' close hides the form.
        If chkMinimize.EditValue = True Or Close = True Then
            Me.WindowState = FormWindowState.Minimized
            Me.Hide()
            Me.Visible = False
            nfiMain.Visible = True
            nfiMain.Text = "Smart INCard File Integration2016.1"
            Application.DoEvents()
        End If
    End Sub

    Protected Overrides Sub Dispose(ByVal isDisposing As Boolean)
        If isDisposing Then
            ' Disposes the tray icon explicitly so it does not remain in the notification area
            ' after the form is gone.
            nfiMain.Dispose()
        End If
        MyBase.Dispose(isDisposing)
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        CloseApplication()
    End Sub

    Private Sub ShowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowToolStripMenuItem.Click
        Me.Show()
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub biCheckUpdates_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles biCheckUpdates.ItemClick
        Try
            If bAllowSetup Then
                ' Sync is turned off before the updater opens, and this handler does not turn it
                ' back on.
                bAllowSyncData = False
                SmartUpdaterInfo.OpenSmartUpdater()
            End If
        Catch aex As Exception
            MessageBox.Show(aex.ToString, "Error on Check Updates", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub txtICenterDatabase_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtICenterDatabase.KeyDown
        ' Only the exact combination Ctrl+F12, with no other modifier, opens the query form as an
        ' MDI child.
        If e.KeyData = (Keys.Control Or Keys.F12) Then
            SmartLib.CallMDI(Me, My.Forms.inc30000DynamicQuery)
        End If
    End Sub

End Class
