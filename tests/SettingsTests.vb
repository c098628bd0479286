

''' <summary>
''' Checks that SmartClientEmbeddedDB writes each group of settings into its file and reads them
''' back, using a fresh copy of the shipped file for every test. It covers the defaults of the
''' shipped file and the encryption of the password and secure code. It also covers the
''' three-argument synchronization write and a password stored as plain text.
''' </summary>
<TestFixture>
Public Class SettingsTests
    Private FPath As String

    ''' <summary>
    ''' Runs before each test, so FPath and the instance both point at that test's own copy.
    ''' </summary>
    <SetUp>
    Public Sub UseOwnFile()
        FPath = UseFreshSettings()
    End Sub

    Private ReadOnly Property Db As SmartClientEmbeddedDB
        Get
            Return SmartClientEmbeddedDB.Instance
        End Get
    End Property

    <Test>
    Public Sub EachWriteIsReadBack()
        Db.WritePropertyServerRegisterDetail("Main", "https", "127.0.0.1", "8100")
        Db.WritePropertyServerConnectionDetail("Main", "ACC01", "admin", "Secret1", "N")
        Db.WritePropertySynchronizationSetting("3", "02:30:00", "GRP", 50, 20)
        Db.WritePropertyLastProcessDate("2026-01-02")
        Db.WritePropertyLastSuccessfulDate("2026-01-01")
        Db.WritePropertyINCardSetting("M100")
        ' Reloads the properties before the asserts, so they check what was persisted and loaded.
        Db.RefreshProperty()

        Assert.That({Db.AcServerConnectionName, Db.AcServerProtocol, Db.AcServerIPHost, Db.AcServerPort}, [Is].EqualTo({"Main", "https", "127.0.0.1", "8100"}))
        Assert.That({Db.LastAcServerConnectionName, Db.LastDatabaseName, Db.LastUserName, Db.LastPassword, Db.EnableLogFile}, [Is].EqualTo({"Main", "ACC01", "admin", "Secret1", "N"}))
        Assert.That(Db.IsRememberLastLogin, [Is].True)
        Assert.That({Db.RecurringDay, Db.RecurringTime, Db.AcCusGroupID}, [Is].EqualTo({"3", "02:30:00", "GRP"}))
        Assert.That({Db.MemberLimitPerBatch, Db.MemberIntervalPerBatch}, [Is].EqualTo({50, 20}))
        Assert.That({Db.LastProcessDate, Db.LastSuccessfulDate, Db.MerchantID}, [Is].EqualTo({"2026-01-02", "2026-01-01", "M100"}))
        ' No write here sets a MAC address, so the expected value is the first non-empty physical
        ' address among this computer's interfaces.
        Assert.That(Db.MACAddress, [Is].EqualTo(Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces().Select(Function(n) n.GetPhysicalAddress().ToString()).FirstOrDefault(Function(m) m <> "")))
    End Sub

    <Test>
    Public Sub ShippedFileGivesTheDefaultsOfTheOptionalColumns()
        Assert.That({Db.MemberLimitPerBatch, Db.MemberIntervalPerBatch}, [Is].EqualTo({1000, 100}))
        Assert.That({Db.INCardMode, Db.TerminalID, Db.SecureCode, Db.EnableLogFile, Db.AcServerPort}, [Is].EqualTo({"1", "", "", "Y", "8000"}))
        Assert.That(CDate(Db.RecurringTime), [Is].EqualTo(#12:00:00 AM#))
        Assert.That(CDate(Db.LastSuccessfulDate), [Is].EqualTo(#1/1/2020#))
    End Sub

    <Test>
    Public Sub TerminalSettingAddsItsColumnsAndStoresSecretsEncrypted()
        Db.WritePropertyServerConnectionDetail("Main", "ACC01", "admin", "Secret1", "Y")
        Db.WritePropertyTerminalSetting("M1", "001122334455", "T9", "Code42", "2", "lr", "lt", "tr", "tt", "ot")

        ' Reads the file as text to show that neither the password nor the secure code appears in
        ' clear, then decrypts the stored SecureCode with SmartAccSecurity and the
        ' SmartAccSecureKey values to get the typed code back.
        Dim raw As String = File.ReadAllText(FPath)
        Assert.That(raw, Does.Not.Contain("Secret1").And.Not.Contain("Code42"))
        Dim ds As New DataSet
        ds.ReadXml(FPath)
        Dim stored As New SmartAcc.Security.SmartAccSecurity(SmartAccSecureKey.SmartTripleDesKey, SmartAccSecureKey.SmartTripleDesIV)
        Assert.That(stored.Decrypt(ds.Tables("AcApplication").Rows(0)("SecureCode").ToString), [Is].EqualTo("Code42"))

        Db.RefreshProperty()
        Assert.That({Db.MerchantID, Db.MACAddress, Db.TerminalID, Db.SecureCode, Db.INCardMode, Db.LastPassword}, [Is].EqualTo({"M1", "001122334455", "T9", "Code42", "2", "Secret1"}))
        Assert.That({Db.LiveRegistration, Db.LiveTransaction, Db.TestRegistration, Db.TestTransaction, Db.OtherTransaction}, [Is].EqualTo({"lr", "lt", "tr", "tt", "ot"}))
    End Sub

    <Test>
    Public Sub ThreeArgumentSynchronizationSettingKeepsTheBatchValues()
        Db.WritePropertySynchronizationSetting("2", "01:00:00", "A", 7, 9)
        ' The overload without batch values leaves MemberLimitPerBatch at 7 and
        ' MemberIntervalPerBatch at 9 from the previous write.
        Db.WritePropertySynchronizationSetting("5", "03:00:00", "B")
        Assert.That({Db.RecurringDay, Db.RecurringTime, Db.AcCusGroupID}, [Is].EqualTo({"5", "03:00:00", "B"}))
        Assert.That({Db.MemberLimitPerBatch, Db.MemberIntervalPerBatch}, [Is].EqualTo({7, 9}))
    End Sub

    <Test>
    Public Sub PasswordStoredInClearByAnOlderVersionIsReadAsItIs()
        Dim ds As New DataSet
        ds.ReadXml(FPath)
        ' Overwrites the LastPassword column straight in the XML so the file holds unencrypted
        ' text; RefreshProperty must still return it unchanged.
        ds.Tables("AcApplication").Rows(0)("LastPassword") = "plain"
        ds.WriteXml(FPath)
        Db.RefreshProperty()
        Assert.That(Db.LastPassword, [Is].EqualTo("plain"))
    End Sub
End Class
