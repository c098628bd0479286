' Runs a timer-driven synchronisation that pulls stamp, package and member records from a remote
' card server and writes them into the database reached through SmartCommand, logging every step
' to the form and to a file logger. The tSync tick decides when a run is due from NextSyncTime.
' DoIntegration then runs the phases in a fixed order: a login and version check against the local
' system, a login to the remote server, then stamp, package and member sync. Each phase has its
' own remote and local retry counters and a done flag, so a failing phase is retried ten minutes
' later while finished or abandoned phases are skipped until a new day or btnSynchronizeNow resets
' them. The FTP, XML and file-moving helpers share client, dsQueryResponse and the DataSync
' folders, and INCard00_QueryResponse must fill dsQueryResponse before any download or import
' reads it.
Imports RemObjects
Imports RemObjects.SDK
Imports RemObjects.DataAbstract
Imports System.ComponentModel
Imports SmartINCardFileIntegration.SmartIMSLibrary
Imports Atp.IO
Imports Atp.Net
Imports System.IO
Imports SmartAccLibrary

Public Class inc10000IntegrationProcess
    Inherits smartScreenBase

    Private FTPServerAddress As String = "ftp://tconnect.my/"
    ''' <summary>
    ''' Read once when the form is built, so a later change to the stored live transaction URL is
    ''' not seen until a new instance exists. IncardRequest receives this as the target URL for
    ''' every member request, whatever INCardMode selects.
    ''' </summary>
    Private FTPINCardPortal As String = SmartClientEmbeddedDB.Instance.LiveTransaction
    Private FTPServerPort As Integer = 21
    Private FTPServerUserName As String = "YOUR_USERNAME"
    Private FTPServerPassword As String = "YOUR_PASSWORD"
    Private FTPDownloadPath As String = ""
    ''' <summary>
    ''' Working folder for downloaded files. INCard02_DownloadFile wipes and recreates it, and
    ''' DeleteDownloadPath removes it at the end of every DoIntegration run, so nothing in it
    ''' survives between runs unless moved out first.
    ''' </summary>
    Private LocalDownloadPath As String = Application.StartupPath & "\DataSync"
    Private LocalSuccessPath As String = Application.StartupPath & "\DataSyncSuccessful"
    Private LocalFailPath As String = Application.StartupPath & "\DataSyncFail"

    Private FTPPassiveMode As Boolean = True
    Private FTPUtf8Encoding As Boolean = True

    ''' <summary>
    ''' Holds the parsed XML reply from INCard00_QueryResponse. Table 0 carries the status,
    ''' fileCount and recordMatching; table 1 lists one row per file. INCard02_DownloadFile and
    ''' iCenter00_ImportData both read it, so it must be filled first.
    ''' </summary>
    Private dsQueryResponse As New DataSet
    ''' <summary>
    ''' Collects one copied table per imported file, named "1", "2" and so on in import order; Reset
    ''' empties it at the start of each import.
    ''' </summary>
    Private dsImportedData As New DataSet

    ''' <summary>
    ''' Number of retries allowed after the first failure for each remote step; the local-side steps
    ''' use iCenterRetryCount in the same way.
    ''' </summary>
    Private INCardRetryCount As Integer = 3
    Private iCenterRetryCount As Integer = 3

    ''' <summary>
    ''' Field initialisers run in declaration order, so these counters start at the retry limits set
    ''' just above. Each failure subtracts one, and a retry is scheduled while the counter is still
    ''' zero or more: with a limit of 3, failures two, one and zero leave room to retry and the
    ''' fourth failure reaches -1 and gives up, for four attempts in all.
    ''' </summary>
    Dim INCardLoginCurrentCount As Integer = INCardRetryCount
    Dim INCardMemberCurrentCount As Integer = INCardRetryCount
    Dim iCenterMemberCurrentCount As Integer = iCenterRetryCount
    Dim INCardStampCurrentCount As Integer = INCardRetryCount
    Dim iCenterStampCurrentCount As Integer = iCenterRetryCount
    Dim INCardPackageCurrentCount As Integer = INCardRetryCount
    Dim iCenterPackageCurrentCount As Integer = iCenterRetryCount

    ''' <summary>
    ''' The moment the next tick may start a run. It is set to now plus ten minutes for a retry, to
    ''' NextProcessDate for the next regular run, or to Now by btnSynchronizeNow.
    ''' </summary>
    Dim NextSyncTime As Date
    ''' <summary>
    ''' Re-entry guard: cleared while a run is in progress and set again in DoIntegration's Finally,
    ''' so a tick that arrives while the form pumps messages cannot start a second run.
    ''' </summary>
    Dim bIsAllowSync As Boolean = True
    ''' <summary>
    ''' Done flags for each phase. True means the phase either succeeded or used up its retries, so
    ''' later runs the same day skip it; the matching Failed flag records which of those two
    ''' happened so the skip branch can log the right outcome.
    ''' </summary>
    Dim IsINCardMemberSync As Boolean
    Dim IsINCardStampSync As Boolean
    Dim IsINCardPackageSync As Boolean
    Dim IsINCardMemberSyncFailed As Boolean
    Dim IsINCardStampSyncFailed As Boolean
    Dim IsINCardPackageSyncFailed As Boolean

    ''' <summary>
    ''' Total member count reported by the server in DoINCardSync. DoiCenterSync and
    ''' iCenter01_SyncINCard compare against it and use it as the sub progress bar maximum.
    ''' </summary>
    Dim iMemberCount As Integer = 0
    Dim minDate As Date = "1900-01-01"

    ''' <summary>
    ''' Tracks whether the FTP client is currently connected and authenticated; each FTP helper
    ''' resets it to False when it disconnects.
    ''' </summary>
    Private _connected As Boolean
    ''' <summary>
    ''' Set by INCard02_DownloadFile from the server's reported length of the last file it
    ''' downloaded and exposed through RemoteFileSize.
    ''' </summary>
    Private _remoteFileSize As Long
    Private FIsFormOpened As Boolean

    ''' <summary>
    ''' Reports whether the form is on screen: Shown sets it True and FormClosing sets it False, and
    ''' the constructor starts it at False.
    ''' </summary>
    Public Property IsFormOpened As Boolean
        Get
            Return FIsFormOpened
        End Get
        Set(value As Boolean)
            FIsFormOpened = value
        End Set
    End Property

    ''' <summary>
    ''' Works out the first scheduled run before the timer starts: today at the configured
    ''' RecurringTime if that is still ahead, otherwise the date NextProcessDate derives from the
    ''' last process date.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        IsFormOpened = False
        ' Joins today's date with the stored time text and converts the result to a Date, so
        ' RecurringTime must be text that reads as a time of day.
        Dim tempDate As Date = Now.Date & " " & SmartClientEmbeddedDB.Instance.RecurringTime
        If tempDate < Now Then
            NextSyncTime = NextProcessDate()
        Else
            NextSyncTime = tempDate
        End If
        txtProcessLog.Text = "Next Sync Time: " & NextSyncTime
    End Sub

    Private Sub inc10000IntegrationProcess_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        IsFormOpened = False
    End Sub

    ''' <summary>
    ''' The timer only starts once the form is shown, so no sync runs while the form is still being
    ''' built.
    ''' </summary>
    Private Sub inc10000IntegrationProcess_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        IsFormOpened = True
        tSync.Start()
    End Sub

    ''' <summary>
    ''' Gives every phase its full retry allowance again and clears all done and failed flags, so
    ''' the next tick reruns stamp, package and member sync from the start.
    ''' </summary>
    Private Sub btnSynchronizeNow_Click(sender As Object, e As EventArgs) Handles btnSynchronizeNow.Click
        INCardLoginCurrentCount = INCardRetryCount
        INCardMemberCurrentCount = INCardRetryCount
        iCenterMemberCurrentCount = iCenterRetryCount
        INCardStampCurrentCount = INCardRetryCount
        iCenterStampCurrentCount = iCenterRetryCount
        INCardPackageCurrentCount = INCardRetryCount
        iCenterPackageCurrentCount = iCenterRetryCount

        IsINCardMemberSync = False
        IsINCardStampSync = False
        IsINCardMemberSyncFailed = False
        IsINCardStampSyncFailed = False
        IsINCardPackageSync = False
        IsINCardPackageSyncFailed = False

        ' Makes the next tick treat the run as due at once; it still waits if a run is already in
        ' progress, because the tick also checks bIsAllowSync.
        NextSyncTime = Now
    End Sub

    ''' <summary>
    ''' Checks on each tick whether a run is due. Once it starts one, the whole integration runs
    ''' synchronously here, and the Finally in DoIntegration restarts the timer.
    ''' </summary>
    Private Sub tSync_Tick(sender As Object, e As EventArgs) Handles tSync.Tick
        If Now >= NextSyncTime And bIsAllowSync = True Then
            Try
                ' Stopping the timer and clearing bIsAllowSync come before any work, because
                ' RefreshProcessLog calls Application.DoEvents and a pending tick or click could
                ' otherwise begin another run inside this one.
                tSync.Stop()
                UpdateAllowSetup(False)
                bIsAllowSync = False
                ProgressBarReset()

                ' The first run on a new calendar day, judged by the stored last process date,
                ' gets full retry counts and cleared flags. Runs later the same day keep them, so
                ' finished phases stay skipped and only retries continue.
                If CDate(SmartClientEmbeddedDB.Instance.LastProcessDate).Date <> Today.Date Then
                    INCardMemberCurrentCount = INCardRetryCount
                    iCenterMemberCurrentCount = iCenterRetryCount
                    INCardStampCurrentCount = INCardRetryCount
                    iCenterStampCurrentCount = iCenterRetryCount
                    INCardLoginCurrentCount = INCardRetryCount
                    INCardPackageCurrentCount = INCardRetryCount
                    iCenterPackageCurrentCount = iCenterRetryCount
                    IsINCardMemberSync = False
                    IsINCardStampSync = False
                    IsINCardPackageSync = False
                    IsINCardMemberSyncFailed = False
                    IsINCardStampSyncFailed = False
                    IsINCardPackageSyncFailed = False
                End If
                DoIntegration()
            Catch ex As Exception
                ProgressBarUpdateFail()
                NextSyncTime = NextProcessDate()
                RefreshProcessLog("Unexpected error.")
                RefreshProcessLog(ex.ToString)
                RefreshProcessLog("Next process date: " & NextSyncTime)
                bIsAllowSync = True
                tSync.Start()
                UpdateAllowSetup(True)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs one integration pass. The version check and the remote login must both succeed before
    ''' any phase runs. Stamp, package and member sync then run in that order, each skipped once its
    ''' done flag is set. A phase that fails but still has retries left sets NextSyncTime ten
    ''' minutes ahead, and that stays in force unless all three flags end up True, at which point
    ''' the next regular date is used.
    ''' </summary>
    Private Sub DoIntegration()
        Try
            ' Calls into the MDI parent, so the form must be hosted as an MDI child of inc00000 or
            ' this line throws.
            MinimizeToTray()
            pbarMainProcess.Properties.Maximum = 11
            txtProcessLog.Text = ""
            txtProcessLog.Text = "Starting INCard Integration"
            ' Recorded at the start as well as in Finally; NextProcessDate and the tick's new-day
            ' check both read this value.
            SmartClientEmbeddedDB.Instance.WritePropertyLastProcessDate(Now)

            ' iCenterCheckCompatibility also performs the local login, so a failure here covers
            ' both a failed login and a version that is too old, and either one skips the remote
            ' login and every phase.
            If iCenterCheckCompatibility() = False Then
                ProgressBarUpdateFail()
                NextSyncTime = NextProcessDate()
                RefreshProcessLog("Next process date: " & NextSyncTime)
                Return
            End If

            If DoINCardLogin() Then

            Else
                ' A failed remote login returns before any phase runs; Finally still restarts the
                ' timer. With the default limit of 3, the log counts "1", "2" and "3" for the
                ' retries before the fourth failure moves to the regular schedule.
                INCardLoginCurrentCount -= 1

                If INCardLoginCurrentCount >= 0 Then
                    NextSyncTime = Now.AddMinutes(10)
                    RefreshProcessLog("Retrying for " & INCardRetryCount - INCardLoginCurrentCount & " time on " & Now.AddMinutes(10).ToLocalTime)
                Else
                    NextSyncTime = NextProcessDate()
                    RefreshProcessLog("Retry limit reach. Next process date: " & NextSyncTime)
                End If
                Return
            End If

            'INCard Stamp Sync
            RefreshProcessLog("Starting INCard Stamp Integration (" & Now.ToLocalTime & ")", True)
            ' The remote half must succeed before the local half runs. Each half has its own
            ' counter, so a remote failure uses INCardStampCurrentCount and a local failure uses
            ' iCenterStampCurrentCount.
            If IsINCardStampSync = False Then
                If DoINCardStampSync() Then
                    If DoiCenterStampSync() Then
                        IsINCardStampSync = True
                        RefreshProcessLog("Successfully perform integration with INCard on " & Now.ToLocalTime, True)
                        RefreshProcessLog("Next process date: " & NextProcessDate())
                        pbarMainProcess.Position = pbarMainProcess.Properties.Maximum

                    Else
                        ProgressBarUpdateFail()
                        iCenterStampCurrentCount -= 1
                        If iCenterStampCurrentCount >= 0 Then
                            NextSyncTime = Now.AddMinutes(10)
                            RefreshProcessLog("Failed to synchronize with Smart.", True)
                            RefreshProcessLog("Retrying for " & iCenterRetryCount - iCenterStampCurrentCount & " time on " & Now.AddMinutes(10).ToLocalTime)
                        Else
                            ' Out of retries: the phase is marked done so later runs today skip
                            ' it, and marked failed so the skip branch below logs it as a failure
                            ' and not as a success.
                            IsINCardStampSyncFailed = True
                            IsINCardStampSync = True
                            RefreshProcessLog("Failed to synchronize with Smart.", True)
                            RefreshProcessLog("Retry limit reach. Next process date: " & NextProcessDate())
                        End If
                    End If
                Else
                    ProgressBarUpdateFail()
                    INCardStampCurrentCount -= 1
                    If INCardStampCurrentCount >= 0 Then
                        NextSyncTime = Now.AddMinutes(10)
                        RefreshProcessLog("Failed to synchronize with INCard Server.", True)
                        RefreshProcessLog("Retrying for " & INCardRetryCount - INCardStampCurrentCount & " time on " & Now.AddMinutes(10).ToLocalTime)
                    Else
                        IsINCardStampSyncFailed = True
                        IsINCardStampSync = True
                        RefreshProcessLog("Failed to synchronize with INCard Server.", True)
                        RefreshProcessLog("Retry limit reach. Next process date: " & NextProcessDate())
                    End If
                End If
            Else
                ' Skipped phase: the main bar is filled and the log repeats the outcome of the
                ' earlier attempt.
                pbarMainProcess.Position = pbarMainProcess.Properties.Maximum
                If IsINCardStampSyncFailed Then
                    RefreshProcessLog("Failed to synchronize with INCard Server.", True)
                    RefreshProcessLog("Retry limit reach. Next process date: " & NextProcessDate())
                Else
                    RefreshProcessLog("Successfully perform integration with INCard on " & Now.ToLocalTime, True)
                    RefreshProcessLog("Next process date: " & NextProcessDate())
                End If
            End If

            'INCard Package Sync
            RefreshProcessLog("")
            RefreshProcessLog("Starting INCard Package Integration (" & Now.ToLocalTime & ")", True)
            ' Same success, retry and give-up pattern as the stamp phase, with the package
            ' counters and flags.
            If IsINCardPackageSync = False Then
                If DoINCardPackageSync() Then
                    If DoiCenterPackageSync() Then
                        IsINCardPackageSync = True
                        RefreshProcessLog("Successfully perform integration with INCard on " & Now.ToLocalTime, True)
                        RefreshProcessLog("Next process date: " & NextProcessDate())
                        pbarMainProcess.Position = pbarMainProcess.Properties.Maximum
                    Else
                        ProgressBarUpdateFail()
                        iCenterPackageCurrentCount -= 1
                        If iCenterPackageCurrentCount >= 0 Then
                            NextSyncTime = Now.AddMinutes(10)
                            RefreshProcessLog("Failed to synchronize with Smart.", True)
                            RefreshProcessLog("Retrying for " & iCenterRetryCount - iCenterPackageCurrentCount & " time on " & Now.AddMinutes(10).ToLocalTime)
                        Else
                            IsINCardPackageSyncFailed = True
                            IsINCardPackageSync = True
                            RefreshProcessLog("Failed to synchronize with Smart.", True)
                            RefreshProcessLog("Retry limit reach. Next process date: " & NextProcessDate())
                        End If
                    End If
                Else
                    ProgressBarUpdateFail()
                    INCardPackageCurrentCount -= 1
                    If INCardPackageCurrentCount >= 0 Then
                        NextSyncTime = Now.AddMinutes(10)
                        RefreshProcessLog("Failed to synchronize with INCard Server.", True)
                        RefreshProcessLog("Retrying for " & INCardRetryCount - INCardPackageCurrentCount & " time on " & Now.AddMinutes(10).ToLocalTime)
                    Else
                        IsINCardPackageSyncFailed = True
                        IsINCardPackageSync = True
                        RefreshProcessLog("Failed to synchronize with INCard Server.", True)
                        RefreshProcessLog("Retry limit reach. Next process date: " & NextProcessDate())
                    End If
                End If
            Else
                pbarMainProcess.Position = pbarMainProcess.Properties.Maximum
                If IsINCardPackageSyncFailed Then
                    RefreshProcessLog("Failed to synchronize with INCard Server.", True)
                    RefreshProcessLog("Retry limit reach. Next process date: " & NextProcessDate())
                Else
                    RefreshProcessLog("Successfully perform integration with INCard on " & Now.ToLocalTime, True)
                    RefreshProcessLog("Next process date: " & NextProcessDate())
                End If
            End If

            'INCard Member Sync
            SmartFileLogger.Instance.WriteToLog("Starting INCard Member Integration (" & Now.ToLocalTime & ")", "")
            RefreshProcessLog("")
            RefreshProcessLog("Starting INCard Member Integration (" & Now.ToLocalTime & ")", True)

            ' Member phase: DoINCardSync fills MemberList from the server and DoiCenterSync writes
            ' it into the database. A remote failure here never reaches the local write.
            If IsINCardMemberSync = False Then
                If DoINCardSync() Then
                    If DoiCenterSync() Then
                        IsINCardMemberSync = True
                        ' Stores the time of this successful member run; DoINCardSync uses it as
                        ' the dateAfter bound on the next request, so later runs fetch only
                        ' members changed since then.
                        SmartClientEmbeddedDB.Instance.WritePropertyLastSuccessfulDate(Now)
                        RefreshProcessLog("Successfully perform integration with INCard on " & SmartClientEmbeddedDB.Instance.LastSuccessfulDate, True)
                        RefreshProcessLog("Next process date: " & NextProcessDate())
                    Else
                        ProgressBarUpdateFail()
                        iCenterMemberCurrentCount -= 1
                        If iCenterMemberCurrentCount >= 0 Then
                            NextSyncTime = Now.AddMinutes(10)
                            RefreshProcessLog("Failed to synchronize with Smart.", True)
                            RefreshProcessLog("Retrying for " & iCenterRetryCount - iCenterMemberCurrentCount & " time on " & Now.AddMinutes(10).ToLocalTime)
                        Else
                            IsINCardMemberSyncFailed = True
                            IsINCardMemberSync = True
                            RefreshProcessLog("Failed to synchronize with Smart.", True)
                            RefreshProcessLog("Retry limit reach. Next process date: " & NextProcessDate())
                        End If
                    End If
                Else
                    ProgressBarUpdateFail()
                    INCardMemberCurrentCount -= 1
                    If INCardMemberCurrentCount >= 0 Then
                        NextSyncTime = Now.AddMinutes(10)
                        RefreshProcessLog("Failed to synchronize with INCard Server.", True)
                        RefreshProcessLog("Retrying for " & INCardRetryCount - INCardMemberCurrentCount & " time on " & Now.AddMinutes(10).ToLocalTime)
                    Else
                        IsINCardMemberSyncFailed = True
                        IsINCardMemberSync = True
                        RefreshProcessLog("Failed to synchronize with INCard Server.", True)
                        RefreshProcessLog("Retry limit reach. Next process date: " & NextProcessDate())
                    End If
                End If
            Else
                ' The skip branch sets the main bar to 10 of its 11 steps, unlike the stamp and
                ' package skip branches, which fill it.
                pbarMainProcess.Position = 10
                If IsINCardMemberSyncFailed Then
                    RefreshProcessLog("Failed to synchronize with INCard Server.", True)
                    RefreshProcessLog("Retry limit reach. Next process date: " & NextProcessDate())
                Else
                    RefreshProcessLog("Successfully perform integration with INCard on " & SmartClientEmbeddedDB.Instance.LastSuccessfulDate, True)
                    RefreshProcessLog("Next process date: " & NextProcessDate())
                End If
            End If
            ' The next regular date is used only when all three phases are finished. Otherwise
            ' NextSyncTime keeps any ten-minute retry time set above, and the retry run skips the
            ' finished phases.
            If IsINCardMemberSync = True And IsINCardStampSync = True And IsINCardPackageSync = True Then
                NextSyncTime = NextProcessDate()
            End If

        Catch ex As Exception
            ProgressBarUpdateFail()
            NextSyncTime = NextProcessDate()
            RefreshProcessLog("Unexpected error.", True)
            RefreshProcessLog(ex.ToString)
            RefreshProcessLog("Next process date: " & NextSyncTime)
        Finally
            bIsAllowSync = True
            tSync.Start()
            SmartClientEmbeddedDB.Instance.WritePropertyLastProcessDate(Now)
            UpdateAllowSetup(True)
            RefreshDashBoard()
            DeleteDownloadPath()
        End Try
    End Sub

    ''' <summary>
    ''' Moves every file from the download folder into a folder named after today's date under
    ''' LocalSuccessPath. An existing folder for today is deleted first, so a second move on the
    ''' same day replaces the first. Errors are swallowed, and a missing download folder ends it
    ''' through the same catch.
    ''' </summary>
    Private Sub MoveSuccessFile()
        Try
            If IO.Directory.Exists(LocalSuccessPath) = False Then
                IO.Directory.CreateDirectory(LocalSuccessPath)
            End If
            Dim di = New DirectoryInfo(LocalDownloadPath)
            Dim fis = di.GetFiles()
            If fis.Length < 1 Then Exit Sub
            ' Folder name from today's date in year-month-day form.
            Dim todayFile As String = LocalSuccessPath & "\" & Today.Date.ToString("yyyy-MM-dd")
            If IO.Directory.Exists(todayFile) = True Then
                IO.Directory.Delete(todayFile, True)
            End If
            IO.Directory.CreateDirectory(todayFile)
            For Each fi As FileInfo In fis
                fi.MoveTo(todayFile & "\" & fi.Name)
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same steps as MoveSuccessFile, with LocalFailPath as the destination root.
    ''' </summary>
    Private Sub MoveFailFile()
        Try
            If IO.Directory.Exists(LocalFailPath) = False Then
                IO.Directory.CreateDirectory(LocalFailPath)
            End If
            Dim di = New DirectoryInfo(LocalDownloadPath)
            Dim fis = di.GetFiles()
            If fis.Length < 1 Then Exit Sub
            Dim todayFile As String = LocalFailPath & "\" & Today.Date.ToString("yyyy-MM-dd")
            If IO.Directory.Exists(todayFile) = True Then
                IO.Directory.Delete(todayFile, True)
            End If
            IO.Directory.CreateDirectory(todayFile)
            For Each fi As FileInfo In fis
                fi.MoveTo(todayFile & "\" & fi.Name)
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Deletes the download folder and everything in it; nothing happens if it does not exist.
    ''' </summary>
    Private Sub DeleteDownloadPath()
        If IO.Directory.Exists(LocalDownloadPath) = True Then
            IO.Directory.Delete(LocalDownloadPath, True)
        End If
    End Sub

    ''' <summary>
    ''' Both paths are made absolute, and a separator is forced onto the end of the base, so a
    ''' sibling with a longer name does not match. For example, a base of C:\App\DataSync becomes
    ''' C:\App\DataSync\, which C:\App\DataSyncFail\a.txt does not start with. The comparison
    ''' ignores case.
    ''' </summary>
    Private Function IsPathInsideFolder(ByVal basePath As String, ByVal candidatePath As String) As Boolean
        Dim fullBase As String = Path.GetFullPath(basePath).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
        Dim fullCandidate As String = Path.GetFullPath(candidatePath)
        Return fullCandidate.StartsWith(fullBase, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Appends a line to the on-screen log, with an extra blank line first when AddNewLine is set,
    ''' scrolls to the end and writes the same text to the file logger. DoEvents lets the form
    ''' repaint during the long synchronous run, which is why the tick guards against re-entry.
    ''' </summary>
    Private Sub RefreshProcessLog(ByVal strMsg As String, Optional AddNewLine As Boolean = False)
        If AddNewLine Then
            strMsg = vbNewLine & strMsg
        End If
        txtProcessLog.Text = txtProcessLog.Text & vbNewLine & strMsg
        txtProcessLog.SelectionStart = txtProcessLog.Text.Length
        txtProcessLog.ScrollToCaret()
        SmartFileLogger.Instance.WriteToLog(strMsg, "")
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Returns both bars to the skinned default look at position 0, undoing the red style that
    ''' ProgressBarUpdateFail applies.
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
    ''' Marks failure by switching both bars off the skin so the red start and end colours show, and
    ''' filling them to their maximum.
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
    ''' True when MemberList has any rows. Any exception, such as the list not being set up, counts
    ''' as False.
    ''' </summary>
    Private Function CheckValidRecordCount() As Boolean
        Try
            If SmartInCard.Instance.MemberList.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True when the member rows held are at least the total the server reported in iMemberCount;
    ''' exceptions count as False.
    ''' </summary>
    Private Function CompareValidRecordCount() As Boolean
        Try
            If SmartInCard.Instance.MemberList.Rows.Count >= iMemberCount Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Next regular run: the last process date plus RecurringDay days, at RecurringTime. If that
    ''' moment has already passed, the count of days is taken from now. For example, with
    ''' RecurringDay 1 and a last run yesterday, the result is today at the configured time if still
    ''' ahead, otherwise tomorrow at that time. Returned as text in the current culture's format.
    ''' </summary>
    Private Function NextProcessDate() As String
        Dim User_Date_Time_Format As Globalization.DateTimeFormatInfo = Globalization.CultureInfo.CurrentCulture.DateTimeFormat
        Dim tempDate As Date
        ' CDate and CInt throw if the stored values are not a date and a whole number; callers
        ' catch that as an unexpected error.
        tempDate = CDate(SmartClientEmbeddedDB.Instance.LastProcessDate).AddDays(CInt(SmartClientEmbeddedDB.Instance.RecurringDay))
        tempDate = tempDate.Date & " " & SmartClientEmbeddedDB.Instance.RecurringTime
        If tempDate < Now Then
            tempDate = Now.AddDays(CInt(SmartClientEmbeddedDB.Instance.RecurringDay))
            tempDate = tempDate.Date & " " & SmartClientEmbeddedDB.Instance.RecurringTime
        End If
        Return tempDate.ToString(User_Date_Time_Format)
    End Function

    ''' <summary>
    ''' This and the next two helpers cast MdiParent to inc00000 and so depend on the form being its
    ''' MDI child.
    ''' </summary>
    Private Sub RefreshDashBoard()
        CType(MdiParent, inc00000).RefreshConnectionDashBoard()
    End Sub

    Private Sub MinimizeToTray()
        CType(MdiParent, inc00000).MinimizeToTray(False)
    End Sub

    ''' <summary>
    ''' Tells the parent form whether its setup may be opened: off while a run is in progress, back
    ''' on afterwards.
    ''' </summary>
    Private Sub UpdateAllowSetup(ByVal IsAllow As Boolean)
        CType(MdiParent, inc00000).bAllowSetup = IsAllow
    End Sub

#Region "FTP Member Synchronization Progress"
    ''' <summary>
    ''' Writes downloaded members into the database in steps that each advance the main bar by one.
    ''' An empty MemberList counts as success with nothing to update and still records the last
    ''' successful date. Otherwise the row count must reach the server's total before
    ''' iCenter01_SyncINCard and then iCenter02_UpdateAcCustomer run; any failed step falls through
    ''' to False.
    ''' </summary>
    Private Function DoiCenterSync() As Boolean
        If CheckValidRecordCount() Then
            pbarMainProcess.Position = pbarMainProcess.Position + 1
            RefreshProcessLog(String.Format("Total imported file count: {0}; Downloaded file count: {1}", SmartInCard.Instance.MemberList.Rows.Count.ToString, iMemberCount.ToString))
            'Check File count downloaded with imported
            If CompareValidRecordCount() = True Then
                pbarMainProcess.Position = pbarMainProcess.Position + 1
                If iCenter01_SyncINCard() Then
                    pbarMainProcess.Position = pbarMainProcess.Position + 1
                    If iCenter02_UpdateAcCustomer() Then
                        pbarMainProcess.Position = pbarMainProcess.Position + 1
                        Return True
                    End If
                End If
            Else
                RefreshProcessLog("Total imported file count does not match with downloaded file count.")
            End If
        Else
            ' Empty list: both bars are filled and the last successful date is stored as a short
            ' date string, which moves the next request's start date forward.
            pbarMainProcess.Position = pbarMainProcess.Properties.Maximum
            pbarSubProcess.Position = pbarSubProcess.Properties.Maximum
            SmartClientEmbeddedDB.Instance.WritePropertyLastSuccessfulDate(Now.ToShortDateString)
            RefreshProcessLog("No record required to update.", True)
            Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' Imports each file named in dsQueryResponse's file table that exists in the download folder,
    ''' through SmartExcelLib, and adds a copy of its first table to dsImportedData. Files not found
    ''' locally are skipped without error, though the bar still advances for them.
    ''' </summary>
    Private Function iCenter00_ImportData() As Boolean
        Try
            RefreshProcessLog("Importing data from downloaded file...", True)
            dsImportedData.Reset()
            pbarSubProcess.Position = 0
            ' fileCount comes back as text; going through CDec first accepts decimal forms such as
            ' "3.0" before narrowing to an Integer.
            pbarSubProcess.Properties.Maximum = Convert.ToInt32(CDec(dsQueryResponse.Tables(0).Rows(0).Item("fileCount").ToString))
            For Each dr As DataRow In dsQueryResponse.Tables(1).Rows
                pbarSubProcess.Position = pbarSubProcess.Position + 1
                Application.DoEvents()

                Dim fileName As String = LocalDownloadPath & "\" & dr.Item("fileName").ToString
                If IO.File.Exists(fileName) Then
                    Dim tempExcel As New SmartExcelLib
                    tempExcel.DoImportFile(fileName, True)
                    Dim tempImportedData As DataSet = tempExcel.DatasetForProcessing
                    SmartLib.DBMakeDataTableCaptionAsColumn(tempImportedData.Tables(0))
                    Dim dt_Data As Data.DataTable = tempImportedData.Tables(0).Copy
                    ' Names each table after its position: the first import becomes "1", the
                    ' second "2".
                    dt_Data.TableName = dsImportedData.Tables.Count + 1
                    dsImportedData.Tables.Add(dt_Data)
                End If
            Next

            Return True
        Catch ex As Exception
            RefreshProcessLog("Error importing data from file.")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Upserts each MemberList row through the pfAcINCardCustomerAddNewUpdateExists procedure,
    ''' tagging every row with the configured customer group. The column names read here must match
    ''' those DoINCardSync creates.
    ''' </summary>
    Private Function iCenter01_SyncINCard() As Boolean
        Try
            RefreshProcessLog("Synchronizing INCard member into Smart database...", True)
            Dim ErrMessageList As New SmartAccErrMsgList
            Dim AcCusGroupID As String = SmartClientEmbeddedDB.Instance.AcCusGroupID

            pbarSubProcess.Position = 0
            ' The bar maximum comes from the server's reported total, which
            ' CompareValidRecordCount has already checked is no more than the rows present.
            pbarSubProcess.Properties.Maximum = iMemberCount
            For Each dr As DataRow In SmartInCard.Instance.MemberList.Rows
                pbarSubProcess.Position = pbarSubProcess.Position + 1
                Application.DoEvents()

                Dim cmd As New SmartCommand("Exec pfAcINCardCustomerAddNewUpdateExists @CardNumber#s,@Name#s,@IDNo#s,@Gender#s,@Race#s,@HomeNo#s,@MobileNo#s,@Email#s,@City#s,@CardRegister#t,@CardExpiry#t,@MemberLastUpdated#t,@AcCusGroupID#s,@MemberLevel#s,@PriceLevel#s,@DiscountLevel#s,@Address1#s,@Address2#s,@PostCode#s,@State#s,@Balance#s,@CreditBalance#s,@PackageName#s,@OwnerID#s,@CardPackageID#s,@RegisterOutlet#s,@Remarks#s,@Remarks2#s,@DOB#d, @CardStatusDesc#s, @RefererCard#s")
                cmd.SetParameter("CardNumber", dr.Item("CardNumber").ToString)
                cmd.SetParameter("Name", dr.Item("Name").ToString)
                cmd.SetParameter("IDNo", dr.Item("IDNo").ToString)
                cmd.SetParameter("Gender", dr.Item("Gender").ToString)
                cmd.SetParameter("Race", dr.Item("Race").ToString)
                cmd.SetParameter("HomeNo", dr.Item("HomeNo").ToString)
                cmd.SetParameter("MobileNo", dr.Item("MobileNo").ToString)
                cmd.SetParameter("Email", dr.Item("Email").ToString)
                cmd.SetParameter("City", dr.Item("City").ToString)
                cmd.SetParameter("CardRegister", dr.Item("JoinDate").ToString)
                cmd.SetParameter("CardExpiry", dr.Item("Expiry").ToString)
                cmd.SetParameter("MemberLastUpdated", dr.Item("LastUpdated").ToString)
                cmd.SetParameter("AcCusGroupID", AcCusGroupID)
                cmd.SetParameter("MemberLevel", dr.Item("MemberLevel").ToString)
                cmd.SetParameter("PriceLevel", dr.Item("PriceLevel").ToString)
                cmd.SetParameter("DiscountLevel", dr.Item("DiscountLevel").ToString)
                cmd.SetParameter("Address1", dr.Item("Address1").ToString)
                cmd.SetParameter("Address2", dr.Item("Address2").ToString)
                cmd.SetParameter("PostCode", dr.Item("PostCode").ToString)
                cmd.SetParameter("State", dr.Item("State").ToString)
                cmd.SetParameter("Balance", dr.Item("Balance").ToString)
                cmd.SetParameter("CreditBalance", dr.Item("CreditBalance").ToString)
                cmd.SetParameter("PackageName", dr.Item("PackageName").ToString)
                cmd.SetParameter("OwnerID", dr.Item("OwnerID").ToString)
                cmd.SetParameter("CardPackageID", dr.Item("CardPackageID").ToString)
                cmd.SetParameter("RegisterOutlet", dr.Item("RegisterOutlet").ToString)
                cmd.SetParameter("Remarks", dr.Item("Remarks").ToString)
                cmd.SetParameter("Remarks2", dr.Item("Remarks2").ToString)
                cmd.SetParameter("DOB", dr.Item("DOB").ToString)
                cmd.SetParameter("CardStatusDesc", dr.Item("CardStatusDesc").ToString)
                cmd.SetParameter("RefererCard", dr.Item("RefererCard").ToString)
                ' The same error list is reused for every row, so an error stops the loop at the
                ' first failing card and leaves earlier rows already written.
                cmd.ExecuteNonQueryCommand(ErrMessageList)

                If ErrMessageList.Count > 0 Then
                    RefreshProcessLog("Error synchronize INCard member into Smart database.")
                    RefreshProcessLog(dr.Item("CardNumber").ToString & " - " & ErrMessageList.Text)
                    Return False
                End If
            Next

            Return True
        Catch ex As Exception
            RefreshProcessLog("Error synchronize INCard member into Smart database.")
            RefreshProcessLog(ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Runs the dependency update and sync procedures, then clears the IsRequestSync flag on every
    ''' customer that has it set.
    ''' </summary>
    Private Function iCenter02_UpdateAcCustomer() As Boolean
        Try
            RefreshProcessLog("Updating Smart member data...", True)
            Dim ErrMessageList As New SmartAccErrMsgList
            Dim cmd2 As New SmartCommand("Exec pfAcINCardCustomerUpdateDependancy")
            cmd2.ExecuteNonQueryCommand(ErrMessageList)
            Dim cmd3 As New SmartCommand("Exec pfAcINCardCustomerUpdateSync")
            cmd3.ExecuteNonQueryCommand(ErrMessageList)
            ' Both procedures add to one error list, so this check covers either one; the flag
            ' reset below runs only when both succeeded.
            If ErrMessageList.Count > 0 Then
                RefreshProcessLog("Error updating Smart member data.")
                RefreshProcessLog(ErrMessageList.Text)
                Return False
            End If
            ' Reuses the same list, which is empty at this point, so the return value reflects
            ' only this update.
            Dim cmd4 As New SmartCommand("Update AcINCardCustomer Set IsRequestSync='N' Where IsRequestSync='Y'")
            cmd4.ExecuteNonQueryCommand(ErrMessageList)
            If ErrMessageList.Count > 0 Then RefreshProcessLog(ErrMessageList.Text)
            Return ErrMessageList.Count = 0
        Catch ex As Exception
            RefreshProcessLog("Error updating Smart member data.")
            RefreshProcessLog(ex.ToString)
            Return False
        End Try
    End Function
#End Region

#Region "Check Smart iCenter DynaMod Version Compatibility"
    ''' <summary>
    ''' Logs into the local system with the last stored user name and database. The stored password
    ''' is lower-cased and encrypted with the library's triple-DES key and IV before being passed to
    ''' Login, which fills SmartConnectionLib.Instance.SmartUserInfo on success.
    ''' </summary>
    Private Function iCenterPerformLogin() As Boolean
        Try
            Dim strEncryptedPassword As String
            Dim b_Security As New SmartAccLibrary.SmartAcc.Security.SmartAccSecurity(SmartAccLibrary.SmartAccSecureKey.SmartTripleDesKey, SmartAccLibrary.SmartAccSecureKey.SmartTripleDesIV)

            'Encrypt password
            strEncryptedPassword = b_Security.Encrypt(SmartClientEmbeddedDB.Instance.LastPassword.ToLower)

            If SmartConnectionLib.Instance.SmartLoginService.Login(SmartClientEmbeddedDB.Instance.LastUserName, strEncryptedPassword, SmartClientEmbeddedDB.Instance.LastDatabaseName, SmartConnectionLib.Instance.SmartUserInfo) Then
                Return True
            Else
                RefreshProcessLog("Error Login to Smart.", True)
                Return False
            End If
        Catch ex As Exception
            RefreshProcessLog("Error Connecting to Smart:", True)
            RefreshProcessLog(ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Logs in, reads the system version as "version Build number" from AcSystem and stores it in
    ''' SmartUpdaterInfo. If the required version sorts above it, the session is logged out and the
    ''' run stops.
    ''' </summary>
    Private Function iCenterCheckCompatibility() As Boolean
        Try
            If iCenterPerformLogin() = False Then Return False
            Dim cmd3 As New SmartCommand("Select SystemVersion + ' Build ' + SystemBuildNumber AS iCenterVersion From AcSystem")
            Dim ErrList As New SmartAccErrMsgList
            Dim dtVersion As DataTable = cmd3.ExecuteDataTable(ErrList)
            ' No row in AcSystem leaves the version empty, which sorts below any non-empty
            ' required version and so fails the check.
            If dtVersion.Rows.Count > 0 Then
                SmartUpdaterInfo.Instance.iCenterVersion = dtVersion.Rows(0).Item("iCenterVersion")
            Else
                SmartUpdaterInfo.Instance.iCenterVersion = ""
            End If
            ' The versions are compared as strings, character by character, not as numbers. Any
            ' exception, including a failed query, is reported with the same incompatibility
            ' message.
            If SmartUpdaterInfo.iCenterCompatibleVersion > SmartUpdaterInfo.Instance.iCenterVersion Then
                SmartConnectionLib.Instance.SmartLoginService.Logout()
                RefreshProcessLog("DynaMod version is not compatible with the integration program. Please upgrade DynaMod to 2018.1 Build 0014.", True)
                Return False
            End If
            Return True
        Catch ex As Exception
            RefreshProcessLog("DynaMod version is not compatible with the integration program. Please upgrade DynaMod to 2018.1 Build 0014.", True)
            Return False
        End Try
    End Function
#End Region

#Region "INCARD WEBSERVICE SYNC "
    ''' <summary>
    ''' Copies merchant, terminal, secure code and MAC address from the embedded settings into the
    ''' SmartInCard singleton, picks URLs and a type from INCardMode, then logs in through
    ''' SmartInCardManager. A blank SecureCode means the terminal is not activated and counts as a
    ''' failure.
    ''' </summary>
    Private Function DoINCardLogin() As Boolean
        Try

            Dim strMsg As String = String.Empty
            If SmartClientEmbeddedDB.Instance.SecureCode <> String.Empty Then
                SmartInCard.Instance.MerchantID = SmartClientEmbeddedDB.Instance.MerchantID
                SmartInCard.Instance.TerminalID = SmartClientEmbeddedDB.Instance.TerminalID
                SmartInCard.Instance.SecureCode = SmartClientEmbeddedDB.Instance.SecureCode
                SmartInCard.Instance.MacAddress = SmartClientEmbeddedDB.Instance.MACAddress
                ' Mode "1" uses the live URLs, "2" the test URLs, and "3" the live registration
                ' URL with the other transaction URL. Any other value leaves whatever URLs and
                ' type the singleton already holds.
                If SmartClientEmbeddedDB.Instance.INCardMode = "1" Then ' 1 For Live Mode
                    SmartInCard.Instance.IncardRegistrationUrl = SmartClientEmbeddedDB.Instance.LiveRegistration
                    SmartInCard.Instance.InCardTransactionUrl = SmartClientEmbeddedDB.Instance.LiveTransaction
                    SmartInCard.Instance.iIncardType = 1
                ElseIf SmartClientEmbeddedDB.Instance.INCardMode = "2" Then ' 2 For Test Mode
                    SmartInCard.Instance.IncardRegistrationUrl = SmartClientEmbeddedDB.Instance.TestRegistration
                    SmartInCard.Instance.InCardTransactionUrl = SmartClientEmbeddedDB.Instance.TestTransaction
                    SmartInCard.Instance.iIncardType = 2
                ElseIf SmartClientEmbeddedDB.Instance.INCardMode = "3" Then ' 3 Other WebServices
                    SmartInCard.Instance.IncardRegistrationUrl = SmartClientEmbeddedDB.Instance.LiveRegistration
                    SmartInCard.Instance.InCardTransactionUrl = SmartClientEmbeddedDB.Instance.OtherTransaction
                    SmartInCard.Instance.iIncardType = 3
                End If
                ' DoLogin returns success and fills strMsg with the server's message, which is
                ' logged on both outcomes.
                Dim dtmngr As New SmartInCardManager
                RefreshProcessLog("Connecting INCard server...", True)
                If dtmngr.DoLogin(strMsg) = False Then
                    RefreshProcessLog("Failed to connect to INCard server:", True)
                    RefreshProcessLog(strMsg)
                    Return False
                Else
                    RefreshProcessLog("Successfully connect to INCard server...", True)
                    RefreshProcessLog(strMsg)
                    Return True
                End If
            Else
                RefreshProcessLog("Terminal is not activated.", True)
                RefreshProcessLog("Exiting INCard integration.")
                Return False
            End If
        Catch ex As Exception
            RefreshProcessLog("Failed to connect to INCard server:", True)
            RefreshProcessLog(ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Size in bytes of the last file INCard02_DownloadFile fetched; 0 until then.
    ''' </summary>
    Public ReadOnly Property RemoteFileSize As Int64
        Get
            Return _remoteFileSize
        End Get
    End Property

    ''' <summary>
    ''' Divides by 1024 raised to the enum value, so each step is a factor of 1024: 1048576 bytes in
    ''' MB gives 1. A value outside the enum gives -1, which ConvertSize treats as an error.
    ''' </summary>
    Public Function ConvertBytes(ByVal bytes As Int64, ByVal convertTo As convTo) As Double
        If [Enum].IsDefined(GetType(convTo), convertTo) Then
            Return bytes / Math.Pow(1024, convertTo)
        Else
            Return -1
        End If
    End Function

    ''' <summary>
    ''' Each range picks the largest unit that fits. For 1536 bytes, Math.Round(1.5) uses
    ''' round-half-to-even and gives 2. The exact count is grouped by thousands with no decimals,
    ''' "1,536" in a culture with those separators, so the result reads "2 KB (1,536 bytes)".
    ''' </summary>
    Public Function ConvertSize(ByVal fileSize As Int64) As String
        Dim oneKB As Int64 = 1024
        Dim oneMB As Int64 = 1048576
        Dim oneGB As Int64 = 1073741824
        Dim oneTB As Int64 = 1099511627776
        Dim onePB As Int64 = 1125899906842624

        Dim ErrMsg As String = "File Size Error. Please Retry."
        Dim strData As String = String.Empty

        'if filesize is less than 1 KByte
        If (fileSize < oneKB) Then
            Dim convByte As Double = ConvertBytes(fileSize, convTo.B)
            Dim strByte As String 'calculate actual bytes instead of conversion
            If convByte = -1 Then
                strData = ErrMsg
            Else
                strByte = Format(fileSize, "#,0")
                strData = String.Format("{0} bytes ({1} bytes)", Math.Round(convByte), strByte)
            End If
            'if filesize is less than 1 Mbyte but more than 1 KByte
        ElseIf (fileSize >= oneKB And fileSize < oneMB) Then
            Dim convByte As Double = ConvertBytes(fileSize, convTo.KB)
            Dim strByte As String 'calculate actual bytes instead of conversion
            If convByte = -1 Then
                strData = ErrMsg
            Else
                strByte = Format(fileSize, "#,0")
                strData = String.Format("{0} KB ({1} bytes)", Math.Round(convByte), strByte)
            End If
            'if filesize is less than 1 Gbyte but more than 1 MByte
        ElseIf (fileSize >= oneMB And fileSize < oneGB) Then
            Dim convByte As Double = ConvertBytes(fileSize, convTo.MB)
            Dim strByte As String 'calculate actual bytes instead of conversion
            If convByte = -1 Then
                strData = ErrMsg
            Else
                strByte = Format(fileSize, "#,0")
                strData = String.Format("{0} MB ({1} bytes)", Math.Round(convByte, 1), strByte)
            End If
        ElseIf (fileSize >= oneGB And fileSize < oneTB) Then
            Dim convByte As Double = ConvertBytes(fileSize, convTo.GB)
            Dim strByte As String 'calculate actual bytes instead of conversion
            If convByte = -1 Then
                strData = ErrMsg
            Else
                strByte = Format(fileSize, "#,0")
                strData = String.Format("{0} GB ({1} bytes)", Math.Round(convByte, 1), strByte)
            End If
        ElseIf (fileSize >= oneTB And fileSize < onePB) Then
            Dim convByte As Double = ConvertBytes(fileSize, convTo.TB)
            Dim strByte As String 'calculate actual bytes instead of conversion
            If convByte = -1 Then
                strData = ErrMsg
            Else
                strByte = Format(fileSize, "#,0")
                strData = String.Format("{0} TB ({1} bytes)", Math.Round(convByte, 1), strByte)
            End If
        Else
            ' Sizes of one petabyte or more land here; a negative size falls into the first branch
            ' and is shown as a negative byte count.
            strData = "File Size Error. Please Retry."
        End If

        Return strData
    End Function

    ''' <summary>
    ''' Checks the port is within 0 to 65535 and that the host address is not empty, logging the
    ''' reason on failure.
    ''' </summary>
    Private Function FTPUpdateLoginInfo() As Boolean
        Dim port As Integer
        Try
            port = FTPServerPort
        Catch
            RefreshProcessLog("Invalid Port")
            Return False
        End Try

        'There is '65536' Ports
        If port < 0 OrElse port > 65535 Then
            ' Port numbers run from 0 to 65535 because the field is 16 bits wide.
            RefreshProcessLog("Invalid port number")
            Return False
        End If

        'Check Host address
        If FTPServerAddress.ToString.Length = 0 Then
            RefreshProcessLog("Host name cannot be empty")
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Connects and then authenticates in separate try blocks, logging each exception. The result
    ''' is decided by whichever step ran last, and the Finally disconnects in every case, so a
    ''' connection is never left open after the test.
    ''' </summary>
    Private Function FTPTestConnection() As Boolean
        Dim ret As Boolean = False
        Try

            If FTPUpdateLoginInfo() = False Then
                ret = False
            End If

            Try

                ' Applies timeouts and transfer settings before connecting so they take effect for
                ' this session.
                FTPInitializeFtpLoginInfo()

                client.Encoding = System.Text.Encoding.Default

                client.Connect(FTPServerAddress, FTPServerPort)

                _connected = True

                ret = True

            Catch ex As Exception
                RefreshProcessLog(ex.ToString)
                client.Disconnect()
                _connected = False
                ret = False
            End Try

            ' Authenticate runs even when Connect failed, and its outcome sets ret.
            Try
                client.Authenticate(FTPServerUserName, FTPServerPassword)
                ret = True
            Catch ex As Exception
                RefreshProcessLog(ex.ToString)
                client.Disconnect()
                _connected = False
                ret = False
            End Try

            Return ret

        Finally
            ' Disconnect runs even when a catch above has already disconnected.
            client.Disconnect()
            _connected = False
        End Try
    End Function

    ''' <summary>
    ''' No speed limits, passive mode from FTPPassiveMode, a 60000 ms timeout, no keep-alive during
    ''' transfers and binary transfers, so file bytes are not altered by line-ending conversion.
    ''' </summary>
    Private Sub FTPInitializeFtpLoginInfo()
        client.MaxDownloadSpeed = 0
        client.MaxUploadSpeed = 0
        client.Passive = FTPPassiveMode
        'Max time out time = 60 Seconds
        client.Timeout = 60000
        client.KeepAliveDuringTransfer = False
        client.KeepAliveInterval = 600
        client.TransferType = FileTransferType.Binary
    End Sub

    ''' <summary>
    ''' Asks the server for members changed between the last successful date and tomorrow. A first
    ''' call with page 1 and limit 1 reads only totalFound; the pages are then fetched in batches of
    ''' MemberLimitPerBatch, and each returned string array is mapped by position into MemberList.
    ''' Any status other than "COMPLETE" or any exception returns False.
    ''' </summary>
    Private Function DoINCardSync() As Boolean
        Try
            Dim sbCommand As New System.Text.StringBuilder
            ' Form-encoded body sent by IncardRequest; the values are appended without URL
            ' encoding, so they must not contain & or = characters.
            sbCommand.Append("command=" & "INListAllProfile")
            sbCommand.Append("&username=" & FTPServerUserName)
            sbCommand.Append("&password=" & FTPServerPassword)
            sbCommand.Append("&merchantID=" & SmartClientEmbeddedDB.Instance.MerchantID)
            sbCommand.Append("&terminalID=" & SmartClientEmbeddedDB.Instance.TerminalID)
            sbCommand.Append("&PosType=" & SmartInCard.PosType)
            sbCommand.Append("&PosCode=" & "YOUR_POS_CODE")
            sbCommand.Append("&secureCode=" & SmartInCard.Instance.SecureCode)
            sbCommand.Append("&MACID=" & SmartInCard.Instance.MacAddress)
            sbCommand.Append("&sesCode=" & SmartInCard.Instance.SesCode)
            sbCommand.Append("&dateAfter=" & CDate(SmartClientEmbeddedDB.Instance.LastSuccessfulDate).ToString("yyyy-MM-dd"))
            sbCommand.Append("&dateBefore=" & Now.Date.AddDays(1).ToString("yyyy-MM-dd"))
            sbCommand.Append("&xml1json0=" & 0)
            sbCommand.Append("&page=" & 1)
            sbCommand.Append("&limit=" & 1)

            RefreshProcessLog("Requesting member information between " & CDate(SmartClientEmbeddedDB.Instance.LastSuccessfulDate).Date & " and " & Now.Date & "...", True)
            Dim result As SmartInCardMemberFile = Newtonsoft.Json.JsonConvert.DeserializeObject(Of SmartInCardMemberFile)(IncardRequest(sbCommand.ToString, FTPINCardPortal))
            If result.Status <> "COMPLETE" Then
                RefreshProcessLog("Fail to request member list from INCard server:")
                RefreshProcessLog(result.statusMsg)
                Return False
            End If
            RefreshProcessLog(result.totalFound & " records found...")
            ' Kept in a field because DoiCenterSync compares the imported row count against it
            ' later.
            iMemberCount = 0
            iMemberCount = Convert.ToInt32(CDec(result.totalFound))
            SmartInCard.Instance.MemberList.Clear()
            ' With no members the list stays cleared and the phase counts as done.
            If iMemberCount = 0 Then Return True

            Dim limitCount As Integer = SmartClientEmbeddedDB.Instance.MemberLimitPerBatch 'Set query record limit here
            ' The page count is the whole-number quotient plus one. For 250 records at 100 per
            ' page that is 2 + 1 = 3 pages; for exactly 200 it is also 3, and the last page simply
            ' adds whatever rows it returns.
            Dim recordBatch As Integer = Math.Floor(CDec(result.totalFound) / limitCount) + 1
            ' Reset drops the old columns as well as the rows, so the columns can be added again
            ' below. The names and types here must match what iCenter01_SyncINCard reads.
            SmartInCard.Instance.MemberList.Reset()
            SmartInCard.Instance.MemberList.Columns.Add("CardNumber", GetType(String))
            SmartInCard.Instance.MemberList.Columns.Add("Name", GetType(String))
            SmartInCard.Instance.MemberList.Columns.Add("IDNo", GetType(String))
            SmartInCard.Instance.MemberList.Columns.Add("Gender", GetType(String))
            SmartInCard.Instance.MemberList.Columns.Add("Race", GetType(String))
            SmartInCard.Instance.MemberList.Columns.Add("HomeNo", GetType(String))
            SmartInCard.Instance.MemberList.Columns.Add("MobileNo", GetType(String))
            SmartInCard.Instance.MemberList.Columns.Add("Email", GetType(String))
            SmartInCard.Instance.MemberList.Columns.Add("City", GetType(String))
            SmartInCard.Instance.MemberList.Columns.Add("JoinDate", GetType(Date))
            SmartInCard.Instance.MemberList.Columns.Add("Expiry", GetType(Date))
            SmartInCard.Instance.MemberList.Columns.Add("LastUpdated", GetType(Date))
            SmartInCard.Instance.MemberList.Columns.Add("MemberLevel", GetType(String))
            SmartInCard.Instance.MemberList.Columns.Add("PriceLevel", GetType(String))
            SmartInCard.Instance.MemberList.Columns.Add("DiscountLevel", GetType(String))
            SmartInCard.Instance.MemberList.Columns.Add("Address1", GetType(String))
            SmartInCard.Instance.MemberList.Columns.Add("Address2", GetType(String))
            SmartInCard.Instance.MemberList.Columns.Add("Postcode", GetType(String))
            SmartInCard.Instance.MemberList.Columns.Add("State", GetType(String))
            SmartInCard.Instance.MemberList.Columns.Add("Balance", GetType(Decimal))
            SmartInCard.Instance.MemberList.Columns.Add("CreditBalance", GetType(Decimal))
            SmartInCard.Instance.MemberList.Columns.Add("PackageName", GetType(String))
            SmartInCard.Instance.MemberList.Columns.Add("OwnerID", GetType(String))
            SmartInCard.Instance.MemberList.Columns.Add("CardPackageID", GetType(String))
            SmartInCard.Instance.MemberList.Columns.Add("RegisterOutlet", GetType(String))
            SmartInCard.Instance.MemberList.Columns.Add("Remarks", GetType(String))
            SmartInCard.Instance.MemberList.Columns.Add("Remarks2", GetType(String))
            SmartInCard.Instance.MemberList.Columns.Add("DOB", GetType(Date))
            SmartInCard.Instance.MemberList.Columns.Add("CardStatusDesc", GetType(String))
            SmartInCard.Instance.MemberList.Columns.Add("RefererCard", GetType(String))

            ' Each page repeats the full request with only page and limit changed.
            For i As Integer = 1 To recordBatch
                sbCommand.Clear()
                sbCommand.Append("command=" & "INListAllProfile")
                sbCommand.Append("&username=" & FTPServerUserName)
                sbCommand.Append("&password=" & FTPServerPassword)
                sbCommand.Append("&merchantID=" & SmartClientEmbeddedDB.Instance.MerchantID)
                sbCommand.Append("&terminalID=" & SmartClientEmbeddedDB.Instance.TerminalID)
                sbCommand.Append("&PosType=" & SmartInCard.PosType)
                sbCommand.Append("&PosCode=" & "YOUR_POS_CODE")
                sbCommand.Append("&secureCode=" & SmartInCard.Instance.SecureCode)
                sbCommand.Append("&MACID=" & SmartInCard.Instance.MacAddress)
                sbCommand.Append("&sesCode=" & SmartInCard.Instance.SesCode)
                sbCommand.Append("&dateAfter=" & CDate(SmartClientEmbeddedDB.Instance.LastSuccessfulDate).ToString("yyyy-MM-dd"))
                sbCommand.Append("&dateBefore=" & Now.Date.AddDays(1).ToString("yyyy-MM-dd"))
                sbCommand.Append("&xml1json0=" & 0)
                sbCommand.Append("&page=" & i)
                sbCommand.Append("&limit=" & limitCount)

                ' Waits MemberIntervalPerBatch milliseconds before every page request, including
                ' the first, to space the calls out.
                Threading.Thread.Sleep(SmartClientEmbeddedDB.Instance.MemberIntervalPerBatch)
                Dim result1 As SmartInCardMemberFile = Newtonsoft.Json.JsonConvert.DeserializeObject(Of SmartInCardMemberFile)(IncardRequest(sbCommand.ToString, FTPINCardPortal))
                If result1.Status <> "COMPLETE" Then
                    RefreshProcessLog("Fail to request member list from INCard server:")
                    RefreshProcessLog(result1.statusMsg)
                    Return False
                End If

                RefreshProcessLog(String.Format("Request member list from INCard server: Batch {0} of {1}; Page Limit: {2}; Converted Count: {3}", i.ToString, recordBatch.ToString, limitCount, result1.cardMember.Count.ToString))
                ' Each member arrives as a string array whose position decides the column: 1 card
                ' number, 10 to 12 and 28 dates, 20 and 21 balances. Positions past 30 are
                ' ignored, and a shorter array leaves the remaining columns unset.
                For Each drRecord As String() In result1.cardMember
                    Dim fieldCount As Integer = 1
                    Dim drow As DataRow = SmartInCard.Instance.MemberList.NewRow
                    For Each strField As String In drRecord
                        If fieldCount = 1 Then
                            drow.Item("CardNumber") = strField
                        ElseIf fieldCount = 2 Then
                            drow.Item("Name") = strField
                        ElseIf fieldCount = 3 Then
                            drow.Item("IDNo") = strField
                        ElseIf fieldCount = 4 Then
                            drow.Item("Gender") = strField
                        ElseIf fieldCount = 5 Then
                            drow.Item("Race") = strField
                        ElseIf fieldCount = 6 Then
                            drow.Item("HomeNo") = strField
                        ElseIf fieldCount = 7 Then
                            drow.Item("MobileNo") = strField
                        ElseIf fieldCount = 8 Then
                            drow.Item("Email") = strField
                        ElseIf fieldCount = 9 Then
                            drow.Item("City") = strField
                        ElseIf fieldCount = 10 Then
                            ' A date is kept only if it parses and is later than minDate; text
                            ' that does not parse, such as an empty field, stores minDate instead.
                            If Date.TryParse(strField, Now.Date) AndAlso CDate(strField) > minDate Then
                                drow.Item("JoinDate") = strField
                            Else
                                drow.Item("JoinDate") = minDate
                            End If
                        ElseIf fieldCount = 11 Then
                            If Date.TryParse(strField, Now.Date) AndAlso CDate(strField) > minDate Then
                                drow.Item("Expiry") = strField
                            Else
                                drow.Item("Expiry") = minDate
                            End If
                        ElseIf fieldCount = 12 Then
                            If Date.TryParse(strField, Now.Date) AndAlso CDate(strField) > minDate Then
                                drow.Item("LastUpdated") = strField
                            Else
                                drow.Item("LastUpdated") = minDate
                            End If
                        ElseIf fieldCount = 13 Then
                            drow.Item("MemberLevel") = strField
                        ElseIf fieldCount = 14 Then
                            drow.Item("PriceLevel") = strField
                        ElseIf fieldCount = 15 Then
                            drow.Item("DiscountLevel") = strField
                        ElseIf fieldCount = 16 Then
                            drow.Item("Address1") = strField
                        ElseIf fieldCount = 17 Then
                            drow.Item("Address2") = strField
                        ElseIf fieldCount = 18 Then
                            drow.Item("Postcode") = strField
                        ElseIf fieldCount = 19 Then
                            drow.Item("State") = strField
                        ElseIf fieldCount = 20 Then
                            ' An empty balance becomes 0; any other text is converted by the
                            ' Decimal column and throws if it is not a number, ending the whole
                            ' request in the catch.
                            If strField = String.Empty Then
                                drow.Item("Balance") = 0
                            Else
                                drow.Item("Balance") = strField
                            End If
                        ElseIf fieldCount = 21 Then
                            If strField = String.Empty Then
                                drow.Item("CreditBalance") = 0
                            Else
                                drow.Item("CreditBalance") = strField
                            End If
                        ElseIf fieldCount = 22 Then
                            drow.Item("PackageName") = strField
                        ElseIf fieldCount = 23 Then
                            drow.Item("OwnerID") = strField
                        ElseIf fieldCount = 24 Then
                            drow.Item("CardPackageID") = strField
                        ElseIf fieldCount = 25 Then
                            drow.Item("RegisterOutlet") = strField
                        ElseIf fieldCount = 26 Then
                            drow.Item("Remarks") = strField
                        ElseIf fieldCount = 27 Then
                            drow.Item("Remarks2") = strField
                        ElseIf fieldCount = 28 Then
                            If Date.TryParse(strField, Now.Date) AndAlso CDate(strField) > minDate Then
                                drow.Item("DOB") = strField
                            Else
                                drow.Item("DOB") = minDate
                            End If
                        ElseIf fieldCount = 29 Then
                            drow.Item("CardStatusDesc") = strField
                        ElseIf fieldCount = 30 Then
                            drow.Item("RefererCard") = strField
                        End If
                        fieldCount += 1
                    Next
                    ' Rows are added page by page, so a failure on a later page leaves MemberList
                    ' holding only the earlier pages.
                    SmartInCard.Instance.MemberList.Rows.Add(drow)
                Next

            Next
            Return True
        Catch ex As Exception
            RefreshProcessLog("Fail to request member list from INCard server:")
            RefreshProcessLog(ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Connects and authenticates with the same settings as FTPTestConnection but leaves the
    ''' session open. The result is _connected as left by the authenticate step, so True means
    ''' Authenticate succeeded.
    ''' </summary>
    Private Function INCard01_EstablishFtpConnection() As Boolean
        If FTPUpdateLoginInfo() = False Then
            Return False
        End If

        Try

            FTPInitializeFtpLoginInfo()
            client.Encoding = System.Text.Encoding.Default

            client.Connect(FTPServerAddress, FTPServerPort)

            _connected = True

        Catch ex As Exception
            RefreshProcessLog(ex.ToString)
            client.Disconnect()
            _connected = False
        End Try
        Try

            client.Authenticate(FTPServerUserName, FTPServerPassword)

            _connected = True

        Catch ex As Exception
            RefreshProcessLog(ex.ToString)
            client.Disconnect()
            _connected = False
        End Try
        Return _connected
    End Function

    ''' <summary>
    ''' Posts an INAllProfile request and reads the XML reply into dsQueryResponse. The reply must
    ''' report "COMPLETED" in table 0, include a second table of files, and mark every file
    ''' "Successful"; otherwise the first problem is logged and False is returned.
    ''' </summary>
    Private Function INCard00_QueryResponse() As Boolean
        Try
            dsQueryResponse.Reset()
            Dim sbCommand As New System.Text.StringBuilder

            sbCommand.Append("command=" & "INAllProfile")
            sbCommand.Append("&username=" & FTPServerUserName)
            sbCommand.Append("&password=" & FTPServerPassword)
            sbCommand.Append("&merchantID=" & SmartClientEmbeddedDB.Instance.MerchantID)
            sbCommand.Append("&dateAfter=" & CDate(SmartClientEmbeddedDB.Instance.LastSuccessfulDate).ToString("yyyy-MM-dd"))
            sbCommand.Append("&dateBefore=" & Now.Date.ToString("yyyy-MM-dd"))

            RefreshProcessLog("Requesting member information between " & CDate(SmartClientEmbeddedDB.Instance.LastSuccessfulDate).Date & " and " & Now.Date & "...", True)
            Dim strDataResult = IncardRequest(sbCommand.ToString, FTPINCardPortal)
            ' ReadXml infers tables from the reply's element structure, which is why the status
            ' and the file list are reached by table index.
            Using s As StringReader = New StringReader(strDataResult)
                dsQueryResponse.ReadXml(s)
            End Using

            If Trim(dsQueryResponse.Tables(0).Rows(0).Item("Status").ToString) <> "COMPLETED" Then
                RefreshProcessLog("Fail to request file from INCard server:")
                RefreshProcessLog(dsQueryResponse.Tables(0).Rows(0).Item("statusMsg").ToString)
                Return False
            End If

            ' A reply with a status but no file table cannot drive a download, so it is treated as
            ' a failure.
            If dsQueryResponse.Tables.Count < 2 Then
                RefreshProcessLog("Fail to request file from INCard server:")
                RefreshProcessLog("File detail not found.")
                Return False
            End If

            For Each dr As DataRow In dsQueryResponse.Tables(1).Rows
                If Trim(dr.Item("fileStatus").ToString) <> "Successful" Then
                    RefreshProcessLog("Fail to request file from INCard server:")
                    RefreshProcessLog(dr.Item("filename").ToString)
                    Return False
                End If
            Next

            For Each drTbl1 As DataRow In dsQueryResponse.Tables(0).Rows
                RefreshProcessLog(drTbl1.Item("recordMatching").ToString & " records found...")
            Next

            Return True
        Catch ex As Exception
            RefreshProcessLog("Fail to request file from INCard server:")
            RefreshProcessLog(ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Recreates an empty download folder and, for each file listed in dsQueryResponse, scans the
    ''' remote directory for a matching name and downloads it. A listed file missing from the server
    ''' is skipped without error. Whatever the outcome, the Finally writes the last process date,
    ''' disconnects and restores the 60000 ms timeout.
    ''' </summary>
    Private Function INCard02_DownloadFile() As Boolean
        Try
            RefreshProcessLog("Processing file downloading...", True)

            ' A 5000 ms timeout applies while downloading; the Finally puts the normal value back.
            client.Timeout = 5000

            'Check Download path is existed or not
            If IO.Directory.Exists(LocalDownloadPath) Then
                ' Any files left over from a previous run are deleted so only this run's files are
                ' imported.
                IO.Directory.Delete(LocalDownloadPath, True)
            End If
            IO.Directory.CreateDirectory(LocalDownloadPath)

            pbarSubProcess.Position = 0
            pbarSubProcess.Properties.Maximum = Convert.ToInt32(CDec(dsQueryResponse.Tables(0).Rows(0).Item("fileCount").ToString))
            For Each dr As DataRow In dsQueryResponse.Tables(1).Rows
                pbarSubProcess.Position = pbarSubProcess.Position + 1
                Application.DoEvents()

                ' The remote directory is listed again for every expected file, so the cost grows
                ' with files times directory entries.
                For Each item As Atp.IO.IFileInfo In client.ListDirectory(FTPDownloadPath)
                    Dim file As Atp.Net.FtpFileInfo = DirectCast(item, Atp.Net.FtpFileInfo)

                    If (file.Name = dr.Item("fileName").ToString) Then
                        Dim path = String.Format("{0}/{1}", FTPDownloadPath, file.Name)
                        Me._remoteFileSize = client.GetFileLength(path)
                        Dim _filename As String = Atp.IO.FileSystemPath.GetRemoteFileName(path)
                        ' The local name comes from the path built with a slash, while the remote
                        ' download path is built without one, so both forms rely on how
                        ' FTPDownloadPath ends.
                        client.DownloadFile(String.Format("{0}{1}", FTPDownloadPath, file.Name), System.IO.Path.Combine(LocalDownloadPath, _filename))
                        Exit For
                    End If
                Next
            Next

            RefreshProcessLog("Successfully download all files from INCard server.")
            Return True
        Catch ex As Exception
            RefreshProcessLog("Fail to download file from INCard server:")
            RefreshProcessLog(ex.ToString)
            Return False
        Finally
            ' Stores a short date string, with no time, as the last process date.
            SmartClientEmbeddedDB.Instance.WritePropertyLastProcessDate(Now.ToShortDateString)
            client.Disconnect()
            client.Timeout = 60000
            _connected = False
        End Try
    End Function

    ''' <summary>
    ''' POSTs the given form-encoded text, as UTF-8, to the URL and returns the whole response body
    ''' as a string. Any failure is logged with a timestamp and returns an empty string, which
    ''' callers then hand to their parsers.
    ''' </summary>
    Private Function IncardRequest(ByVal strPostData As String, ByVal strUrl As String) As String
        Try
            Dim responseStr As String = String.Empty
            Dim request_auth As System.Net.WebRequest = System.Net.WebRequest.Create(strUrl)
            request_auth.Method = "POST"

            Dim postData As String = strPostData
            ' ContentLength must be the byte count, not the character count, since UTF-8 can use
            ' several bytes per character.
            Dim byteArray As Byte() = System.Text.Encoding.UTF8.GetBytes(postData)

            request_auth.ContentType = "application/x-www-form-urlencoded"
            request_auth.ContentLength = byteArray.Length
            Dim datastream As IO.Stream = request_auth.GetRequestStream()
            datastream.Write(byteArray, 0, byteArray.Length)
            datastream.Close()


            Dim resp As System.Net.WebResponse = request_auth.GetResponse()
            datastream = resp.GetResponseStream()
            Dim reader As IO.StreamReader = New IO.StreamReader(datastream)
            responseStr = reader.ReadToEnd()
            reader.Close()
            datastream.Close()
            resp.Close()
            Return responseStr
        Catch ex As Exception
            ' The timestamp uses a fixed year-month-day, 24-hour layout so log entries sort the
            ' same way in any culture.
            RefreshProcessLog(String.Format("Command Error Occurred at {0}", Now.ToString("yyyy-MM-dd HH:mm:ss")), True)
            RefreshProcessLog(ex.ToString)
            Return String.Empty
        End Try
    End Function

#End Region

#Region "Stamp Synchronization Progress"
    ''' <summary>
    ''' Returns True both when the terminal has a secure code and when it does not; the blank case
    ''' only logs that stamp integration is skipped, and DoiCenterStampSync then returns True for it
    ''' as well.
    ''' </summary>
    Private Function DoINCardStampSync() As Boolean
        Try
            If SmartClientEmbeddedDB.Instance.SecureCode <> String.Empty Then
                Return True
            Else
                RefreshProcessLog("Terminal is not activated.", True)
                RefreshProcessLog("Exiting stamp integration.")
                Return True
            End If
        Catch ex As Exception
            RefreshProcessLog("Failed to connect to INCard server...", True)
            RefreshProcessLog(ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Looks in sys.columns for a StampEnable column on AcINCardStamp and returns False, with a log
    ''' entry, when the column is absent.
    ''' </summary>
    Private Function DoiCenterStampCheck() As Boolean
        Dim cmd As New SmartCommand("SELECT Name FROM sys.columns WHERE Object_ID = Object_ID(N'AcINCardStamp')AND Name = N'StampEnable'")
        Dim ErrMsgList As New SmartAccErrMsgList
        Dim dt As DataTable = cmd.ExecuteDataTable(ErrMsgList)
        If dt.Rows.Count = 0 Then
            'Stamp table is disabled
            RefreshProcessLog("Stamp structure is not supported.", True)
            RefreshProcessLog("Exiting stamp integration.", False)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Logs into the local system again, then upserts every stamp in StampList. Each row converts
    ''' its image and runs the upsert procedure, and an error marks the run failed without stopping
    ''' the loop. Only when every row succeeded are the stamps missing from this list disabled. A
    ''' blank secure code or an empty list counts as success.
    ''' </summary>
    Private Function DoiCenterStampSync() As Boolean
        If iCenterPerformLogin() = False Then
            Return False
        ElseIf SmartClientEmbeddedDB.Instance.SecureCode = String.Empty Then
            ' Not activated: nothing to write, and the phase counts as done.
            Return True
        ElseIf SmartInCard.Instance.StampList.Rows.Count > 0 Then
            pbarSubProcess.Position = 0
            pbarSubProcess.Properties.Maximum = SmartInCard.Instance.StampList.Rows.Count
            RefreshProcessLog(SmartInCard.Instance.StampList.Rows.Count & " records found...")
            RefreshProcessLog("")
            Dim ErrList As New SmartAccErrMsgList
            Dim ProcessSucceed As Boolean = True
            Dim strStampImageBin As String = String.Empty
            RefreshProcessLog("Synchronizing stamp...")

            ' Builds one UPDATE that disables every stamp whose ID is not in this run's list and
            ' stamps its edit time; the ID list is filled in as the rows are processed.
            Dim sbUpdateSQL As New System.Text.StringBuilder
            sbUpdateSQL.AppendLine("Update AcINCardStamp Set StampEnable='0',EditDate=GETDATE()")
            sbUpdateSQL.AppendLine("Where AcINCardStampID Not In(")

            For Each dr As DataRow In SmartInCard.Instance.StampList.Rows
                Application.DoEvents()
                pbarSubProcess.Position = pbarSubProcess.Position + 1
                ErrList.Clear()
                strStampImageBin = String.Empty

                ' The generated script for the one-parameter command is the parameter's value
                ' followed by a comma, appended as one line of the Not In list.
                Dim cmdSQL As New SmartCommand("@AcINCardStampID#s,")
                cmdSQL.SetParameter("AcINCardStampID", dr.Item("AcINCardStampID").ToString)
                sbUpdateSQL.AppendLine(cmdSQL.GenerateScript(cmdSQL.SQL))

                Try
                    ' Takes the text after "base64," in a data-URI style value, decodes it and
                    ' formats the bytes as dash-separated hex. A value without that marker makes
                    ' the index fail and is caught as a conversion error.
                    strStampImageBin = System.BitConverter.ToString(System.Convert.FromBase64String(Split(dr.Item("StampImageBin").ToString, "base64,", -1, CompareMethod.Text)(1).ToString))
                    ' Turns "1F-8B" into 0x1F8B, a hex literal appended straight to the procedure
                    ' call as its last argument.
                    strStampImageBin = "0x" & strStampImageBin.Replace("-", "")
                Catch ex As Exception
                    ErrList.Add("Error convert stamp image")
                    RefreshProcessLog("Error convert stamp image.", True)
                    RefreshProcessLog(dr.Item("StampName").ToString & " - " & ex.ToString)
                End Try
                ' The error list is cleared per row, so this checks only the current stamp's
                ' conversion and write.
                If ErrList.Count = 0 Then
                    Dim sbPackageSQL As New System.Text.StringBuilder
                    sbPackageSQL.AppendLine("pfAcINCardStampAddNewUpdateExists @StampID#s,@StampName#s,@StampDescription#s,@StampEnable#s,@StampStartDate#t,@StampEndDate#t,@GiftConversionQty#n,@GiftExpiryDay#n,")
                    sbPackageSQL.AppendLine(strStampImageBin)
                    Dim cmd3 As New SmartCommand(sbPackageSQL.ToString)
                    cmd3.SetParameter("StampID", dr.Item("AcINCardStampID").ToString)
                    cmd3.SetParameter("StampName", dr.Item("StampName").ToString)
                    cmd3.SetParameter("StampDescription", dr.Item("StampDescription").ToString)
                    cmd3.SetParameter("StampEnable", dr.Item("StampEnable").ToString)
                    cmd3.SetParameter("StampStartDate", dr.Item("StampStartDate").ToString)
                    cmd3.SetParameter("StampEndDate", dr.Item("StampEndDate").ToString)
                    cmd3.SetParameter("GiftConversionQty", dr.Item("GiftConversionQty").ToString)
                    cmd3.SetParameter("GiftExpiryDay", dr.Item("GiftExpiryDay").ToString)
                    cmd3.ExecuteNonQueryCommand(ErrList)
                    If ErrList.Count > 0 Then
                        RefreshProcessLog("Error synchronize INCard stamp into Smart database.", True)
                        RefreshProcessLog(dr.Item("StampName").ToString & " - " & ErrList.Text)
                    End If
                End If

                ' One failed stamp marks the whole phase failed while later stamps are still
                ' attempted.
                If ErrList.Count > 0 Then ProcessSucceed = False

            Next

            ' The disabling update runs only after every row succeeded. On failure it is skipped,
            ' so no stamps are disabled on the basis of a partial pass.
            If ProcessSucceed Then
                ' Closes the list with an empty string entry after the last ID's trailing comma,
                ' then the closing parenthesis.
                sbUpdateSQL.AppendLine("'')")
                Dim cmd3 As New SmartCommand(sbUpdateSQL.ToString)
                cmd3.ExecuteNonQueryCommand(ErrList)
            End If

            pbarSubProcess.Position = pbarSubProcess.Properties.Maximum
            Return ProcessSucceed
        Else
            RefreshProcessLog("No stamp records found.", True)
            Return True
        End If
    End Function

#End Region

#Region "Package Synchronization Progress"
    ''' <summary>
    ''' Like DoINCardStampSync, returns True whether or not the terminal has a secure code, logging
    ''' when package integration is skipped.
    ''' </summary>
    Private Function DoINCardPackageSync() As Boolean
        Try
            If SmartClientEmbeddedDB.Instance.SecureCode <> String.Empty Then
                Return True
            Else
                RefreshProcessLog("Terminal is not activated.", True)
                RefreshProcessLog("Exiting package integration.")
                Return True
            End If
        Catch ex As Exception
            RefreshProcessLog("Failed to connect to INCard server...", True)
            RefreshProcessLog(ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Logs into the local system and upserts every package in PackageList, converting its image to
    ''' a hex literal first. A failed row marks the phase failed but does not stop the loop. Unlike
    ''' the stamp sync, packages absent from the list are left as they are.
    ''' </summary>
    Private Function DoiCenterPackageSync() As Boolean
        If iCenterPerformLogin() = False Then
            Return False
        ElseIf SmartClientEmbeddedDB.Instance.SecureCode = String.Empty Then
            Return True
        ElseIf SmartInCard.Instance.PackageList.Rows.Count > 0 Then
            pbarSubProcess.Position = 0
            pbarSubProcess.Properties.Maximum = SmartInCard.Instance.PackageList.Rows.Count
            RefreshProcessLog(SmartInCard.Instance.PackageList.Rows.Count & " records found...")
            RefreshProcessLog("")
            Dim ErrList As New SmartAccErrMsgList
            Dim ProcessSucceed As Boolean = True
            Dim strPackageImage As String = String.Empty
            RefreshProcessLog("Synchronizing package...")
            For Each dr As DataRow In SmartInCard.Instance.PackageList.Rows
                Application.DoEvents()
                pbarSubProcess.Position = pbarSubProcess.Position + 1
                ErrList.Clear()
                strPackageImage = String.Empty
                Try
                    ' Same conversion as the stamp image: the text after "base64," is decoded and
                    ' written as a 0x hex literal.
                    strPackageImage = System.BitConverter.ToString(System.Convert.FromBase64String(Split(dr.Item("PackageImage").ToString, "base64,", -1, CompareMethod.Text)(1).ToString))
                    strPackageImage = "0x" & strPackageImage.Replace("-", "")
                Catch ex As Exception
                    ErrList.Add("Error convert package image")
                    RefreshProcessLog("Error convert package image.", True)
                    RefreshProcessLog(dr.Item("AcINCardPackageDesc").ToString & " - " & ex.ToString)
                End Try
                If ErrList.Count = 0 Then
                    ' Inserts a new package with creator and editor set to 'INCard' and Stamp '0',
                    ' or updates the existing one and increments Stamp, keyed on AcINCardPackageID
                    ' in a single batch.
                    Dim cmd3 As New SmartCommand("If Not Exists (Select 1 From AcINCardPackage Where AcINCardPackageID = @AcINCardPackageID#s) Begin Insert Into AcINCardPackage(AcINCardPackageID,AcINCardPackageDesc,PackageCode,PackageImage,CardType,MemberLevel,PriceLevel,DiscountLevel,StampEnable,CreateBy,CreateDate,EditBy,EditDate,Stamp) Select @AcINCardPackageID#s,@AcINCardPackageDesc#s,@PackageCode#s,@PackageImage#n,@CardType#s,@MemberLevel#s,@PriceLevel#s,@DiscountLevel#s,@StampEnable#s,'INCard',GETDATE(),'INCard',GETDATE(),'0' End Else Begin Update AcINCardPackage Set AcINCardPackageDesc=@AcINCardPackageDesc#s,PackageCode=@PackageCode#s,PackageImage=@PackageImage#n,CardType=@CardType#s,MemberLevel=@MemberLevel#s,PriceLevel=@PriceLevel#s,DiscountLevel=@DiscountLevel#s,StampEnable=@StampEnable#s,EditBy='INCard',EditDate=GETDATE(),Stamp=Stamp+1 Where AcINCardPackageID=@AcINCardPackageID#s End")
                    cmd3.SetParameter("AcINCardPackageID", dr.Item("AcINCardPackageID").ToString)
                    cmd3.SetParameter("AcINCardPackageDesc", dr.Item("AcINCardPackageDesc").ToString)
                    cmd3.SetParameter("PackageCode", dr.Item("PackageCode").ToString)
                    cmd3.SetParameter("PackageImage", strPackageImage)
                    cmd3.SetParameter("CardType", dr.Item("CardType").ToString)
                    cmd3.SetParameter("MemberLevel", dr.Item("MemberLevel").ToString)
                    cmd3.SetParameter("PriceLevel", dr.Item("PriceLevel").ToString)
                    cmd3.SetParameter("DiscountLevel", dr.Item("DiscountLevel").ToString)
                    cmd3.SetParameter("StampEnable", dr.Item("StampEnable").ToString)
                    cmd3.ExecuteNonQueryCommand(ErrList)
                    If ErrList.Count > 0 Then
                        RefreshProcessLog("Error synchronize INCard package into Smart database.", True)
                        RefreshProcessLog(dr.Item("AcINCardPackageDesc").ToString & " - " & ErrList.Text)
                    End If
                End If

                ' One failed package makes the phase return False, which uses up one retry for the
                ' whole phase.
                If ErrList.Count > 0 Then ProcessSucceed = False

            Next

            pbarSubProcess.Position = pbarSubProcess.Properties.Maximum
            Return ProcessSucceed
        Else
            RefreshProcessLog("No package records found.", True)
            Return True
        End If
    End Function
#End Region

    ''' <summary>
    ''' Each value is the power of 1024 that ConvertBytes divides by: B is 0 and so divides by 1, KB
    ''' is 1 and divides by 1024, and each later member adds one more factor.
    ''' </summary>
    Public Enum convTo As Integer
        B = 0
        KB = 1
        MB = 2
        GB = 3
        TB = 4
        PB = 5
        EB = 6
        ZI = 7
        YI = 8
    End Enum
End Class
