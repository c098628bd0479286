''' <summary>
''' Drives the INCard client and the integration screen against local HTTP servers that each test
''' starts and disposes. INCardTests point SmartInCard.Instance at the INCard server through
''' UseTerminal, then check activation, login with its stamp and package lists, logout and a refused
''' request through SmartInCardManager. IntegrationRunTests write fresh settings, open the main
''' window and its integration screen, and run a synchronization by button or by the timer. They
''' then read the process log, the Smart server's journal and the stored dates. SmartInCard.Instance
''' is shared by all tests, so each sets at least the server address it needs before acting.
''' </summary>
<TestFixture>
Public Class INCardTests
    ''' <summary>
    ''' The same value is written into the Terminal rows these tests add and into
    ''' SmartInCard.MacAddress, so the two agree.
    ''' </summary>
    Private Const Mac As String = "00AA11BB22CC"

    ''' <summary>The replacement with terminal T01 of M001 activated for Mac under secure code SC-1.</summary>
    Private Function ActivatedINCard() As StandInServer
        ' Seeds one more Terminal row with merchant M001, terminal T02, ACT999, secure code SC-1
        ' and Mac, the values the login test then passes through UseTerminal.
        Return New StandInServer("INCardServer", Sub(ds)
                                                     ds.Tables("Terminal").Rows.Add("M001", "T02", "ACT999", "SC-1", Mac)
                                                 End Sub)
    End Function

    Private Sub UseTerminal(ByVal server As StandInServer, ByVal terminal As String, ByVal secureCode As String)
        ' Writes straight into the shared SmartInCard.Instance, so these values stay for any later
        ' test that does not overwrite them; the URL points at this server's own port.
        With SmartInCard.Instance
            .iIncardType = 1
            .InCardTransactionUrl = "http://127.0.0.1:" & server.Port & "/api/INTransact.php"
            .MerchantID = "M001"
            .TerminalID = terminal
            .SecureCode = secureCode
            .MacAddress = Mac
        End With
    End Sub

    <Test>
    Public Sub ActivationGivesTheSecureCodeOnlyForTheRightActivationCode()
        Using server As New StandInServer("INCardServer")
            UseTerminal(server, "T01", "")
            Dim manager As New SmartInCardManager
            ' Only ACT123 activates T01, and only once: a wrong code and a second use of the right
            ' one both give an empty result, and the code returned is the secure code the login
            ' below must present.
            Assert.That(manager.DoActivate("M001", "T01", "WRONG"), [Is].Empty)
            Dim code As String = manager.DoActivate("M001", "T01", "ACT123")
            Assert.That(code, [Is].Not.Empty)
            Assert.That(manager.DoActivate("M001", "T01", "ACT123"), [Is].Empty)

            UseTerminal(server, "T01", code)
            Dim msg As String = ""
            Assert.That(manager.DoLogin(msg), [Is].True, msg)
        End Using
    End Sub

    <Test>
    Public Sub LoginFillsStampsAndPackagesAndLogoutEndsTheSession()
        Using server As StandInServer = ActivatedINCard()
            UseTerminal(server, "T02", "SC-1")
            Dim manager As New SmartInCardManager
            Dim msg As String = ""
            Assert.That(manager.DoLogin(msg), [Is].True)
            Assert.That(msg, [Is].Empty)
            Dim card As SmartInCard = SmartInCard.Instance
            Assert.That(card.SesCode, [Is].Not.Empty)
            ' Stamp rows are compared in order as ID, name and conversion quantity, so the row
            ' order is checked along with the values.
            Assert.That(card.StampList.Rows.Cast(Of DataRow).Select(Function(r) r("AcINCardStampID") & "|" & r("StampName") & "|" & r("GiftConversionQty")), [Is].EqualTo({"S1|Coffee Stamp|10", "S2|Cake Stamp|5"}))
            Assert.That(card.StampList.Rows(0)("StampEndDate"), [Is].EqualTo(#12/31/2026#))
            Assert.That(card.PackageList.Rows.Cast(Of DataRow).Select(Function(r) r("AcINCardPackageID") & "|" & r("AcINCardPackageDesc") & "|" & r("PackageCode")), [Is].EqualTo({"PKG1|Gold Card|GOLD"}))
            ' The first logout hands back the session code it ended; a second finds no session and
            ' gives an empty string.
            Assert.That(manager.DoLogout(), [Is].EqualTo(card.SesCode))
            Assert.That(manager.DoLogout(), [Is].Empty)

            ' SC-2 replaces the SC-1 that the seeded row carries, so login must fail with a
            ' message naming the failed connection; msg still holds the empty text left by the
            ' first login.
            UseTerminal(server, "T02", "SC-2")
            Assert.That(manager.DoLogin(msg), [Is].False)
            Assert.That(msg, Does.Contain("Connection failed."))
        End Using
    End Sub

    <Test>
    Public Sub ARefusedSessionIsNotSentAgainUnchanged()
        ' Binding port 0 lets the system pick a free port, which is released again so the
        ' HttpListener below can take it.
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        Dim requests As Integer = 0
        Using listener As New Net.HttpListener
            listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
            listener.Start()
            ' Refuses the first five requests and accepts the sixth.
            Threading.Tasks.Task.Run(Sub()
                For i As Integer = 1 To 6
                    Dim context As Net.HttpListenerContext = listener.GetContext()
                    requests += 1
                    ' If DoLogin sent the refused request again unchanged, the sixth call would
                    ' get COMPLETE with session S9 and succeed; the test instead expects failure
                    ' after exactly one request.
                    Dim answer As String = If(i < 6, "Authorization failed (Please Login Again)", "{""Status"":""COMPLETE"",""SessionCode"":""S9"",""terminalInfo"":{}}")
                    Dim bytes As Byte() = Text.Encoding.UTF8.GetBytes(answer)
                    context.Response.OutputStream.Write(bytes, 0, bytes.Length)
                    context.Response.Close()
                Next
            End Sub)
            ' Only the URL is set here; merchant, terminal and codes are whatever an earlier call
            ' left on the shared instance.
            SmartInCard.Instance.InCardTransactionUrl = "http://127.0.0.1:" & port & "/"
            Dim msg As String = ""
            Assert.That(New SmartInCardManager().DoLogin(msg), [Is].False)
            Assert.That(requests, [Is].EqualTo(1))
        End Using
    End Sub
End Class

''' <summary>
''' Each test writes its settings, opens the main window and then works on the one integration
''' screen it shows.
''' </summary>
<TestFixture>
Public Class IntegrationRunTests
    Inherits MainWindowFixture

    Private Function OpenIntegrationScreen(ByVal smart As StandInServer, ByVal incardUrl As String) As inc10000IntegrationProcess
        ' Settings are written before ShowMainWindow. The last successful date is put thirty days
        ' back, before the two-days-old changes the member test seeds. Single fails the test if
        ' the window shows no integration screen or more than one.
        UseFreshSettings()
        WriteCompleteSettings(smart.Port, incardUrl)
        SmartClientEmbeddedDB.Instance.WritePropertyLastSuccessfulDate(Now.AddDays(-30).ToString("yyyy-MM-dd"))
        ShowMainWindow()
        Return FMain.MdiChildren.OfType(Of inc10000IntegrationProcess).Single()
    End Function

    ''' <summary>Synchronize Now (or, with byTimer, the run the timer has set for later, brought
    ''' forward to now), then the timer's run; gives the process log.</summary>
    Private Function SynchronizeNow(ByVal screen As inc10000IntegrationProcess, Optional ByVal byTimer As Boolean = False) As String
        ' Clearing the log first lets the wait below see only text from this run.
        screen.txtProcessLog.Text = ""
        FMain.ShowToolStripMenuItem.PerformClick()
        If byTimer Then
            ' GetField gives Nothing if the private field is renamed, and SetValue then throws;
            ' setting it to Now is how a timer run is asked for without waiting.
            GetType(inc10000IntegrationProcess).GetField("NextSyncTime", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(screen, Now)
        Else
            screen.btnSynchronizeNow.PerformClick()
        End If
        ' Messages are pumped every 20 ms so the screen's timer and UI work run on this thread.
        ' The loop ends when the log starts with the run's opening line and tSync is enabled, or
        ' after 60 seconds, when the log is returned as it stands.
        Dim until As Date = Now.AddSeconds(60)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop Until (screen.txtProcessLog.Text.StartsWith("Starting INCard Integration") AndAlso screen.tSync.Enabled) OrElse Now > until
        Return screen.txtProcessLog.Text
    End Function

    <Test>
    Public Sub SynchronizeNowCopiesStampsPackagesAndChangedMembersIntoSmart()
        ' Every member but C0003 gets this date as LastUpdated; C0003 keeps its seeded value, and
        ' the test expects it to be left out of the member list.
        Dim changed As String = Now.AddDays(-2).ToString("yyyy-MM-dd")
        Using smart As New StandInServer("SmartServer"),
              incard As New StandInServer("INCardServer", Sub(ds)
                                                              ds.Tables("Terminal").Rows.Add("M001", "T01X", "", "SC-1", FirstMacAddress())
                                                              Dim members As DataTable = ds.Tables("Member")
                                                              ' Copies the first member three times as C0004 to
                                                              ' C0006, so with C0003 left out five members are
                                                              ' changed.
                                                              For i As Integer = 4 To 6
                                                                  Dim copy As DataRow = members.NewRow()
                                                                  copy.ItemArray = members.Rows(0).ItemArray
                                                                  copy("CardNumber") = "C000" & i
                                                                  members.Rows.Add(copy)
                                                              Next
                                                              For Each member As DataRow In members.Rows
                                                                  If member("CardNumber").ToString() <> "C0003" Then member("LastUpdated") = changed
                                                              Next
                                                          End Sub)
            Dim screen As inc10000IntegrationProcess = OpenIntegrationScreen(smart, "http://127.0.0.1:" & incard.Port & "/api/INTransact.php")
            SmartClientEmbeddedDB.Instance.WritePropertyTerminalSetting("M001", FirstMacAddress(), "T01X", "SC-1", "1", "", "http://127.0.0.1:" & incard.Port & "/api/INTransact.php", "", "", "")
            Dim log As String = SynchronizeNow(screen)

            ' Five changed members at a page limit of 2 come in batches of 2, 2 and 1, hence Batch
            ' 3 of 3 with one converted.
            Assert.That(log, Does.Contain("Request member list from INCard server: Batch 3 of 3; Page Limit: 2; Converted Count: 1"))
            Assert.That(SmartInCard.Instance.MemberList.Rows.Cast(Of DataRow).Select(Function(r) r("CardNumber")), [Is].EqualTo({"C0001", "C0002", "C0004", "C0005", "C0006"}))
            Dim journal As String = smart.Journal
            ' The Smart server writes a line holding only GO after each statement it journals, so
            ' this split gives one piece per statement; five pieces call the member procedure, one
            ' per changed member.
            Dim calls As String() = Text.RegularExpressions.Regex.Split(journal, "^GO$", Text.RegularExpressions.RegexOptions.Multiline).Where(Function(s) s.Contains("pfAcINCardCustomerAddNewUpdateExists")).ToArray()
            Assert.That(calls.Length, [Is].EqualTo(5))
            ' Dates appear as SmartCommand writes its #t and #d literals, so the changed date
            ' gains T00:00:00 while the birth date stays yyyy-MM-dd.
            Assert.That(calls(0), Does.Contain("Exec pfAcINCardCustomerAddNewUpdateExists 'C0001','Alice Tan','800101-01-1234','F'").And.Contain("'2020-01-15T00:00:00','2027-01-15T00:00:00','" & changed & "T00:00:00','MEMBER','GOLD'").And.Contain("'1980-01-01', 'Active'"))
            ' The hex text arrives as it stands, as SmartCommand keeps a #n value written in 0x
            ' form.
            Assert.That(journal, Does.Contain("pfAcINCardStampAddNewUpdateExists 'S1','Coffee Stamp'").And.Contain("0x89504E47"))
            Assert.That(journal, Does.Contain("Where AcINCardStampID Not In(" & Environment.NewLine & "'S1'," & Environment.NewLine & "'S2',"))
            Assert.That(journal, Does.Contain("Select 'PKG1','Gold Card','GOLD',0x89504E47"))
            Assert.That(journal, Does.Contain("Exec pfAcINCardCustomerUpdateSync"))
            ' After a good run the stored last successful date is today and the progress bar
            ' stands at its maximum.
            Assert.That(CDate(SmartClientEmbeddedDB.Instance.LastSuccessfulDate).Date, [Is].EqualTo(Today))
            Assert.That(log, Does.Contain("Next process date: "))
            Assert.That(screen.pbarMainProcess.Position, [Is].EqualTo(screen.pbarMainProcess.Properties.Maximum))

            ' Nothing changed since: no member is written again.
            Assert.That(SynchronizeNow(screen), Does.Contain("0 records found...").And.Contain("No record required to update."))
            ' The second run finds nothing changed since today's last successful date, so the
            ' member procedure count stays at the five from the first run.
            Assert.That(Text.RegularExpressions.Regex.Matches(smart.Journal, "pfAcINCardCustomerAddNewUpdateExists").Count, [Is].EqualTo(5))
        End Using
    End Sub

    <Test>
    Public Sub StampsAndPackagesThatRunOutOfRetriesStayFailedThatDayAndAreRetriedTheNext()
        Using smart As New StandInServer("SmartServer"),
              incard As New StandInServer("INCardServer", Sub(ds)
                                                              ' Replaces the first Terminal row whole instead of
                                                              ' adding one. It also puts web addresses where the
                                                              ' stamp image and package logo data go, so the test
                                                              ' expects converting both to fail on every attempt.
                                                              ds.Tables("Terminal").Rows(0).ItemArray = {"M001", "T01", "", "SC-1", FirstMacAddress()}
                                                              ds.Tables("Stamp").Rows(0)("StampImgEnc") = "https://example.com/stamps/coffee.png"
                                                              ds.Tables("CardPackage").Rows(0)("PkgCardLogo") = "https://example.com/cards/gold.png"
                                                          End Sub)
            Dim screen As inc10000IntegrationProcess = OpenIntegrationScreen(smart, "http://127.0.0.1:" & incard.Port & "/api/INTransact.php")
            Dim log As String = SynchronizeNow(screen)
            ' Each of three runs must log the failure and its attempt number, and runs after the
            ' first come by the timer. The fourth run, checked after the loop, must report the
            ' limit twice, once for the stamp and once for the package.
            For attempt As Integer = 1 To 3
                Assert.That(log, Does.Contain("Error convert stamp image.").And.Contain("Retrying for " & attempt & " time"))
                log = SynchronizeNow(screen, True)
            Next
            Assert.That(Text.RegularExpressions.Regex.Matches(log, "Retry limit reach").Count, [Is].EqualTo(2))

            ' A later run the same day repeats both failures without trying again.
            log = SynchronizeNow(screen, True)
            Assert.That(log, Does.Not.Contain("Error convert"))
            ' The log is cut at the package and member headings; IndexOf gives -1 for a missing
            ' heading and Substring then throws, so both headings must be logged.
            Dim stamps As String = log.Substring(0, log.IndexOf("Starting INCard Package Integration"))
            Dim packages As String = log.Substring(stamps.Length, log.IndexOf("Starting INCard Member Integration") - stamps.Length)
            For Each part As String In {stamps, packages}
                Assert.That(part, Does.Contain("Retry limit reach").And.Not.Contain("Successfully perform"))
            Next

            ' The next day both get their retries again.
            SmartClientEmbeddedDB.Instance.WritePropertyLastProcessDate(Now.AddDays(-1).ToString())
            log = SynchronizeNow(screen, True)
            Assert.That(Text.RegularExpressions.Regex.Matches(log, "Retrying for 1 time").Count, [Is].EqualTo(2))
        End Using
    End Sub

    <Test>
    Public Sub FailedINCardLoginIsRetriedThreeTimesThenGivenUp()
        Using smart As New StandInServer("SmartServer")
            ' Port 1 on the loopback address has nothing listening, so every INCard login fails.
            Dim screen As inc10000IntegrationProcess = OpenIntegrationScreen(smart, "http://127.0.0.1:1/api/INTransact.php")
            For attempt As Integer = 1 To 3
                ' The first attempt is a Synchronize Now click and later ones are timer runs. Each
                ' must schedule the next try ten minutes on, checked by the first eight characters
                ' of that time as the current culture writes it.
                Dim log As String = SynchronizeNow(screen, attempt > 1)
                Assert.That(log, Does.Contain("Failed to connect to INCard server:").And.Contain("Retrying for " & attempt & " time on " & Now.AddMinutes(10).ToString().Substring(0, 8)))
            Next
            ' A fourth failure gives up until the next process date, while a click on Synchronize
            ' Now starts the count again at 1.
            Assert.That(SynchronizeNow(screen, True), Does.Contain("Retry limit reach. Next process date: "))
            ' Synchronize Now starts the retries again.
            Assert.That(SynchronizeNow(screen), Does.Contain("Retrying for 1 time"))
        End Using
    End Sub
End Class
