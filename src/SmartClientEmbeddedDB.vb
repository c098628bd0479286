Imports SmartAccLibrary
Imports System.Data
Imports SmartAccLibrary.SmartAcc.Security

''' <summary>
''' Persists the client's login, server connection, card terminal and synchronization settings in a
''' DataSet file beside the executable, and mirrors them as properties on the one shared object
''' returned by Instance. Each write method follows the same cycle. It reads the whole file, changes
''' row 0 of the AcApplication or AcServerConnection table, and writes the file back. It then calls
''' RefreshProperty in Finally, so the properties are reloaded from disk whether or not the write
''' succeeded. Properties are filled from the file only by RefreshProperty, so it has to run before
''' they are read. Exceptions stay inside the methods: RefreshProperty and the write methods show
''' them in a message box, while retrieveSmartUpdaterPath quietly returns an empty string.
''' </summary>
Public Class SmartClientEmbeddedDB

#Region "Instance"

    ''' <summary>
    ''' The shared single instance, created lazily on the first Instance call and kept for the life
    ''' of the process.
    ''' </summary>
    Private Shared FInstance As SmartClientEmbeddedDB
    ''' <summary>
    ''' Full path of the settings file; despite the .dat extension, its contents are read and
    ''' written as DataSet XML.
    ''' </summary>
    Private FDatasetFile As String

    ''' <summary>
    ''' Protected, so callers get the object through Instance.
    ''' </summary>
    Protected Sub New()
        ' The path is the application directory plus a fixed name, e.g. a program running from
        ' C:\App uses C:\App\SmartINCardFileIntegration.dat.
        FDatasetFile = String.Format("{0}\{1}{2}", My.Application.Info.DirectoryPath, "SmartINCardFileIntegration", ".dat")
    End Sub

    '// Singleton design pattern:
    Public Shared Function Instance() As SmartClientEmbeddedDB
        ' Creates the object on the first call only; later calls return the same object, so its
        ' properties and DatasetFile are shared by every caller.
        If FInstance Is Nothing Then
            FInstance = New SmartClientEmbeddedDB
        End If

        Return FInstance
    End Function
    ''' <summary>
    ''' Loads every property from row 0 of AcApplication and AcServerConnection. Columns read
    ''' without a check must exist; a missing one throws and stops loading partway, leaving the
    ''' remaining properties at their previous values. Columns added later by the write methods are
    ''' checked first and fall back to defaults.
    ''' </summary>
    Public Sub RefreshProperty()
        ' A fresh DataSet on each call; nothing is cached between reads, so edits made to the file
        ' outside this class appear on the next refresh.
        Dim Fds As New DataSet
        Try
            '//read Property values('AcApplication') from XML file
            Fds.ReadXml(SmartClientEmbeddedDB.Instance.DatasetFile)
            ' Only the first row is used; a table with no rows throws and lands in the Catch.
            With Fds.Tables("AcApplication")
                LastAcServerConnectionName = .Rows(0)("LastAcServerConnectionName").ToString
                ' Only the exact uppercase "Y" counts as true; "y", "1" or an empty value all give
                ' False.
                IsRememberLastLogin = .Rows(0)("RememberLastLogin").ToString.Equals("Y")
                LastUserName = .Rows(0)("LastUserName").ToString
                ' WritePropertyServerConnectionDetail stores the password encrypted;
                ' ReadStoredPassword turns it back into plain text, or passes through a value that
                ' does not decrypt.
                LastPassword = ReadStoredPassword(.Rows(0)("LastPassword").ToString)
                LastDatabaseName = .Rows(0)("LastDatabaseName").ToString
                EnableLogFile = .Rows(0)("EnableLogFile").ToString

                MACAddress = .Rows(0)("MACAddress").ToString
                RecurringDay = .Rows(0)("RecurringDay").ToString
                RecurringTime = .Rows(0)("RecurringTime").ToString
                LastProcessDate = .Rows(0)("LastProcessDate").ToString
                AcCusGroupID = .Rows(0)("AcCusGroupID").ToString
                LastSuccessfulDate = .Rows(0)("LastSuccessfulDate").ToString

                MerchantID = .Rows(0)("MerchantID").ToString

                ' The name indexer returns Nothing for a column the file does not have, which is
                ' how files without this setting are told apart; the five-argument
                ' WritePropertySynchronizationSetting creates the column.
                If Not .Columns("MemberLimitPerBatch") Is Nothing Then
                    ' With no schema in the file, ReadXml infers string columns, so CType parses
                    ' text such as "500"; text that is not a number throws and ends loading here.
                    MemberLimitPerBatch = CType(.Rows(0)("MemberLimitPerBatch"), Integer)
                Else
                    ' Default batch size of 1000 when the column is absent; the interval below
                    ' defaults to 100 the same way.
                    MemberLimitPerBatch = 1000
                End If

                If Not .Columns("MemberIntervalPerBatch") Is Nothing Then
                    MemberIntervalPerBatch = CType(.Rows(0)("MemberIntervalPerBatch"), Integer)
                Else
                    MemberIntervalPerBatch = 100
                End If

                ' TerminalID and the settings after it are created by
                ' WritePropertyTerminalSetting, so files it has not yet touched fall back to an
                ' empty value or a built-in one.
                If Not .Columns("TerminalID") Is Nothing Then
                    TerminalID = CType(.Rows(0)("TerminalID"), String)
                Else
                    TerminalID = String.Empty
                End If

                ' Built with the library's fixed key and IV; WritePropertyTerminalSetting encrypts
                ' SecureCode with the same pair, so both sides must use matching keys for stored
                ' codes to be readable.
                Dim cSmartAccSecurity As New SmartAccSecurity(SmartAccSecureKey.SmartTripleDesKey, SmartAccSecureKey.SmartTripleDesIV)

                If Not .Columns("SecureCode") Is Nothing Then
                    ' There is no plain-text fallback here as there is for the password; if
                    ' Decrypt throws, loading ends at this point.
                    SecureCode = cSmartAccSecurity.Decrypt(.Rows(0)("SecureCode"))
                Else
                    SecureCode = String.Empty
                End If

                If Not .Columns("INCardMode") Is Nothing Then
                    INCardMode = CType(.Rows(0)("INCardMode"), String)
                Else
                    INCardMode = "1" '// 1 = TEST MODE
                End If

                ' Each endpoint's built-in default is used only when the whole column is absent;
                ' when the column exists, its stored value is taken as it is.
                If Not .Columns("LiveRegistration") Is Nothing Then
                    LiveRegistration = CType(.Rows(0)("LiveRegistration"), String)
                Else
                    LiveRegistration = "https://www.tconnect.my/incard/prod/api/INMember.php"
                End If

                If Not .Columns("LiveTransaction") Is Nothing Then
                    LiveTransaction = CType(.Rows(0)("LiveTransaction"), String)
                Else
                    LiveTransaction = "https://www.tconnect.my/incard/prod/api/INTransact.php"
                End If

                If Not .Columns("TestRegistration") Is Nothing Then
                    TestRegistration = CType(.Rows(0)("TestRegistration"), String)
                Else
                    TestRegistration = "https://www.tconnect.my/incard/dev/api/INMember.php"
                End If

                If Not .Columns("TestTransaction") Is Nothing Then
                    TestTransaction = CType(.Rows(0)("TestTransaction"), String)
                Else
                    TestTransaction = "https://www.tconnect.my/incard/dev/api/INTransact.php"
                End If

                ''IN CARD, THIS PROPERTY ONLY EXCLUSIVE FOR ONE MERCHANT
                If Not .Columns("OtherTransaction") Is Nothing Then
                    ' Read like the other endpoints; the default below applies only to files
                    ' without this column.
                    OtherTransaction = CType(.Rows(0)("OtherTransaction"), String)
                Else
                    OtherTransaction = "https://pos.example/api/pos/PosTransact.php"
                End If

            End With

            '//read Property values('AcServerConnection') from XML file
            With Fds.Tables("AcServerConnection")
                AcServerConnectionName = .Rows(0)("AcServerConnectionName").ToString
                AcServerIPHost = .Rows(0)("AcServerIPHost").ToString
                AcServerPort = .Rows(0)("AcServerPort").ToString
                ' Convert.ToInt32 parses the inferred string; a non-numeric value throws, and
                ' AcServerProtocol is then left unloaded.
                AcServerSequenceNo = Convert.ToInt32(.Rows(0)("AcServerSequenceNo"))
                AcServerProtocol = .Rows(0)("AcServerProtocol").ToString
            End With

        Catch exp As Exception
            ' Shows the full exception text, stack trace included, instead of rethrowing, so
            ' callers cannot tell that loading failed.
            MessageBox.Show(exp.ToString, "RefreshProperty Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Fds.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Saves the last used connection, database, user and log setting. It also sets
    ''' RememberLastLogin to "Y", so after any successful save IsRememberLastLogin reads True.
    ''' </summary>
    Public Sub WritePropertyServerConnectionDetail(ByVal strLastConnectAcServerConnectionName As String, ByVal strLastDatabaseName As String, ByVal strUserName As String, ByVal strPassword As String, ByVal strEnableLogFile As String)
        Dim Fds As New DataSet
        Try
            '//read Property values from XML file
            Fds.ReadXml(SmartClientEmbeddedDB.Instance.DatasetFile)
            With Fds.Tables("AcApplication")

                '//rewrite XML file.
                .Rows(0)("LastAcServerConnectionName") = strLastConnectAcServerConnectionName
                .Rows(0)("LastDatabaseName") = strLastDatabaseName
                .Rows(0)("RememberLastLogin") = "Y"
                .Rows(0)("LastUserName") = strUserName
                Dim cSmartAccSecurity As New SmartAccSecurity(SmartAccSecureKey.SmartTripleDesKey, SmartAccSecureKey.SmartTripleDesIV)
                ' Uses the same key and IV as ReadStoredPassword, which reverses this on the
                ' RefreshProperty call in Finally; the file never holds the password in plain text
                ' from this path.
                .Rows(0)("LastPassword") = cSmartAccSecurity.Encrypt(strPassword)
                .Rows(0)("EnableLogFile") = strEnableLogFile

            End With
            '//reset changes back to XML file.
            Fds.AcceptChanges()
            ' Rewrites the whole file from the DataSet, so tables and columns this method did not
            ' touch are written back unchanged.
            Fds.WriteXml(SmartClientEmbeddedDB.Instance.DatasetFile)

        Catch exp As Exception
            MessageBox.Show(exp.ToString, "WritePropertyServerConnectionDetail Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Fds.Dispose()
            ' Runs even after a failed write and reloads whatever is on disk; if the file itself
            ' is unreadable, a second message box follows the first.
            RefreshProperty()
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the single server connection held in AcServerConnection row 0; there is no list, so
    ''' the previous server is overwritten.
    ''' </summary>
    Public Sub WritePropertyServerRegisterDetail(ByVal strAcServerConnectionName As String, ByVal strAcServerProtocol As String, ByVal strAcServerIPHost As String, ByVal strAcServerPort As String)
        Dim Fds As New DataSet
        '//read Property values from XML file
        Try
            Fds.ReadXml(SmartClientEmbeddedDB.Instance.DatasetFile)

            With Fds.Tables("AcServerConnection")
                '//rewrite XML file.
                .Rows(0)("AcServerConnectionName") = strAcServerConnectionName
                .Rows(0)("AcServerIPHost") = strAcServerIPHost
                .Rows(0)("AcServerPort") = strAcServerPort
                ' A newly registered server always starts with sequence number 0, whatever the
                ' previous server had reached.
                .Rows(0)("AcServerSequenceNo") = 0
                .Rows(0)("AcServerProtocol") = strAcServerProtocol
            End With

            '//reset changes back to XML file.
            Fds.AcceptChanges()
            ' Same save and reload cycle as the other write methods.
            Fds.WriteXml(SmartClientEmbeddedDB.Instance.DatasetFile)

        Catch exp As Exception
            MessageBox.Show(exp.ToString, "WritePropertyServerRegisterDetail Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Fds.Dispose()
            RefreshProperty()
        End Try
    End Sub

    ''' <summary>
    ''' Stores merchant and terminal identity, the encrypted secure code, the card mode and the four
    ''' endpoint addresses. It creates any column that the file lacks, so RefreshProperty finds the
    ''' value on the next load instead of using its default.
    ''' </summary>
    Public Sub WritePropertyTerminalSetting(ByVal strMerchantID As String, ByVal strMacAddress As String, ByVal strTerminalID As String, ByVal strSecureCode As String, ByVal strINCardMode As String, ByVal strLiveRegistration As String, ByVal strLiveTransaction As String, ByVal strTestRegistration As String, ByVal strTestTransaction As String, ByVal strOtherTransaction As String)

        Dim Fds As New DataSet
        Try
            '//read Property values from XML file



            Fds.ReadXml(SmartClientEmbeddedDB.Instance.DatasetFile)

            With Fds.Tables("AcApplication")

                '//rewrite XML file.
                .Rows(0)("MerchantID") = strMerchantID
                ' MerchantID and MACAddress are written without a column check, so the file must
                ' already have them.
                .Rows(0)("MACAddress") = strMacAddress

                If .Columns("TerminalID") Is Nothing Then
                    ' A newly added column holds DBNull for the existing row until the assignment
                    ' below fills it.
                    Dim TerminalIDColumn As New DataColumn("TerminalID", Type.GetType("System.String"))
                    Fds.Tables("AcApplication").Columns.Add(TerminalIDColumn)
                    .Rows(0)("TerminalID") = strTerminalID
                Else
                    .Rows(0)("TerminalID") = strTerminalID
                End If

                ' The same key and IV that RefreshProperty uses to decrypt SecureCode.
                Dim cSmartAccSecurity As New SmartAccSecurity(SmartAccSecureKey.SmartTripleDesKey, SmartAccSecureKey.SmartTripleDesIV)

                If .Columns("SecureCode") Is Nothing Then
                    Dim SecureCodeColumn As New DataColumn("SecureCode", Type.GetType("System.String"))
                    Fds.Tables("AcApplication").Columns.Add(SecureCodeColumn)
                    ' The code is encrypted before storage; the SecureCode property holds the
                    ' decrypted text only after the reload.
                    .Rows(0)("SecureCode") = cSmartAccSecurity.Encrypt(strSecureCode)
                Else
                    .Rows(0)("SecureCode") = cSmartAccSecurity.Encrypt(strSecureCode)
                End If

                If .Columns("INCardMode") Is Nothing Then
                    Dim INCardModeColumn As New DataColumn("INCardMode", Type.GetType("System.String"))
                    Fds.Tables("AcApplication").Columns.Add(INCardModeColumn)
                    .Rows(0)("INCardMode") = strINCardMode
                Else
                    .Rows(0)("INCardMode") = strINCardMode
                End If

                If .Columns("LiveRegistration") Is Nothing Then
                    Dim LiveRegistrationColumn As New DataColumn("LiveRegistration", Type.GetType("System.String"))
                    Fds.Tables("AcApplication").Columns.Add(LiveRegistrationColumn)
                    .Rows(0)("LiveRegistration") = strLiveRegistration
                Else
                    .Rows(0)("LiveRegistration") = strLiveRegistration
                End If

                If .Columns("LiveTransaction") Is Nothing Then
                    Dim LiveTransactionColumn As New DataColumn("LiveTransaction", Type.GetType("System.String"))
                    Fds.Tables("AcApplication").Columns.Add(LiveTransactionColumn)
                    .Rows(0)("LiveTransaction") = strLiveTransaction
                Else
                    .Rows(0)("LiveTransaction") = strLiveTransaction
                End If

                If .Columns("TestRegistration") Is Nothing Then
                    Dim TestRegistrationColumn As New DataColumn("TestRegistration", Type.GetType("System.String"))
                    Fds.Tables("AcApplication").Columns.Add(TestRegistrationColumn)
                    .Rows(0)("TestRegistration") = strTestRegistration
                Else
                    .Rows(0)("TestRegistration") = strTestRegistration
                End If

                If .Columns("TestTransaction") Is Nothing Then
                    Dim TestTransactionColumn As New DataColumn("TestTransaction", Type.GetType("System.String"))
                    Fds.Tables("AcApplication").Columns.Add(TestTransactionColumn)
                    .Rows(0)("TestTransaction") = strTestTransaction
                Else
                    .Rows(0)("TestTransaction") = strTestTransaction
                End If

                ''IN CARD, THIS PROPERTY ONLY EXCLUSIVE FOR ONE MERCHANT
                If .Columns("OtherTransaction") Is Nothing Then
                    Dim OtherTransactionColumn As New DataColumn("OtherTransaction", Type.GetType("System.String"))
                    Fds.Tables("AcApplication").Columns.Add(OtherTransactionColumn)
                    .Rows(0)("OtherTransaction") = strOtherTransaction
                Else
                    .Rows(0)("OtherTransaction") = strOtherTransaction
                End If

            End With

            '//reset changes back to XML file.
            Fds.AcceptChanges()
            ' The columns added above become part of the file from now on.
            Fds.WriteXml(SmartClientEmbeddedDB.Instance.DatasetFile)

        Catch exp As Exception
            MessageBox.Show(exp.ToString, "WritePropertySynchronizationSetting Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Fds.Dispose()
            ' Reloads so SecureCode, TerminalID and the endpoints reflect the values just written.
            RefreshProperty()
        End Try
    End Sub

    ''' <summary>
    ''' Saves the recurring schedule, customer group and batch size and interval, adding the two
    ''' batch columns if they are missing. The three-argument overload below leaves the batch values
    ''' as they are.
    ''' </summary>
    Public Sub WritePropertySynchronizationSetting(ByVal strRecurringDay As String, ByVal strRecurringTime As String, ByVal strAcCusGroupID As String, ByVal iLimit As Integer, ByVal iInterval As Integer)

        Dim Fds As New DataSet
        Try
            '//read Property values from XML file
            Fds.ReadXml(SmartClientEmbeddedDB.Instance.DatasetFile)

            With Fds.Tables("AcApplication")

                '//rewrite XML file.
                .Rows(0)("RecurringDay") = strRecurringDay
                .Rows(0)("RecurringTime") = strRecurringTime
                .Rows(0)("AcCusGroupID") = strAcCusGroupID

                If .Columns("MemberLimitPerBatch") Is Nothing Then
                    ' The column is created as Int32, but the file is written without a schema, so
                    ' on the next read it comes back as text and RefreshProperty converts it.
                    Dim MemberLimitPerBatchColumn As New DataColumn("MemberLimitPerBatch", Type.GetType("System.Int32"))
                    Fds.Tables("AcApplication").Columns.Add(MemberLimitPerBatchColumn)
                    .Rows(0)("MemberLimitPerBatch") = iLimit
                Else
                    .Rows(0)("MemberLimitPerBatch") = iLimit
                End If

                If .Columns("MemberIntervalPerBatch") Is Nothing Then
                    Dim MemberIntervalPerBatchColumn As New DataColumn("MemberIntervalPerBatch", Type.GetType("System.Int32"))
                    Fds.Tables("AcApplication").Columns.Add(MemberIntervalPerBatchColumn)
                    .Rows(0)("MemberIntervalPerBatch") = iInterval
                Else
                    .Rows(0)("MemberIntervalPerBatch") = iInterval
                End If

            End With

            '//reset changes back to XML file.
            Fds.AcceptChanges()
            Fds.WriteXml(SmartClientEmbeddedDB.Instance.DatasetFile)

        Catch exp As Exception
            MessageBox.Show(exp.ToString, "WritePropertySynchronizationSetting Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Fds.Dispose()
            RefreshProperty()
        End Try
    End Sub

    ''' <summary>
    ''' Writes only the schedule and customer group; the batch columns are neither created nor
    ''' changed, so RefreshProperty keeps its defaults for files that lack them.
    ''' </summary>
    Public Sub WritePropertySynchronizationSetting(ByVal strRecurringDay As String, ByVal strRecurringTime As String, ByVal strAcCusGroupID As String)
        Dim dstEmbeddedDB As New DataSet
        Dim dtbApplication As DataTable

        Try
            ' Reads through Instance.DatasetFile, the same path the other methods use.
            dstEmbeddedDB.ReadXml(Instance.DatasetFile)

            dtbApplication = dstEmbeddedDB.Tables("AcApplication")

            dtbApplication.Rows(0).Item("RecurringDay") = strRecurringDay
            dtbApplication.Rows(0).Item("RecurringTime") = strRecurringTime
            dtbApplication.Rows(0).Item("AcCusGroupID") = strAcCusGroupID

            dtbApplication = Nothing
            dstEmbeddedDB.AcceptChanges()
            dstEmbeddedDB.WriteXml(Instance.DatasetFile)

        Catch eError As Exception
            MessageBox.Show(eError.ToString, "WritePropertySynchronizationSetting Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            dstEmbeddedDB.Dispose()
            ' Reloads all properties from disk, as every write method does.
            RefreshProperty()
            'End of try
        End Try
    End Sub

    ''' <summary>
    ''' Stores the date text exactly as given; no format is applied, so LastProcessDate reads back
    ''' the same string after the reload.
    ''' </summary>
    Public Sub WritePropertyLastProcessDate(ByVal strLastProcessDate As String)
        Dim Fds As New DataSet
        Try
            '//read Property values from XML file
            Fds.ReadXml(SmartClientEmbeddedDB.Instance.DatasetFile)
            With Fds.Tables("AcApplication")
                '//rewrite XML file.
                .Rows(0)("LastProcessDate") = strLastProcessDate
            End With
            '//reset changes back to XML file.
            Fds.AcceptChanges()
            Fds.WriteXml(SmartClientEmbeddedDB.Instance.DatasetFile)
        Catch exp As Exception
            MessageBox.Show(exp.ToString, "WritePropertyLastProcessDate Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Fds.Dispose()
            RefreshProperty()
        End Try
    End Sub

    ''' <summary>
    ''' Stores the date text exactly as given; LastSuccessfulDate reads back the same string after
    ''' the reload.
    ''' </summary>
    Public Sub WritePropertyLastSuccessfulDate(ByVal strLastSuccessfulDate As String)
        Dim Fds As New DataSet
        Try
            '//read Property values from XML file
            Fds.ReadXml(SmartClientEmbeddedDB.Instance.DatasetFile)
            With Fds.Tables("AcApplication")
                '//rewrite XML file.
                .Rows(0)("LastSuccessfulDate") = strLastSuccessfulDate
            End With
            '//reset changes back to XML file.
            Fds.AcceptChanges()
            Fds.WriteXml(SmartClientEmbeddedDB.Instance.DatasetFile)
        Catch exp As Exception
            MessageBox.Show(exp.ToString, "WritePropertyLastSuccessfulDate Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Fds.Dispose()
            RefreshProperty()
        End Try
    End Sub

    ''' <summary>
    ''' Saves the merchant ID together with a MAC address taken from this machine at the time of the
    ''' call, replacing any address stored earlier.
    ''' </summary>
    Public Sub WritePropertyINCardSetting(ByVal strMerchantID As String)
        Dim Fds As New DataSet
        Try
            Dim phy As String = ""
            ' Declared outside the loop, so after Exit For it still refers to the chosen
            ' interface.
            Dim nic As System.Net.NetworkInformation.NetworkInterface = Nothing
            ' Walks interfaces in the order the system returns them and keeps the first one that
            ' reports a hardware address.
            For Each nic In System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces
                ' PhysicalAddress.ToString gives the bytes as hex digits with no separators, so an
                ' empty string means the interface has no hardware address.
                If (nic.GetPhysicalAddress().ToString() <> "") Then
                    phy = nic.GetPhysicalAddress().ToString
                    Exit For
                End If
            Next
            '//read Property values from XML file
            Fds.ReadXml(SmartClientEmbeddedDB.Instance.DatasetFile)
            ' The network lookup runs before the file is read, so its exceptions also reach the
            ' Catch below.
            With Fds.Tables("AcApplication")
                .Rows(0)("MerchantID") = strMerchantID
                ' If no interface qualified, phy is still empty and an empty address is stored.
                .Rows(0)("MACAddress") = phy
            End With
            '//reset changes back to XML file.
            Fds.AcceptChanges()
            Fds.WriteXml(SmartClientEmbeddedDB.Instance.DatasetFile)
        Catch exp As Exception
            MessageBox.Show(exp.ToString, "WritePropertyINCardSetting Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Fds.Dispose()
            ' Reloads so MerchantID and MACAddress reflect the detected values.
            RefreshProperty()
        End Try
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' Every read and write uses Instance.DatasetFile, so setting this on the shared instance
    ''' redirects all later loads and saves.
    ''' </summary>
    Public Property DatasetFile() As String
        Get
            Return FDatasetFile
        End Get
        Set(ByVal value As String)
            FDatasetFile = value
        End Set
    End Property

    Private FLastAcServerConnectionName As String
    Public Property LastAcServerConnectionName() As String
        Get
            Return FLastAcServerConnectionName
        End Get
        Set(ByVal value As String)
            FLastAcServerConnectionName = value
        End Set
    End Property

    Private FIsRememberLastLogin As Boolean
    ''' <summary>
    ''' Set by RefreshProperty to True only when the stored flag is exactly "Y".
    ''' </summary>
    Public Property IsRememberLastLogin() As Boolean
        Get
            Return FIsRememberLastLogin
        End Get
        Set(ByVal value As Boolean)
            FIsRememberLastLogin = value
        End Set
    End Property

    Private FLastUserName As String
    Public Property LastUserName() As String
        Get
            Return FLastUserName
        End Get
        Set(ByVal value As String)
            FLastUserName = value
        End Set
    End Property

    Private FLastPassword As String
    ''' <summary>
    ''' Holds the plain-text password after RefreshProperty; the file holds the encrypted form.
    ''' </summary>
    Public Property LastPassword() As String
        Get
            Return FLastPassword
        End Get
        Set(ByVal value As String)
            FLastPassword = value
        End Set
    End Property

    Private FLastDatabaseName As String
    Public Property LastDatabaseName() As String
        Get
            Return FLastDatabaseName
        End Get
        Set(ByVal value As String)
            FLastDatabaseName = value
        End Set
    End Property

    Private FEnableLogFile As String
    ''' <summary>
    ''' Kept as the raw stored string; no parsing into a Boolean is done here.
    ''' </summary>
    Public Property EnableLogFile() As String
        Get
            Return FEnableLogFile
        End Get
        Set(ByVal value As String)
            FEnableLogFile = value
        End Set
    End Property

    Private FMACAddress As String
    Public Property MACAddress() As String
        Get
            Return FMACAddress
        End Get
        Set(ByVal value As String)
            FMACAddress = value
        End Set
    End Property

    Private FAcServerConnectionName As String
    Public Property AcServerConnectionName() As String
        Get
            Return FAcServerConnectionName
        End Get
        Set(ByVal value As String)
            FAcServerConnectionName = value
        End Set
    End Property


    Private FAcServerIPHost As String
    Public Property AcServerIPHost() As String
        Get
            Return FAcServerIPHost
        End Get
        Set(ByVal value As String)
            FAcServerIPHost = value
        End Set
    End Property

    Private FAcServerPort As String
    Public Property AcServerPort() As String
        Get
            Return FAcServerPort
        End Get
        Set(ByVal value As String)
            FAcServerPort = value
        End Set
    End Property

    Private FAcServerSequenceNo As Integer
    ''' <summary>
    ''' The property is typed String while the field is Integer, so VB converts the value on each
    ''' get and set; setting text that is not a number throws.
    ''' </summary>
    Public Property AcServerSequenceNo() As String
        Get
            Return FAcServerSequenceNo
        End Get
        Set(ByVal value As String)
            FAcServerSequenceNo = value
        End Set
    End Property

    Private FAcServerProtocol As String
    Public Property AcServerProtocol() As String
        Get
            Return FAcServerProtocol
        End Get
        Set(ByVal value As String)
            FAcServerProtocol = value
        End Set
    End Property

    Private FRecurringDay As String
    Public Property RecurringDay() As String
        Get
            Return FRecurringDay
        End Get
        Set(ByVal value As String)
            FRecurringDay = value
        End Set
    End Property

    Private FRecurringTime As String
    Public Property RecurringTime() As String
        Get
            Return FRecurringTime
        End Get
        Set(ByVal value As String)
            FRecurringTime = value
        End Set
    End Property

    Private FLastProcessDate As String
    Public Property LastProcessDate() As String
        Get
            Return FLastProcessDate
        End Get
        Set(ByVal value As String)
            FLastProcessDate = value
        End Set
    End Property

    Private FAcCusGroupID As String
    Public Property AcCusGroupID() As String
        Get
            Return FAcCusGroupID
        End Get
        Set(ByVal value As String)
            FAcCusGroupID = value
        End Set
    End Property

    Private FLastSuccessfulDate As String
    Public Property LastSuccessfulDate() As String
        Get
            Return FLastSuccessfulDate
        End Get
        Set(ByVal value As String)
            FLastSuccessfulDate = value
        End Set
    End Property

    Private FMerchantID As String
    Public Property MerchantID() As String
        Get
            Return FMerchantID
        End Get
        Set(value As String)
            FMerchantID = value
        End Set
    End Property

    Private FTerminalID As String
    Public Property TerminalID() As String
        Get
            Return FTerminalID
        End Get
        Set(value As String)
            FTerminalID = value
        End Set
    End Property

    Private FSecureCode As String
    ''' <summary>
    ''' Holds the decrypted code after RefreshProperty, or an empty string when the file has no
    ''' SecureCode column.
    ''' </summary>
    Public Property SecureCode() As String
        Get
            Return FSecureCode
        End Get
        Set(value As String)
            FSecureCode = value
        End Set
    End Property

    Private FINCardMode As String
    ''' <summary>
    ''' RefreshProperty sets "1" when the file has no INCardMode column.
    ''' </summary>
    Public Property INCardMode() As String
        Get
            Return FINCardMode
        End Get
        Set(value As String)
            FINCardMode = value
        End Set
    End Property

    Private FLiveRegistration As String
    Public Property LiveRegistration() As String
        Get
            Return FLiveRegistration
        End Get
        Set(value As String)
            FLiveRegistration = value
        End Set
    End Property

    Private FLiveTransaction As String
    Public Property LiveTransaction() As String
        Get
            Return FLiveTransaction
        End Get
        Set(value As String)
            FLiveTransaction = value
        End Set
    End Property

    Private FTestRegistration As String
    Public Property TestRegistration() As String
        Get
            Return FTestRegistration
        End Get
        Set(value As String)
            FTestRegistration = value
        End Set
    End Property

    Private FTestTransaction As String
    Public Property TestTransaction() As String
        Get
            Return FTestTransaction
        End Get
        Set(value As String)
            FTestTransaction = value
        End Set
    End Property

    Private FOtherTransaction As String
    Public Property OtherTransaction() As String
        Get
            Return FOtherTransaction
        End Get
        Set(value As String)
            FOtherTransaction = value
        End Set
    End Property

    ''' <summary>
    ''' RefreshProperty sets 1000 when the file has no MemberLimitPerBatch column.
    ''' </summary>
    Private FMemberLimitPerBatch As Integer
    Public Property MemberLimitPerBatch() As Integer
        Get
            Return FMemberLimitPerBatch
        End Get
        Set(ByVal value As Integer)
            FMemberLimitPerBatch = value
        End Set
    End Property

    ''' <summary>
    ''' RefreshProperty sets 100 when the file has no MemberIntervalPerBatch column.
    ''' </summary>
    Private FMemberIntervalPerBatch As Integer
    Public Property MemberIntervalPerBatch() As Integer
        Get
            Return FMemberIntervalPerBatch
        End Get
        Set(ByVal value As Integer)
            FMemberIntervalPerBatch = value
        End Set
    End Property


#End Region

#Region "Functions"

    ''' <summary>
    ''' Stores the updater path in AcApplication row 0 and creates the column on first use.
    ''' </summary>
    Public Sub UpdateSmartUpdaterPath(ByVal strSmartUpdaterPath As String)
        Dim Fds As New DataSet
        Try
            Fds.ReadXml(Instance.DatasetFile)

            If Not Fds.Tables("AcApplication").Columns.Contains("SmartUpdaterPath") Then
                ' Adding a column by name alone makes it a String column.
                Fds.Tables("AcApplication").Columns.Add("SmartUpdaterPath")
            End If

            '//rewrite XML file.
            Fds.Tables("AcApplication").Rows(0)("SmartUpdaterPath") = strSmartUpdaterPath
            ' The write below saves the new column and value along with the rest of the file.
            Fds.AcceptChanges()

            Fds.WriteXml(Instance.DatasetFile)

        Catch exp As Exception
            MessageBox.Show(exp.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            Fds.Dispose()
            ' Reloads all properties, though none of them maps to this column; the path is read
            ' back only through retrieveSmartUpdaterPath.
            RefreshProperty()
        End Try
    End Sub

    ''' <summary>
    ''' Turns a stored password into plain text. An empty or missing value gives an empty string. A
    ''' value that fails to decrypt is returned as it is, so stored plain text keeps working.
    ''' </summary>
    Private Function ReadStoredPassword(ByVal strStored As String) As String
        If String.IsNullOrEmpty(strStored) Then
            Return String.Empty
        End If
        ' The bare Catch treats any failure as plain text, so RefreshProperty never stops on the
        ' password column.
        Try
            Dim cSmartAccSecurity As New SmartAccSecurity(SmartAccSecureKey.SmartTripleDesKey, SmartAccSecureKey.SmartTripleDesIV)
            Return cSmartAccSecurity.Decrypt(strStored)
        Catch
            '// value written before encryption was applied
            Return strStored
        End Try
    End Function

    ''' <summary>
    ''' Reads the updater path directly from the file, not from a property. It returns an empty
    ''' string when the file, table, row or column is missing.
    ''' </summary>
    Public Function retrieveSmartUpdaterPath() As String
        Dim Fds As New DataSet
        Dim strSmartUpdaterPath As String = String.Empty
        Try
            Fds.ReadXml(Instance.DatasetFile)
            ' Uses a fresh read, so the result matches the file even if RefreshProperty has not
            ' run.
            strSmartUpdaterPath = Fds.Tables("AcApplication").Rows(0)("SmartUpdaterPath").ToString
        Catch
            ' Finally still disposes the DataSet before this return completes.
            Return String.Empty
        Finally
            Fds.Dispose()
        End Try
        ' A column that exists but is blank also gives an empty string, the same result as a
        ' missing column.
        Return strSmartUpdaterPath
    End Function

#End Region

End Class
