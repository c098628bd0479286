' Runs a timed, unattended synchronisation from an MDI child form. When the timer reaches
' NextSyncTime it calls DoIntegration, which checks the iCenter login and version, then syncs
' member data, then stamp data. Member data comes from an HTTP POST enquiry parsed into
' dsQueryResponse, is downloaded over FTP into LocalDownloadPath, is read into dsImportedData, and
' is written row by row into the Smart database through stored procedures. Stamp data is fetched
' after an INCard login, and each stamp image is downloaded and embedded into a stored procedure
' call. Form-level counters and flags carry retry state between timer ticks, and every step
' reports through RefreshProcessLog and two progress bars.
Imports SmartAccLibrary
Imports System.IO
Imports System.Windows.Forms
Imports FlexCel.Core
Imports FlexCel.Report
Imports System.Data.SqlClient
Imports Microsoft.SqlServer
Imports Atp.IO
Imports System.Text
Imports Newtonsoft.Json
Imports INCardConnectionLib.INCardConnection.ConnectionManager
Imports System.ComponentModel
Imports Atp.Net
Imports System.Net
Imports SmartAccLibrary.SmartAccErrorLibrary.SmartAccExceptionLib
Imports SmartAccLibrary.SmartAccNoPrivilegeLibrary.SmartAccNoPrivilegeExceptionLib
Imports RemObjects.DataAbstract.Linq
Imports System.Linq
Imports RemObjects.DataAbstract
Imports RemObjects.DataAbstract.Rtti
Imports System.Globalization
Imports SmartINCardFileIntegration.SmartIMSLibrary

Public Class inc10000IntegrationProcess
    Inherits smartScreenBase
    ''' <summary>
    ''' Each member's value is the power of 1024 that ConvertBytes divides by, so the members must
    ''' keep this order.
    ''' </summary>
    Public Enum convTo
        Bytes = 0
        Kilobytes = 1
        Megabytes = 2
        Gigabytes = 3
        Terabytes = 4
        Petabytes = 5
        Exabytes = 6
        Zebibytes = 7
        Yobibytes = 8
    End Enum
#Region "property..."
    Dim FTPServerAddress As String = "ftp://files.example/"
    Dim FTPINCardPortal As String = "https://portal.example/api/INAllProfile.php"
    Dim FTPServerPort As Integer = "21"
    Dim FTPServerUserName As String = "<ftp-username>"
    Dim FTPServerPassword As String = "<ftp-password>"
    Dim FTPDownloadPath As String = ""
    ''' <summary>
    ''' These folders sit under the application's start-up directory. LocalDownloadPath is recreated
    ''' for each download and removed at the end of every DoIntegration run.
    ''' </summary>
    Dim LocalDownloadPath As String = Application.StartupPath & "\" & "DataSync"
    Dim LocalSuccessPath As String = Application.StartupPath & "\" & "DataSyncSuccessful"
    Dim LocalFailPath As String = Application.StartupPath & "\" & "DataSyncFail"
    Dim FTPPassiveMode As Boolean = True
    Dim FTPUtf8Encoding As Boolean = True
    ''' <summary>
    ''' Holds the parsed enquiry reply. Table 0 row 0 carries Status, statusMsg, recordMatching and
    ''' fileCount, and table 1 has one row per file with fileName and fileStatus.
    ''' INCard00_QueryResponse fills it, and later steps read it, so they must run after that call.
    ''' </summary>
    Dim dsQueryResponse As New DataSet
    ''' <summary>
    ''' Receives one copied table per imported file, named "1", "2" and so on in import order, and
    ''' is reset at the start of each import.
    ''' </summary>
    Dim dsImportedData As New DataSet
    ''' <summary>
    ''' Number of retries allowed after the first failure in a cycle; the counters below count down
    ''' from these values.
    ''' </summary>
    Dim INCardRetryCount As Integer = 3
    Dim iCenterRetryCount As Integer = 3
    ''' <summary>
    ''' Remaining retries for each side and each data kind. A failure decrements the matching
    ''' counter and schedules a retry in ten minutes while the counter is still zero or above. With
    ''' a limit of 3 the counter goes 2, 1, 0 for three retries, and the fourth failure (-1) gives
    ''' up. The counters come back on a new day or through the Synchronize Now button.
    ''' </summary>
    Dim INCardMemberCurrentCount As Integer = INCardRetryCount
    Dim iCenterMemberCurrentCount As Integer = iCenterRetryCount
    Dim INCardStampCurrentCount As Integer = INCardRetryCount
    Dim iCenterStampCurrentCount As Integer = iCenterRetryCount
    ''' <summary>
    ''' The time the timer waits for. It is set ten minutes ahead for a retry, or to the result of
    ''' NextProcessDate, which is a string converted back to a Date.
    ''' </summary>
    Dim NextSyncTime As Date
    ''' <summary>
    ''' Cleared while a run is in progress so that a new run cannot start until the current one
    ''' finishes.
    ''' </summary>
    Dim bIsAllowSync As Boolean = True
    ''' <summary>
    ''' True once that part is finished for the current cycle, whether by success or by running out
    ''' of retries. Later runs in the same cycle only report its outcome and do not repeat it.
    ''' </summary>
    Dim IsINCardMemberSync As Boolean
    Dim IsINCardStampSync As Boolean
    ''' <summary>
    ''' Set only when the retries ran out, so the report can tell a part that finished by failing
    ''' from one that succeeded.
    ''' </summary>
    Dim IsINCardMemberSyncFailed As Boolean
    Dim IsINCardStampSyncFailed As Boolean
    ''' <summary>
    ''' Tracks whether client is connected and authenticated; every FTP routine sets it back to
    ''' False when it disconnects.
    ''' </summary>
    Private _connected As Boolean
    Private _remoteFileSize As Long
    Private FIsFormOpened As Boolean
    ''' <summary>
    ''' Set True when the form is shown and False when it closes.
    ''' </summary>
    Property IsFormOpened() As Boolean
        Get
            Return FIsFormOpened
        End Get
        Set(ByVal value As Boolean)
            FIsFormOpened = value
        End Set
    End Property

#End Region


    ''' <summary>
    ''' Works out the first sync time: today at the stored RecurringTime, or the date from
    ''' NextProcessDate if that time has already passed today. Example: with a recurring time of
    ''' 02:00 and the form created at 09:00, today's slot has passed, so the first run moves to the
    ''' next scheduled day.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        IsFormOpened = False

        'Check Next Process Time
        Dim sNextProcessTime As DateTime = Now.Date & " " & CType(SmartClientEmbeddedDB.Instance().RecurringTime, String)
        If sNextProcessTime < Now Then
            NextSyncTime = NextProcessDate
        Else
            NextSyncTime = sNextProcessTime
        End If

        txtProcessLog.Text = "Next Sync Time: " & NextSyncTime
    End Sub

    Private Sub inc10000IntegrationProcess_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        IsFormOpened = False
    End Sub

    ''' <summary>
    ''' The timer starts only once the form is visible, so no sync runs before that.
    ''' </summary>
    Private Sub inc10000IntegrationProcess_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        IsFormOpened = True
        tSync.Start()
    End Sub

    ''' <summary>
    ''' Forces a run on the next timer tick and clears every retry counter and done/failed flag, so
    ''' both the member and stamp parts are tried again from the start. The tick still waits until
    ''' no run is in progress.
    ''' </summary>
    Private Sub btnSynchronizeNow_Click(sender As Object, e As EventArgs) Handles btnSynchronizeNow.Click
        NextSyncTime = Now

        INCardMemberCurrentCount = INCardRetryCount
        iCenterMemberCurrentCount = iCenterRetryCount

        INCardStampCurrentCount = INCardRetryCount
        iCenterStampCurrentCount = iCenterRetryCount

        IsINCardMemberSync = False
        IsINCardStampSync = False

        IsINCardMemberSyncFailed = False
        IsINCardStampSyncFailed = False

    End Sub

    ''' <summary>
    ''' Acts only when the scheduled time is reached and no run is in progress. The timer is stopped
    ''' and setup is disabled before any work begins. DoIntegration's Finally restarts both, and
    ''' this Catch covers failures in the steps that come before DoIntegration.
    ''' </summary>
    Private Sub tSync_Tick(sender As Object, e As EventArgs) Handles tSync.Tick
        If Now >= NextSyncTime And bIsAllowSync = True Then
            Try
                tSync.Stop()
                UpdateAllowSetup(False)
                bIsAllowSync = False

                ' LastProcessDate holds the time of the previous run. A date other than today
                ' therefore means a new day, so all retry counters and flags are restored before
                ' DoIntegration runs.
                ProgressBarReset()

                'New Day. Reset MemberSyncFailed
                If CType(SmartClientEmbeddedDB.Instance().LastProcessDate, Date).Date <> Today.Date Then
                    INCardMemberCurrentCount = INCardRetryCount
                    iCenterMemberCurrentCount = iCenterRetryCount

                    INCardStampCurrentCount = INCardRetryCount
                    iCenterStampCurrentCount = iCenterRetryCount

                    IsINCardMemberSync = False
                    IsINCardStampSync = False

                    IsINCardMemberSyncFailed = False
                    IsINCardStampSyncFailed = False
                End If

                'Main Integration
                DoIntegration()

            Catch ex As Exception
                ProgressBarUpdateFail()
                NextSyncTime = NextProcessDate()
                RefreshProcessLog("Unexpected error.", False)
                RefreshProcessLog(ex.ToString(), False)
                RefreshProcessLog("Next process date: " & NextSyncTime, False)
                bIsAllowSync = True
                tSync.Start()
                UpdateAllowSetup(True)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Runs one cycle: the member part, then the stamp part, each skipped when its done flag is
    ''' already set. The main bar has a maximum of 11, and the steps advance it one at a time.
    ''' NextSyncTime moves to the regular schedule only when both parts are done; if either part set
    ''' a ten-minute retry, that retry time is kept.
    ''' </summary>
    Private Sub DoIntegration()
        Try

            MinimizeToTray()
            pbarMainProcess.Properties.Maximum = 11

            txtProcessLog.Text = ""

            txtProcessLog.Text = "Starting INCard Integration"

            SmartFileLogger.Instance().WriteToLog("Starting INCard Member Integration (" & Now.ToLocalTime & ")", String.Empty)
            ' LastProcessDate is written at the start as well as in Finally, so any
            ' NextProcessDate call during this run counts from today.
            RefreshProcessLog("Starting INCard Member Integration (" & Now.ToLocalTime & ")", False)

            'Update Last Date Information
            SmartClientEmbeddedDB.Instance().WritePropertyLastProcessDate(CStr(Now()))

            'Smart-INCard update member data
            'Check iCenter Compatibility
            If iCenterCheckCompatibility() = False Then
                ' An incompatible or unreachable iCenter skips both parts and waits for the next
                ' regular date, without changing the retry counters.
                ProgressBarUpdateFail()
                NextSyncTime = NextProcessDate()
                RefreshProcessLog("Next process date: " & NextSyncTime, False)
                Exit Sub
            End If

            ' Member part: DoINCardSync fetches and downloads the files, and DoiCenterSync imports
            ' them. An INCard failure and a Smart failure each use their own retry counter.
            If IsINCardMemberSync = False Then
                'Download file from INCard
                If DoINCardSync() = True Then

                    'Import field into iCenter
                    If DoiCenterSync() = True Then
                        IsINCardMemberSync = True

                        'Update Last Successful Date
                        SmartClientEmbeddedDB.Instance().WritePropertyLastSuccessfulDate(CStr(Now()))
                        RefreshProcessLog("Successfully perform integration with INCard on " & SmartClientEmbeddedDB.Instance().LastSuccessfulDate, True)
                        RefreshProcessLog("Next process date: " & NextProcessDate(), False)
                    Else
                        ProgressBarUpdateFail()

                        ' Example: with iCenterRetryCount at 3, the first failure leaves 2 and the
                        ' log says "Retrying for 1 time". The fourth failure leaves -1, and the
                        ' else branch marks the part done but failed.
                        iCenterMemberCurrentCount -= 1

                        If iCenterMemberCurrentCount >= 0 Then
                            NextSyncTime = Now.AddMinutes(10)
                            RefreshProcessLog("Failed to synchronize with Smart.", True)
                            RefreshProcessLog("Retrying for " & iCenterRetryCount - iCenterMemberCurrentCount & " time on " & CType(Now.AddMinutes(10), Date).ToLocalTime(), False)
                        Else
                            IsINCardMemberSyncFailed = True
                            IsINCardMemberSync = True
                            RefreshProcessLog("Failed to synchronize with Smart.", True)
                            RefreshProcessLog("Retry limit reach. Next process date: " & NextProcessDate(), False)
                        End If
                    End If
                Else
                    ProgressBarUpdateFail()
                    INCardMemberCurrentCount -= 1

                    If INCardMemberCurrentCount >= 0 Then
                        NextSyncTime = Now.AddMinutes(10)
                        RefreshProcessLog("Failed to synchronize with INCard Server.", True)
                        RefreshProcessLog("Retrying for " & INCardRetryCount - INCardMemberCurrentCount & " time on " & CType(Now.AddMinutes(10), Date).ToLocalTime(), False)

                    Else
                        IsINCardMemberSyncFailed = True
                        IsINCardMemberSync = True
                        RefreshProcessLog("Failed to synchronize with INCard Server.", True)
                        RefreshProcessLog("Retry limit reach. Next process date: " & NextProcessDate(), False)
                    End If
                End If
            Else
                ' The part already finished earlier in the cycle, so the main bar jumps near its
                ' end and the stored outcome is reported again.
                pbarMainProcess.Position = 10
                If IsINCardMemberSyncFailed = True Then
                    RefreshProcessLog("Failed to synchronize with INCard Server.", True)
                    RefreshProcessLog("Retry limit reach. Next process date: " & NextProcessDate(), False)
                Else
                    RefreshProcessLog("Successfully perform integration with INCard on " & SmartClientEmbeddedDB.Instance().LastSuccessfulDate, True)
                    RefreshProcessLog("Next process date: " & NextProcessDate(), False)
                End If

            End If

            'Smart-INCard update stamp data
            RefreshProcessLog("", False)
            RefreshProcessLog("Starting INCard Stamp Integration (" & Now.ToLocalTime & ")", True)
            ' The stamp part runs even when the member part is waiting for a retry, because it has
            ' its own flags and counters.
            If IsINCardStampSync = False Then
                'Check INCard Stamp
                If DoiCenterStampCheck() = False Then
                    ' A False from DoiCenterStampCheck counts as success with nothing to do, so
                    ' the stamp part is marked done without contacting INCard.
                    IsINCardStampSync = True
                    RefreshProcessLog("Successfully perform integration with INCard on " & Now.ToLocalTime(), True)
                    RefreshProcessLog("Next process date: " & NextProcessDate(), False)
                    pbarMainProcess.Position = pbarMainProcess.Properties.Maximum
                Else
                    ' DoINCardStampSync logs in to INCard and DoiCenterStampSync writes the
                    ' stamps. As in the member part, each side's failures are counted separately.
                    If DoINCardStampSync() = True Then
                        If DoiCenterStampSync() = True Then
                            IsINCardStampSync = True
                            RefreshProcessLog("Successfully perform integration with INCard on " & Now.ToLocalTime(), True)
                            RefreshProcessLog("Next process date: " & NextProcessDate(), False)
                            pbarMainProcess.Position = pbarMainProcess.Properties.Maximum
                        Else
                            ProgressBarUpdateFail()

                            iCenterStampCurrentCount -= 1

                            If iCenterStampCurrentCount >= 0 Then
                                NextSyncTime = Now.AddMinutes(10)
                                RefreshProcessLog("Failed to synchronize with Smart.", True)
                                RefreshProcessLog("Retrying for " & iCenterRetryCount - iCenterStampCurrentCount & " time on " & CType(Now.AddMinutes(10), Date).ToLocalTime(), False)
                            Else
                                IsINCardStampSyncFailed = True
                                IsINCardStampSync = True
                                RefreshProcessLog("Failed to synchronize with Smart.", True)
                                RefreshProcessLog("Retry limit reach. Next process date: " & NextProcessDate(), False)
                            End If
                        End If
                    Else
                        ProgressBarUpdateFail()
                        INCardStampCurrentCount -= 1
                        If INCardStampCurrentCount >= 0 Then
                            NextSyncTime = Now.AddMinutes(10)
                            RefreshProcessLog("Failed to synchronize with INCard Server.", True)
                            RefreshProcessLog("Retrying for " & INCardRetryCount - INCardStampCurrentCount & " time on " & CType(Now.AddMinutes(10), Date).ToLocalTime(), False)
                        Else
                            IsINCardStampSyncFailed = True
                            IsINCardStampSync = True
                            RefreshProcessLog("Failed to synchronize with INCard Server.", True)
                            RefreshProcessLog("Retry limit reach. Next process date: " & NextProcessDate(), False)
                        End If
                    End If
                End If
            Else
                pbarMainProcess.Position = pbarMainProcess.Properties.Maximum
                If IsINCardStampSyncFailed = True Then
                    RefreshProcessLog("Failed to synchronize with INCard Server.", True)
                    RefreshProcessLog("Retry limit reach. Next process date: " & NextProcessDate(), False)
                Else
                    RefreshProcessLog("Successfully perform integration with INCard on " & Now.ToLocalTime(), True)
                    RefreshProcessLog("Next process date: " & NextProcessDate(), False)
                End If
            End If

            ' The schedule moves to the next regular date only when both parts are finished,
            ' either successfully or by running out of retries. Otherwise the ten-minute retry
            ' time set above is kept.
            If IsINCardMemberSync = True And IsINCardStampSync = True Then
                NextSyncTime = NextProcessDate()
            End If
        Catch ex As Exception
            ' Any exception here bypasses the retry counters and reschedules for the next regular
            ' date.
            ProgressBarUpdateFail()
            NextSyncTime = NextProcessDate()
            RefreshProcessLog("Unexpected error.", True)
            RefreshProcessLog(ex.ToString(), False)
            RefreshProcessLog("Next process date: " & NextSyncTime, False)
        Finally
            ' Runs on every exit path, including the early Exit Sub. It re-enables the timer and
            ' setup, records LastProcessDate, refreshes the dashboard and removes the download
            ' folder, so each run downloads into a fresh one.
            bIsAllowSync = True
            tSync.Start()

            SmartClientEmbeddedDB.Instance().WritePropertyLastProcessDate(CStr(Now()))
            UpdateAllowSetup(True)
            RefreshDashBoard()

            DeleteDownloadPath()
        End Try
    End Sub

#Region "Helper Function"

#Region "File Handling"

    ''' <summary>
    ''' Moves every file in LocalDownloadPath into a folder under LocalSuccessPath named with
    ''' today's date as yyyy-MM-dd. If today's folder already exists it is deleted first, so a
    ''' second call on the same day keeps only the latest files. An empty download folder leaves
    ''' today's folder untouched. Any IO error, including a missing download folder, is swallowed.
    ''' </summary>
    Private Sub MoveSuccessFile()
        Try
            If Directory.Exists(LocalSuccessPath) = False Then
                Directory.CreateDirectory(LocalSuccessPath)
            End If

            Dim di As DirectoryInfo = New DirectoryInfo(LocalDownloadPath)
            Dim Files As FileInfo() = di.GetFiles()

            If Files.Length < 1 Then
                Exit Sub
            End If

            Dim LocalSuccessPathDate As String = LocalSuccessPath & "\" & Date.Today.Date.ToString("yyyy-MM-dd")
            If Directory.Exists(LocalSuccessPathDate) = True Then
                Directory.Delete(LocalSuccessPathDate, True)
            End If
            Directory.CreateDirectory(LocalSuccessPathDate)

            Dim currentFile As FileInfo
            For Each currentFile In Files
                currentFile.MoveTo(LocalSuccessPathDate & "\" & currentFile.Name)
            Next currentFile
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as MoveSuccessFile, with LocalFailPath as the target root and the same
    ''' delete-then-recreate of today's folder.
    ''' </summary>
    Private Sub MoveFailFile()
        Try
            If Directory.Exists(LocalFailPath) = False Then
                Directory.CreateDirectory(LocalFailPath)
            End If

            Dim di As DirectoryInfo = New DirectoryInfo(LocalDownloadPath)
            Dim Files As FileInfo() = di.GetFiles()

            If Files.Length < 1 Then
                Exit Sub
            End If

            Dim LocalFailPathDate As String = LocalFailPath & "\" & Date.Today.Date.ToString("yyyy-MM-dd")
            If Directory.Exists(LocalFailPathDate) = True Then
                Directory.Delete(LocalFailPathDate, True)
            End If
            Directory.CreateDirectory(LocalFailPathDate)

            Dim currentFile As FileInfo
            For Each currentFile In Files
                currentFile.MoveTo(LocalFailPathDate & "\" & currentFile.Name)
            Next currentFile
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the download folder with all its contents; a missing folder is not an error.
    ''' </summary>
    Private Sub DeleteDownloadPath()
        If (Directory.Exists(LocalDownloadPath)) Then
            Directory.Delete(LocalDownloadPath, True)
        End If
    End Sub

#End Region


#Region "Other Function"
    ''' <summary>
    ''' Appends strMsg on a new line of the on-screen log, adding a blank line first when AddNewLine
    ''' is True. It scrolls to the end and writes the same text to the file logger.
    ''' Application.DoEvents lets the form repaint during the long synchronous run, which means
    ''' other UI events can run inside this call.
    ''' </summary>
    Private Sub RefreshProcessLog(ByVal strMsg As String, Optional ByVal AddNewLine As Boolean = False)
        If AddNewLine = True Then
            strMsg = vbNewLine & strMsg
        End If

        txtProcessLog.Text &= vbNewLine & strMsg
        txtProcessLog.SelectionStart = txtProcessLog.Text.Length
        txtProcessLog.ScrollToCaret()

        SmartFileLogger.Instance().WriteToLog(strMsg, String.Empty)

        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Restores the skin look and empties both bars, undoing the red style that
    ''' ProgressBarUpdateFail leaves behind.
    ''' </summary>
    Private Sub ProgressBarReset()
        pbarMainProcess.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        pbarMainProcess.Properties.LookAndFeel.UseDefaultLookAndFeel = True
        pbarMainProcess.Position = 0

        pbarSubProcess.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Skin
        pbarSubProcess.Properties.LookAndFeel.UseDefaultLookAndFeel = True
        pbarSubProcess.Position = 0
    End Sub

    ''' <summary>
    ''' Switches both bars to a 3D style with red colours and fills them, which marks a failed run
    ''' until the next ProgressBarReset.
    ''' </summary>
    Private Sub ProgressBarUpdateFail()
        pbarMainProcess.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        pbarMainProcess.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        pbarMainProcess.Properties.StartColor = Color.Red
        pbarMainProcess.Properties.EndColor = Color.Red
        pbarMainProcess.Position = pbarMainProcess.Properties.Maximum
        pbarSubProcess.Properties.LookAndFeel.Style = DevExpress.LookAndFeel.LookAndFeelStyle.Style3D
        pbarSubProcess.Properties.LookAndFeel.UseDefaultLookAndFeel = False
        pbarSubProcess.Properties.StartColor = Color.Red
        pbarSubProcess.Properties.EndColor = Color.Red
        pbarSubProcess.Position = pbarSubProcess.Properties.Maximum
    End Sub

    ''' <summary>
    ''' Returns True when recordMatching in the first row of the enquiry reply is above zero. A
    ''' missing table, row or column, or a value that does not convert to a number, returns False.
    ''' Callers treat that False as "no records to update".
    ''' </summary>
    Private Function CheckValidRecordCount() As Boolean
        'Check record count
        Try
            If CType(dsQueryResponse.Tables(0).Rows(0)("recordMatching").ToString(), Decimal) > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Compares the total row count across all imported tables with recordMatching. Example: two
    ''' files of 200 and 50 rows match a recordMatching of 250, but a file skipped during import
    ''' leaves 200 and fails the check. Any error returns False.
    ''' </summary>
    Private Function CompareValidRecordCount() As Boolean
        Try
            Dim iRecordCount As Integer = 0
            For Each dt As DataTable In dsImportedData.Tables
                iRecordCount += dt.Rows.Count
            Next

            If CType(dsQueryResponse.Tables(0).Rows(0)("recordMatching").ToString(), Decimal) = iRecordCount Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns the next regular run as a string in the current culture's format: LastProcessDate
    ''' plus RecurringDay days, at RecurringTime. If that time has already passed, the count
    ''' restarts from now. Example: with RecurringDay 1, RecurringTime 02:00 and a last run three
    ''' days ago, the candidate is in the past, so the result becomes tomorrow at 02:00. Callers
    ''' convert the string back to a Date.
    ''' </summary>
    Private Function NextProcessDate() As String
        Dim strFormat As DateTimeFormatInfo = CultureInfo.CurrentCulture.DateTimeFormat

        'Re-check in the case if the system is more than 2 days not run when the sync is performed
        Dim dtNextProcessDate As DateTime = CType(SmartClientEmbeddedDB.Instance().LastProcessDate(), Date).AddDays(CType(SmartClientEmbeddedDB.Instance().RecurringDay(), Integer)).Date & " " & CType(SmartClientEmbeddedDB.Instance().RecurringTime, String)
        If dtNextProcessDate < Now Then
            dtNextProcessDate = Now.AddDays(CType(SmartClientEmbeddedDB.Instance().RecurringDay(), Integer)).Date & " " & CType(SmartClientEmbeddedDB.Instance().RecurringTime, String)
        End If

        Return dtNextProcessDate.ToString(strFormat)
    End Function

    ''' <summary>
    ''' This and the next two helpers cast MdiParent to MainForm, so the form must be opened as an
    ''' MDI child of MainForm.
    ''' </summary>
    Private Sub RefreshDashBoard()
        Dim frmMain As MainForm = Me.MdiParent
        frmMain.RefreshConnectionDashBoard()
    End Sub

    Private Sub MinimizeToTray()
        Dim frmMain As MainForm = Me.MdiParent
        frmMain.MinimizeToTray(False)
    End Sub

    ''' <summary>
    ''' Blocks MainForm's setup while a run is in progress; tSync_Tick and DoIntegration switch it
    ''' off and back on.
    ''' </summary>
    Private Sub UpdateAllowSetup(ByVal IsAllow As Boolean)
        Dim frmMain As MainForm = Me.MdiParent
        frmMain.bAllowSetup = IsAllow
    End Sub

#End Region
#End Region

#Region "Smart_iCenter"
    ''' <summary>
    ''' Turns the downloaded files into Smart data in four steps: import, count check, per-row
    ''' member upsert, then the bulk update procedures. Each passed step advances the main bar by
    ''' one. With no matching records it fills both bars, records today as LastSuccessfulDate and
    ''' returns True, so the empty case counts as a successful sync. Any failed step falls through
    ''' to the final False.
    ''' </summary>
    Private Function DoiCenterSync() As Boolean
        If CheckValidRecordCount() = True Then
            pbarMainProcess.Position += 1

            'iCenter 00 - Import Data
            If iCenter00_ImportData() = True Then
                pbarMainProcess.Position += 1

                'iCenter 01 - Validate Matching Record
                RefreshProcessLog("Validating imported data...", True)
                If CompareValidRecordCount() = True Then
                    pbarMainProcess.Position += 1

                    'iCenter 02 - Sync INCard to Smart
                    If iCenter01_SyncINCard() = True Then
                        pbarMainProcess.Position += 1

                        If iCenter02_UpdateAcCustomer() = True Then
                            pbarMainProcess.Position += 1
                            Return True
                        End If
                    End If
                Else
                    RefreshProcessLog("Total imported file count does not match with downloaded file count.", False)
                End If
            End If
        Else
            pbarMainProcess.Position = pbarMainProcess.Properties.Maximum
            pbarSubProcess.Position = pbarSubProcess.Properties.Maximum

            SmartClientEmbeddedDB.Instance().WritePropertyLastSuccessfulDate(Now.ToShortDateString)
            RefreshProcessLog("No record required to update.", True)

            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Reads every downloaded file named in table 1 of the enquiry reply into dsImportedData. Each
    ''' name is joined to LocalDownloadPath and skipped unless IsPathInsideFolder accepts the result
    ''' and the file exists. A missing file is therefore not an error here; it shows up later in
    ''' CompareValidRecordCount.
    ''' </summary>
    Private Function iCenter00_ImportData() As Boolean
        Try

            RefreshProcessLog("Importing data from downloaded file...", True)
            dsImportedData.Reset()

            pbarSubProcess.Position = 0
            ' The sub bar takes one step per row of table 1, with its maximum taken from fileCount
            ' in the reply.
            pbarSubProcess.Properties.Maximum = Convert.ToInt32(CType(dsQueryResponse.Tables(0).Rows(0)("fileCount").ToString(), Decimal))
            For Each dr As DataRow In dsQueryResponse.Tables(1).Rows
                pbarSubProcess.Position += 1
                Application.DoEvents()

                Dim strFilePath As String = LocalDownloadPath & "\" & dr("fileName").ToString()

                If IsPathInsideFolder(LocalDownloadPath, strFilePath) AndAlso IO.File.Exists(strFilePath) = True Then
                    Dim flxCeCrdProfile As New SmartExcelLib

                    flxCeCrdProfile.DoImportFile(strFilePath, True)

                    Dim dsDataSource As DataSet = flxCeCrdProfile.DatasetForProcessing
                    Dim dt As DataTable = dsDataSource.Tables(0)

                    SmartLib.DBMakeDataTableCaptionAsColumn(dt)

                    ' A copy is added because a DataTable can belong to only one DataSet. Its name
                    ' is its position in dsImportedData, starting at 1.
                    Dim dt2 As DataTable = dsDataSource.Tables(0).Copy
                    dt2.TableName = dsImportedData.Tables.Count + 1
                    dsImportedData.Tables.Add(dt2)
                End If
            Next

            Return True
        Catch ex As Exception
            RefreshProcessLog("Error importing data from file.", False)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Upserts each imported row into the Smart database through
    ''' pfAcINCardCustomerAddNewUpdateExists, tagging it with the stored AcCusGroupID. Columns such
    ''' as "Card Register" are read by the names they have in the imported tables. The first row
    ''' that reports an error stops the loop and returns False.
    ''' </summary>
    Private Function iCenter01_SyncINCard() As Boolean
        Try
            RefreshProcessLog("Synchronizing INCard member into Smart database...", True)
            Dim ErrMsgList As New SmartAccErrMsgList
            Dim iAcCusGroupID As String = SmartClientEmbeddedDB.Instance().AcCusGroupID()

            pbarSubProcess.Position = 0
            ' The sub bar's maximum is recordMatching, which equals the total row count because
            ' CompareValidRecordCount has already passed.
            pbarSubProcess.Properties.Maximum = Convert.ToInt32(CType(dsQueryResponse.Tables(0).Rows(0)("recordMatching").ToString(), Decimal))
            For Each dt As DataTable In dsImportedData.Tables
                For Each dr As DataRow In dt.Rows
                    pbarSubProcess.Position += 1
                    Application.DoEvents()

                    'AddNewUpdate Buyer
                    Dim cmdCusAddNewUpdateExists As New SmartCommand("Exec pfAcINCardCustomerAddNewUpdateExists @CardNumber#s,@Name#s,@IDNo#s,@Gender#s,@Race#s,@HomeNo#s,@MobileNo#s,@Email#s,@City#s,@CardRegister#t,@CardExpiry#t,@MemberLastUpdated#t,@AcCusGroupID#s")
                    cmdCusAddNewUpdateExists.SetParameter("CardNumber", dr("CardNumber").ToString())
                    cmdCusAddNewUpdateExists.SetParameter("Name", dr("Name").ToString())
                    cmdCusAddNewUpdateExists.SetParameter("IDNo", dr("IDNo").ToString())
                    cmdCusAddNewUpdateExists.SetParameter("Gender", dr("Gender").ToString())
                    cmdCusAddNewUpdateExists.SetParameter("Race", dr("Race").ToString())
                    cmdCusAddNewUpdateExists.SetParameter("HomeNo", dr("HomeNo").ToString())
                    cmdCusAddNewUpdateExists.SetParameter("MobileNo", dr("MobileNo").ToString())
                    cmdCusAddNewUpdateExists.SetParameter("Email", dr("Email").ToString())
                    cmdCusAddNewUpdateExists.SetParameter("City", dr("City").ToString())
                    cmdCusAddNewUpdateExists.SetParameter("CardRegister", dr("Card Register").ToString())
                    cmdCusAddNewUpdateExists.SetParameter("CardExpiry", dr("Card Expiry").ToString())
                    cmdCusAddNewUpdateExists.SetParameter("MemberLastUpdated", dr("Member Last Updated").ToString())
                    cmdCusAddNewUpdateExists.SetParameter("AcCusGroupID", iAcCusGroupID)
                    'ExecuteNonQueryCommand = pfAcINCardCustomerAddNewUpdateExists
                    cmdCusAddNewUpdateExists.ExecuteNonQueryCommand(ErrMsgList)

                    ' ErrMsgList is shared across rows, but returning on the first error means it
                    ' never carries a message into a later row.
                    If ErrMsgList.Count > 0 Then
                        RefreshProcessLog("Error synchronize INCard member into Smart database.", False)
                        RefreshProcessLog(dr("CardNumber").ToString() & " - " & ErrMsgList.Text, False)
                        Return False
                    End If
                Next
            Next

            Return True
        Catch ex As Exception
            RefreshProcessLog("Error synchronize INCard member into Smart database.", False)
            RefreshProcessLog(ex.ToString(), False)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs the dependency procedure and then the customer update procedure, collecting errors from
    ''' both in one list. Only when both succeed are the IsRequestSync flags changed from Y to N. An
    ''' error from that reset is logged and makes the result False.
    ''' </summary>
    Private Function iCenter02_UpdateAcCustomer() As Boolean
        Try
            RefreshProcessLog("Updating Smart member data...", True)

            Dim ErrMsgList As New SmartAccErrMsgList

            'Dependency
            Dim cmdCusUpdateDependancy As New SmartCommand("Exec pfAcINCardCustomerUpdateDependancy")
            'ExecuteNonQueryCommand = pfAcINCardCustomerUpdateDependancy
            cmdCusUpdateDependancy.ExecuteNonQueryCommand(ErrMsgList)

            'Customer
            Dim cmdCusUpdate As New SmartCommand("Exec pfAcINCardCustomerUpdateSync")
            'ExecuteNonQueryCommand = pfAcINCardCustomerUpdateSync
            cmdCusUpdate.ExecuteNonQueryCommand(ErrMsgList)

            If ErrMsgList.Count > 0 Then
                RefreshProcessLog("Error updating Smart member data.", False)
                RefreshProcessLog(ErrMsgList.Text(), False)
                Return False
            End If

            Dim cmdCusReset As New SmartCommand("Update AcINCardCustomer Set IsRequestSync='N' Where IsRequestSync='Y'")
            cmdCusReset.ExecuteNonQueryCommand(ErrMsgList)
            If ErrMsgList.Count > 0 Then RefreshProcessLog(ErrMsgList.Text(), False)

            Return ErrMsgList.Count = 0
        Catch ex As Exception
            RefreshProcessLog("Error updating Smart member data.", False)
            RefreshProcessLog(ex.ToString(), False)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Logs in to Smart with the stored user name and database name. The stored password is
    ''' lower-cased and encrypted with the SmartAccSecurity triple-DES key and IV before it is sent.
    ''' Both the compatibility check and the stamp write call this first.
    ''' </summary>
    Private Function iCenterPerformLogin() As Boolean
        Try
            Dim clsSmartAccSecurity As New SmartAccLibrary.SmartAcc.Security.SmartAccSecurity(SmartAccSecureKey.SmartTripleDesKey, SmartAccSecureKey.SmartTripleDesIV)
            If SmartConnectionLib.Instance().SmartLoginService.Login(SmartClientEmbeddedDB.Instance().LastUserName(), clsSmartAccSecurity.Encrypt(SmartClientEmbeddedDB.Instance().LastPassword.ToLower()), SmartClientEmbeddedDB.Instance().LastDatabaseName(), SmartConnectionLib.Instance().SmartUserInfo) = True Then
                Return True
            Else
                RefreshProcessLog("Error Login to Smart.", True)
                Return False
            End If
        Catch ex As Exception
            RefreshProcessLog("Error Connecting to Smart:", True)
            RefreshProcessLog(ex.ToString(), False)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Logs in, then reads the iCenter version as SystemVersion + " Build " + SystemBuildNumber
    ''' from the first AcSystem row, storing an empty string when there is no row. The version is
    ''' compared with the required one as a string, so an empty version falls below it. A lower
    ''' version logs out and returns False, and any exception is reported as incompatibility.
    ''' </summary>
    Private Function iCenterCheckCompatibility() As Boolean
        Try
            If iCenterPerformLogin() = False Then
                Return False
            End If

            Dim cmdAcSystemVersion As New SmartCommand("Select SystemVersion + ' Build ' + SystemBuildNumber AS iCenterVersion From AcSystem")
            Dim ErrMsgList As New SmartAccErrMsgList
            Dim SystemVersionTable As DataTable = cmdAcSystemVersion.ExecuteDataTable(ErrMsgList)
            If SystemVersionTable.Rows.Count > 0 Then
                SmartUpdaterInfo.Instance().iCenterVersion = SystemVersionTable.Rows(0)("iCenterVersion")
            Else
                SmartUpdaterInfo.Instance().iCenterVersion = ""
            End If

            If "2014.1 Build 0000" > SmartUpdaterInfo.Instance().iCenterVersion Then
                SmartConnectionLib.Instance().SmartLoginService.Logout()
                RefreshProcessLog("iCenter version is not compatible with the integration program. Please upgrade iCenter to 2014.1 Build 0000.", True)
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            RefreshProcessLog("iCenter version is not compatible with the integration program. Please upgrade iCenter to 2014.1 Build 0000.", True)
            Return False
        End Try
    End Function

#End Region

#Region "FTP"

#Region "FTP Helper Function"

    ''' <summary>
    ''' Gets the size of the last remote file
    ''' </summary>
    Public ReadOnly Property RemoteFileSize() As Long
        Get
            Return _remoteFileSize
        End Get
    End Property

    ''' <summary>
    ''' Divides bytes by 1024 raised to the unit's enum value. Example: 5,242,880 with Megabytes
    ''' gives 5. A value outside convTo returns -1.
    ''' </summary>
    Public Function ConvertBytes(ByVal bytes As Long, ByVal convertTo As convTo) As Double
        If [Enum].IsDefined(GetType(convTo), convertTo) = True Then
            Return bytes / Math.Pow(1024, CType(convertTo, Integer))
        End If
        Return -1
    End Function

    ''' <summary>
    ''' Chooses the largest unit, below 1 PB, that the size reaches, and appends the full byte count
    ''' grouped with "#,0". Example: 1,536 bytes falls in the KB range, and 1.5 rounds with
    ''' Math.Round to 2, giving "2 KB (1,536 bytes)". Bytes and KB are rounded to whole numbers and
    ''' larger units to one decimal. Sizes of 1 PB or more return the error text.
    ''' </summary>
    Public Function ConvertSize(ByVal fileSize As Long) As String
        Dim KB As Long = 1024
        Dim MB As Long = 1024 ^ 2
        Dim GB As Long = 1024 ^ 3
        Dim TB As Long = 1024 ^ 4
        Dim PB As Long = 1024 ^ 5
        Dim err As String = "File Size Error. Please Retry."

        Dim output As String = String.Empty

        If fileSize < KB Then
            Dim sizeB As Double = ConvertBytes(fileSize, convTo.Bytes)
            If sizeB = -1 Then
                output = err
            Else
                Dim comma As String = Format(fileSize, "#,0")
                output = String.Format("{0} bytes ({1} bytes)", Math.Round(sizeB), comma)
            End If
        ElseIf fileSize >= KB And fileSize < MB Then
            Dim sizeKB As Double = ConvertBytes(fileSize, convTo.Kilobytes)
            If sizeKB = -1 Then
                output = err
            Else
                Dim comma As String = Format(fileSize, "#,0")
                output = String.Format("{0} KB ({1} bytes)", Math.Round(sizeKB), comma)
            End If
        ElseIf fileSize >= MB And fileSize < GB Then
            Dim sizeMB As Double = ConvertBytes(fileSize, convTo.Megabytes)
            If sizeMB = -1 Then
                output = err
            Else
                Dim comma As String = Format(fileSize, "#,0")
                output = String.Format("{0} MB ({1} bytes)", Math.Round(sizeMB, 1), comma)
            End If
        ElseIf fileSize >= GB And fileSize < TB Then
            Dim sizeGB As Double = ConvertBytes(fileSize, convTo.Gigabytes)
            If sizeGB = -1 Then
                output = err
            Else
                Dim comma As String = Format(fileSize, "#,0")
                output = String.Format("{0} GB ({1} bytes)", Math.Round(sizeGB, 1), comma)
            End If
        ElseIf fileSize >= TB And fileSize < PB Then
            Dim sizeTB As Double = ConvertBytes(fileSize, convTo.Terabytes)
            If sizeTB = -1 Then
                output = err
            Else
                Dim comma As String = Format(fileSize, "#,0")
                output = String.Format("{0} TB ({1} bytes)", Math.Round(sizeTB, 1), comma)
            End If
        Else
            output = "File Size Error. Please Retry."
            Return output
        End If

        Return output
    End Function

    ''' <summary>
    ''' Checks that the configured port is between 0 and 65535 and that the server address is not
    ''' empty, logging the reason when either check fails.
    ''' </summary>
    Private Function FTPUpdateLoginInfo() As Boolean
        Dim port As Integer
        Try
            port = FTPServerPort
        Catch ex As Exception
            RefreshProcessLog("Invalid Port")
            Return False
        End Try
        If port < 0 OrElse port > 65535 Then
            RefreshProcessLog("Invalid port number")
            Return False
        ElseIf FTPServerAddress.ToString().Length = 0 Then
            RefreshProcessLog("Host name cannot be empty")
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Connects and authenticates once as a probe; each step logs and disconnects if it fails. The
    ''' Finally always disconnects, so INCard01_EstablishFtpConnection has to open a new session
    ''' afterwards. The value returned is the outcome of the authentication step.
    ''' </summary>
    Private Function FTPTestConnection() As Boolean
        Dim testResult As Boolean = False
        Try
            If FTPUpdateLoginInfo() = False Then
                testResult = False
            End If

            Try
                FTPInitializeFtpLoginInfo()
                client.Encoding = Encoding.[Default]
                client.Connect(FTPServerAddress, FTPServerPort)
                _connected = True
                testResult = True
            Catch ex As Exception
                RefreshProcessLog(ex.ToString(), False)
                client.Disconnect()
                _connected = False
                testResult = False
            End Try
            Try
                client.Authenticate(FTPServerUserName, FTPServerPassword)
                testResult = True
            Catch ex As Exception
                RefreshProcessLog(ex.ToString(), False)
                client.Disconnect()
                _connected = False
                testResult = False
            End Try
        Finally
            client.Disconnect()
            _connected = False
        End Try
        Return testResult
    End Function

    ''' <summary>
    ''' Applies the shared client settings before each connect: passive mode from FTPPassiveMode,
    ''' binary transfers, no keep-alive during transfer, and the 60000 timeout.
    ''' INCard02_DownloadFile lowers that timeout and then restores it.
    ''' </summary>
    Private Sub FTPInitializeFtpLoginInfo()
        client.MaxDownloadSpeed = 0
        client.MaxUploadSpeed = 0
        client.Passive = FTPPassiveMode
        client.Timeout = 60000
        client.KeepAliveDuringTransfer = False
        client.KeepAliveInterval = 10 * 60
        client.TransferType = FileTransferType.Binary
    End Sub

#End Region

    ''' <summary>
    ''' Member download: the enquiry first, then, only when records exist, the probe, the connection
    ''' and the download. With no records it returns True without touching FTP, so DoiCenterSync can
    ''' take its no-record path. Each passed step advances the main bar by one.
    ''' </summary>
    Private Function DoINCardSync() As Boolean
        'Get response from enquiry
        If INCard00_QueryResponse() = False Then
            Return False
        End If
        pbarMainProcess.Position += 1

        'No record in this period then return true
        If CheckValidRecordCount() = False Then
            pbarMainProcess.Position += 1
            Return True
        End If

        'Connect to FTP
        RefreshProcessLog("Connecting INCard server...", True)
        pbarMainProcess.Position += 1

        If FTPUpdateLoginInfo() = True Then
            If FTPTestConnection() = True Then
                pbarMainProcess.Position += 1

                If INCard01_EstablishFtpConnection() = True Then
                    'Download File from INCard Server
                    If INCard02_DownloadFile() = True Then
                        pbarMainProcess.Position += 1
                        Return True
                    End If
                End If
            End If
        End If

        Return False
    End Function

    ''' <summary>
    ''' Opens the session used for downloading. A connect failure is logged, the authentication call
    ''' still follows, and the return value says whether the session ended up connected and
    ''' authenticated.
    ''' </summary>
    Private Function INCard01_EstablishFtpConnection() As Boolean
        '-----------------''
        'Connect Server'
        '-----------------''
        If FTPUpdateLoginInfo() = False Then
            Return False
        End If

        Try
            FTPInitializeFtpLoginInfo()
            client.Encoding = Encoding.[Default]
            client.Connect(FTPServerAddress, FTPServerPort)
            _connected = True
        Catch ex As Exception
            RefreshProcessLog(ex.ToString(), False)
            client.Disconnect()
            _connected = False
        End Try
        Try
            client.Authenticate(FTPServerUserName, FTPServerPassword)
            _connected = True
        Catch ex As Exception
            RefreshProcessLog(ex.ToString(), False)
            client.Disconnect()
            _connected = False
        End Try

        Return _connected
    End Function

    ''' <summary>
    ''' Posts an INAllProfile enquiry with the FTP credentials, merchant ID and a date window, then
    ''' parses the XML reply into dsQueryResponse. The window runs from the date of
    ''' LastSuccessfulDate to tomorrow, so today's changes fall inside it. The reply must report
    ''' Status COMPLETED, include a file table and mark every file Successful; otherwise the
    ''' function returns False.
    ''' </summary>
    Private Function INCard00_QueryResponse() As Boolean
        Try

            dsQueryResponse.Reset()

            Dim param As New StringBuilder
            param.Append("command=" & "INAllProfile")
            param.Append("&username=" & FTPServerUserName)
            param.Append("&password=" & FTPServerPassword)
            param.Append("&merchantID=" & SmartClientEmbeddedDB.Instance().MerchantID)
            param.Append("&dateAfter=" & CType(SmartClientEmbeddedDB.Instance().LastSuccessfulDate(), Date).ToString("yyyy-MM-dd"))
            param.Append("&dateBefore=" & Now.Date.AddDays(1).ToString("yyyy-MM-dd"))
            RefreshProcessLog("Requesting member information between " & CType(SmartClientEmbeddedDB.Instance().LastSuccessfulDate(), Date).Date & " and " & Now.Date & "...", True)

            ' If IncardRequest fails it returns an empty string, and the parsing or row lookup
            ' that follows throws into the Catch, which returns False.
            Dim strXML As String = IncardRequest(param.ToString, FTPINCardPortal)
            Using reader As System.IO.StringReader = New System.IO.StringReader(strXML)
                dsQueryResponse.ReadXml(reader)
            End Using

            'Check INCard Server Completed Status
            If Trim(dsQueryResponse.Tables(0).Rows(0)("Status").ToString) <> "COMPLETED" Then
                RefreshProcessLog("Fail to request file from INCard server:")
                RefreshProcessLog(dsQueryResponse.Tables(0).Rows(0)("statusMsg").ToString)
                Return False
            End If

            'Check Table(1) file details response
            If dsQueryResponse.Tables.Count < 2 Then
                RefreshProcessLog("Fail to request file from INCard server:")
                RefreshProcessLog("File detail not found.")
                Return False
            End If

            ' A single file that is not marked Successful fails the whole enquiry, so no partial
            ' download is attempted.
            For Each dr As DataRow In dsQueryResponse.Tables(1).Rows
                If Trim(dr("fileStatus").ToString) <> "Successful" Then
                    RefreshProcessLog("Fail to request file from INCard server:")
                    RefreshProcessLog(dr("filename").ToString)
                    Return False
                End If
            Next

            For Each dr As DataRow In dsQueryResponse.Tables(0).Rows
                RefreshProcessLog(dr("recordMatching").ToString & " records found...")
            Next

            Return True
        Catch ex As Exception
            RefreshProcessLog("Fail to request file from INCard server:")
            RefreshProcessLog(ex.ToString())
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Recreates LocalDownloadPath empty, then, for each file named in the enquiry, lists the
    ''' remote folder and downloads the entry whose name matches exactly. A name not found remotely
    ''' is skipped without error, leaving DoiCenterSync's count check to catch it. The Finally
    ''' always disconnects, restores the 60000 timeout and records today's short date as
    ''' LastProcessDate.
    ''' </summary>
    Private Function INCard02_DownloadFile() As Boolean
        Try
            RefreshProcessLog("Processing file downloading...", True)

            client.Timeout = 5000

            If Directory.Exists(LocalDownloadPath) = True Then
                Directory.Delete(LocalDownloadPath, True)
            End If
            Directory.CreateDirectory(LocalDownloadPath)

            'Loop FTP to download only files that we need
            pbarSubProcess.Position = 0
            pbarSubProcess.Properties.Maximum = Convert.ToInt32(CType(dsQueryResponse.Tables(0).Rows(0)("fileCount").ToString(), Decimal))
            For Each dr As DataRow In dsQueryResponse.Tables(1).Rows
                pbarSubProcess.Position += 1
                Application.DoEvents()

                'Find the same filename for download
                For Each remoteFile As Atp.Net.FtpFileInfo In client.ListDirectory(FTPDownloadPath)
                    If remoteFile.Name = dr("fileName").ToString Then
                        Dim remoteFn As String = String.Format("{0}/{1}", FTPDownloadPath, remoteFile.Name)
                        ' RemoteFileSize exposes this value, so it holds the size of the last
                        ' matched file.
                        Me._remoteFileSize = client.GetFileLength(remoteFn)
                        Dim fileNameTo As String = FileSystemPath.GetRemoteFileName(remoteFn)
                        Dim localFilePath As String = System.IO.Path.Combine(LocalDownloadPath, fileNameTo)
                        ' The file is written only when the local path stays inside the download
                        ' folder.
                        If IsPathInsideFolder(LocalDownloadPath, localFilePath) Then
                            client.DownloadFile(String.Format("{0}{1}", FTPDownloadPath, remoteFile.Name), localFilePath)
                        End If
                        Exit For
                    End If
                Next
            Next

            RefreshProcessLog("Successfully download all files from INCard server.", False)
            Return True
        Catch ex As Exception
            RefreshProcessLog("Fail to download file from INCard server:", False)
            RefreshProcessLog(ex.ToString(), False)
            Return False
        Finally
            SmartClientEmbeddedDB.Instance().WritePropertyLastProcessDate(CStr(Now.ToShortDateString()))

            client.Disconnect()
            client.Timeout = 60000
            _connected = False
        End Try
    End Function

    ''' <summary>
    ''' Sends strPostData as a UTF-8, form-encoded POST body to strUrl and returns the whole
    ''' response body as text. Any failure is logged and returns an empty string.
    ''' </summary>
    Private Function IncardRequest(ByVal strPostData As String, ByVal strUrl As String) As String
        Try
            Dim responseData As String = String.Empty
            Dim hwrequest As WebRequest = System.Net.WebRequest.Create(strUrl)
            hwrequest.Method = "POST"

            Dim postData As String = strPostData

            Dim byteData As [Byte]() = Encoding.UTF8.GetBytes(postData)

            hwrequest.ContentType = "application/x-www-form-urlencoded"
            hwrequest.ContentLength = byteData.Length

            Dim postStream As Stream = hwrequest.GetRequestStream()
            postStream.Write(byteData, 0, byteData.Length)
            postStream.Close()

            Dim hwresponse As WebResponse = hwrequest.GetResponse()
            postStream = hwresponse.GetResponseStream()
            Dim responseReader As StreamReader = New StreamReader(postStream)
            Dim responseFromServer As String = responseReader.ReadToEnd()
            responseData = responseFromServer
            responseReader.Close()

            postStream.Close()
            hwresponse.Close()

            Return responseData
        Catch ex As Exception
            RefreshProcessLog("Command Error", True)
            RefreshProcessLog(ex.ToString(), False)
            Return String.Empty
        End Try
    End Function

#End Region

#Region "INCard Stamp"
    ''' <summary>
    ''' Copies the terminal settings into the SmartInCard instance and picks URLs by INCardMode:
    ''' modes 1 and 3 use the live registration URL, mode 2 the test pair, and mode 3 the other
    ''' transaction URL. It then logs in through SmartInCardManager, where an empty message means
    ''' success. A terminal without a SecureCode is reported as not activated and returns True, so
    ''' the stamp part finishes without error.
    ''' </summary>
    Private Function DoINCardStampSync() As Boolean
        Try
            'Get Setting
            If SmartClientEmbeddedDB.Instance().SecureCode() <> String.Empty Then
                SmartInCard.Instance().MerchantID = SmartClientEmbeddedDB.Instance().MerchantID()
                SmartInCard.Instance().TerminalID = SmartClientEmbeddedDB.Instance().TerminalID()
                SmartInCard.Instance().SecureCode = SmartClientEmbeddedDB.Instance().SecureCode()
                SmartInCard.Instance().MacAddress = SmartClientEmbeddedDB.Instance().MACAddress()

                ' A mode value other than 1, 2 or 3 leaves the URLs and type unchanged.
                If (SmartClientEmbeddedDB.Instance().INCardMode() = "1") Then
                    SmartInCard.Instance().IncardRegistrationUrl = SmartClientEmbeddedDB.Instance().LiveRegistration()
                    SmartInCard.Instance().InCardTransactionUrl = SmartClientEmbeddedDB.Instance().LiveTransaction()
                    SmartInCard.Instance().iIncardType = 1
                ElseIf (SmartClientEmbeddedDB.Instance().INCardMode() = "2") Then
                    SmartInCard.Instance().IncardRegistrationUrl = SmartClientEmbeddedDB.Instance().TestRegistration()
                    SmartInCard.Instance().InCardTransactionUrl = SmartClientEmbeddedDB.Instance().TestTransaction()
                    SmartInCard.Instance().iIncardType = 2
                ElseIf (SmartClientEmbeddedDB.Instance().INCardMode() = "3") Then
                    SmartInCard.Instance().IncardRegistrationUrl = SmartClientEmbeddedDB.Instance().LiveRegistration()
                    SmartInCard.Instance().InCardTransactionUrl = SmartClientEmbeddedDB.Instance().OtherTransaction()
                    SmartInCard.Instance().iIncardType = 3
                End If

                'Login Connection
                Dim imLib As New SmartInCardManager
                RefreshProcessLog("Connecting INCard server...", True)
                Dim sErrorMsg As String = imLib.DoLogin()
                If sErrorMsg <> String.Empty Then
                    RefreshProcessLog("Failed to connect to INCard server:", True)
                    RefreshProcessLog(sErrorMsg)
                    Return False
                End If

                RefreshProcessLog("Retrieving stamp information...", True)
                Return True
            Else
                RefreshProcessLog("Terminal is not activated.", True)
                RefreshProcessLog("Exiting stamp integration.", False)
                Return True
            End If
        Catch ex As Exception
            RefreshProcessLog("Failed to connect to INCard server...", True)
            RefreshProcessLog(ex.ToString(), False)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Logs in to Smart and writes each row of SmartInCard.Instance().ResponseResult as a stamp.
    ''' Each row's image is downloaded, read back into bytes and embedded in the command as a
    ''' hexadecimal literal. Errors are cleared for each row, so a bad stamp is logged and the loop
    ''' moves on; the result is False if any row failed. With no SecureCode stored, nothing is
    ''' written and True is returned.
    ''' </summary>
    Private Function DoiCenterStampSync() As Boolean
        If iCenterPerformLogin() = False Then Return False

        If SmartClientEmbeddedDB.Instance().SecureCode() <> String.Empty Then
            If SmartInCard.Instance().ResponseResult.Rows.Count > 0 Then
                pbarSubProcess.Position = 0
                pbarSubProcess.Properties.Maximum = SmartInCard.Instance().ResponseResult.Rows.Count()
                RefreshProcessLog(SmartInCard.Instance().ResponseResult.Rows.Count() & " records found...", False)
                RefreshProcessLog("", False)
                Dim ixRow As Integer = 1

                Dim ErrMsgList As New SmartAccErrMsgList
                Dim isSyncSuccess As Boolean = True

                For Each dr As DataRow In SmartInCard.Instance().ResponseResult.Rows
                    Application.DoEvents()
                    pbarSubProcess.Position += 1

                    ErrMsgList.Clear()

                    'Stamp Image
                    Dim strSavePath As String = Application.StartupPath + "/Stamp/" & dr("StampImage").ToString().Substring(dr("StampImage").ToString().LastIndexOf("/") + 1)
                    Try
                        If Not IsPathInsideFolder(Application.StartupPath + "/Stamp/", strSavePath) Then
                            Throw New IOException("Invalid stamp image file name.")
                        End If
                        ' An old file with the same name is deleted first, so the download writes
                        ' a fresh copy.
                        If IO.File.Exists(strSavePath) Then
                            IO.File.Delete(strSavePath)
                        End If
                        RefreshProcessLog("Downloading stamp image...", False)
                        RefreshProcessLog(dr("StampImage").ToString(), False)
                        My.Computer.Network.DownloadFile(dr("StampImage").ToString(), strSavePath)
                    Catch ex As Exception
                        ErrMsgList.Add("Failed to download stamp image from INCard server")
                        RefreshProcessLog("Failed to download stamp image from INCard server.", True)
                        RefreshProcessLog(dr("StampName").ToString() & " - " & ex.ToString(), False)
                    End Try

                    If ErrMsgList.Count = 0 Then
                        'Convert into byte array 
                        Dim stampImageByte As String = String.Empty
                        Try
                            ' The whole file is read into one array, with its length cast to
                            ' Integer.
                            Using fs As New FileStream(strSavePath, FileMode.Open, FileAccess.Read)
                                Dim br As New BinaryReader(fs)
                                Dim picture As Byte() = br.ReadBytes(CType(fs.Length, Integer))
                                br.Close()
                                fs.Close()

                                ' BitConverter joins the bytes as dash-separated pairs; for
                                ' example, bytes 1F and A0 become "1F-A0", which the next line
                                ' turns into "0x1FA0".
                                stampImageByte = BitConverter.ToString(picture)
                                stampImageByte = "0x" + stampImageByte.Replace("-", "")
                            End Using
                        Catch ex As Exception
                            ErrMsgList.Add("Error convert stamp image")
                            RefreshProcessLog("Error convert stamp image.", True)
                            RefreshProcessLog(dr("StampName").ToString & " - " & ex.ToString, False)
                        End Try

                        If ErrMsgList.Count = 0 Then
                            RefreshProcessLog("Synchronizing stamp image...", False)

                            Dim query As New StringBuilder
                            ' The image is added as a literal on the line after the trailing comma
                            ' of the parameter list, not as a parameter, so it must remain the
                            ' last argument.
                            query.AppendLine("pfAcINCardStampAddNewUpdateExists @StampID#s,@StampName#s,@StampDescription#s,@StampEnable#s,@StampStartDate#t,@StampEndDate#t,@GiftConversionQty#n,@GiftExpiryDay#n,")
                            query.AppendLine(stampImageByte)
                            Dim cmdCusAddNewUpdateExists As New SmartCommand(query.ToString())
                            cmdCusAddNewUpdateExists.SetParameter("StampID", dr("AcINCardStampID").ToString())
                            cmdCusAddNewUpdateExists.SetParameter("StampName", dr("StampName").ToString())
                            cmdCusAddNewUpdateExists.SetParameter("StampDescription", dr("StampDescription").ToString())
                            cmdCusAddNewUpdateExists.SetParameter("StampEnable", dr("StampEnable").ToString())
                            cmdCusAddNewUpdateExists.SetParameter("StampStartDate", dr("StampStartDate").ToString())
                            cmdCusAddNewUpdateExists.SetParameter("StampEndDate", dr("StampEndDate").ToString())
                            cmdCusAddNewUpdateExists.SetParameter("GiftConversionQty", dr("GiftConversionQty").ToString())
                            cmdCusAddNewUpdateExists.SetParameter("GiftExpiryDay", dr("GiftExpiryDay").ToString())
                            cmdCusAddNewUpdateExists.ExecuteNonQueryCommand(ErrMsgList)

                            If ErrMsgList.Count > 0 Then
                                RefreshProcessLog("Error synchronize INCard stamp into Smart database.", True)
                                RefreshProcessLog(dr("StampName").ToString() & " - " & ErrMsgList.Text, False)
                            End If
                        End If
                    End If

                    ' A row counts as failed if the download, the conversion or the database write
                    ' added an error.
                    If ErrMsgList.Count > 0 Then isSyncSuccess = False
                    ixRow += 1
                Next

                pbarSubProcess.Position = pbarSubProcess.Properties.Maximum
                Return isSyncSuccess
            Else
                RefreshProcessLog("No stamp records found.", True)
                Return True
            End If
        End If

        ' Reached only when no SecureCode is stored, so the stamp write is treated as done.
        Return True
    End Function

#End Region

    
End Class
