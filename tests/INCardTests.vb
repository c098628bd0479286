<TestFixture>
Public Class INCardTests
    Private Const Mac As String = "00AA11BB22CC"

    ''' <summary>The replacement with terminal T01 of M001 activated for Mac under secure code SC-1.</summary>
    Private Function ActivatedINCard() As StandInServer
        Return New StandInServer("INCardServer", Sub(ds)
                                                     ds.Tables("Terminal").Rows.Add("M001", "T02", "ACT999", "SC-1", Mac)
                                                 End Sub)
    End Function

    Private Sub UseTerminal(ByVal server As StandInServer, ByVal terminal As String, ByVal secureCode As String)
        With SmartInCard.Instance
            .iIncardType = 1
            .InCardTransactionUrl = "http://127.0.0.1:" & server.Port & "/api/INTransact.php"
            .MercharntID = "M001"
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
            Assert.That(card.StampList.Rows.Cast(Of DataRow).Select(Function(r) r("AcINCardStampID") & "|" & r("StampName") & "|" & r("GiftConversionQty")), [Is].EqualTo({"S1|Coffee Stamp|10", "S2|Cake Stamp|5"}))
            Assert.That(card.StampList.Rows(0)("StampEndDate"), [Is].EqualTo(#12/31/2026#))
            Assert.That(card.PackageList.Rows.Cast(Of DataRow).Select(Function(r) r("AcINCardPackageID") & "|" & r("AcINCardPackageDesc") & "|" & r("PackageCode")), [Is].EqualTo({"PKG1|Gold Card|GOLD"}))
            Assert.That(manager.DoLogout(), [Is].EqualTo(card.SesCode))
            Assert.That(manager.DoLogout(), [Is].Empty)

            UseTerminal(server, "T02", "SC-2")
            Assert.That(manager.DoLogin(msg), [Is].False)
            Assert.That(msg, Does.Contain("Connection failed."))
        End Using
    End Sub
End Class

<TestFixture>
Public Class IntegrationRunTests
    Inherits MainWindowFixture

    Private Function OpenIntegrationScreen(ByVal smart As StandInServer, ByVal incardUrl As String) As inc10000IntegrationProcess
        UseFreshSettings()
        WriteCompleteSettings(smart.Port, incardUrl)
        SmartClientEmbeddedDB.Instance.WritePropertyLastSuccessfulDate(Now.AddDays(-30).ToString("yyyy-MM-dd"))
        ShowMainWindow()
        Return FMain.MdiChildren.OfType(Of inc10000IntegrationProcess).Single()
    End Function

    ''' <summary>Synchronize Now, then the timer's run; gives the process log.</summary>
    Private Function SynchronizeNow(ByVal screen As inc10000IntegrationProcess) As String
        screen.txtProcessLog.Text = ""
        FMain.ShowToolStripMenuItem.PerformClick()
        screen.btnSynchronizeNow.PerformClick()
        Dim until As Date = Now.AddSeconds(60)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop Until (screen.txtProcessLog.Text.StartsWith("Starting INCard Integration") AndAlso screen.tSync.Enabled) OrElse Now > until
        Return screen.txtProcessLog.Text
    End Function

    <Test>
    Public Sub SynchronizeNowCopiesStampsPackagesAndChangedMembersIntoSmart()
        Dim changed As String = Now.AddDays(-2).ToString("yyyy-MM-dd")
        Using smart As New StandInServer("SmartServer"),
              incard As New StandInServer("INCardServer", Sub(ds)
                                                              ds.Tables("Terminal").Rows.Add("M001", "T01X", "", "SC-1", FirstMacAddress())
                                                              Dim members As DataTable = ds.Tables("Member")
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

            Assert.That(log, Does.Contain("Request member list from INCard server: Batch 3 of 3; Page Limit: 2; Converted Count: 1"))
            Assert.That(SmartInCard.Instance.MemberList.Rows.Cast(Of DataRow).Select(Function(r) r("CardNumber")), [Is].EqualTo({"C0001", "C0002", "C0004", "C0005", "C0006"}))
            Dim journal As String = smart.Journal
            Dim calls As String() = Text.RegularExpressions.Regex.Split(journal, "^GO$", Text.RegularExpressions.RegexOptions.Multiline).Where(Function(s) s.Contains("pfAcINCardCustomerAddNewUpdateExists")).ToArray()
            Assert.That(calls.Length, [Is].EqualTo(5))
            Assert.That(calls(0), Does.Contain("Exec pfAcINCardCustomerAddNewUpdateExists 'C0001','Alice Tan','800101-01-1234','F'").And.Contain("'2020-01-15T00:00:00','2027-01-15T00:00:00','" & changed & "T00:00:00','MEMBER','GOLD'").And.Contain("'1980-01-01', 'Active'"))
            Assert.That(journal, Does.Contain("pfAcINCardStampAddNewUpdateExists 'S1','Coffee Stamp'").And.Contain("0x89504E47"))
            Assert.That(journal, Does.Contain("Where AcINCardStampID Not In(" & Environment.NewLine & "'S1'," & Environment.NewLine & "'S2',"))
            Assert.That(journal, Does.Contain("Select 'PKG1','Gold Card','GOLD',0x89504E47"))
            Assert.That(journal, Does.Contain("Exec pfAcINCardCustomerUpdateSync"))
            Assert.That(CDate(SmartClientEmbeddedDB.Instance.LastSuccessfulDate).Date, [Is].EqualTo(Today))
            Assert.That(log, Does.Contain("Next process date: "))
            Assert.That(screen.pbarMainProcess.Position, [Is].EqualTo(screen.pbarMainProcess.Properties.Maximum))
        End Using
    End Sub

    <Test>
    Public Sub FailedINCardLoginIsRetriedThreeTimesThenGivenUp()
        Using smart As New StandInServer("SmartServer")
            Dim screen As inc10000IntegrationProcess = OpenIntegrationScreen(smart, "http://127.0.0.1:1/api/INTransact.php")
            For attempt As Integer = 1 To 3
                Dim log As String = SynchronizeNow(screen)
                Assert.That(log, Does.Contain("Failed to connect to INCard server:").And.Contain("Retrying for " & attempt & " time on " & Now.AddMinutes(10).ToString().Substring(0, 8)))
            Next
            Assert.That(SynchronizeNow(screen), Does.Contain("Retry limit reach. Next process date: "))
        End Using
    End Sub
End Class
