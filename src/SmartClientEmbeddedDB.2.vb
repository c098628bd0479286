' Keeps the client's settings in an XML file of DataSet tables beside the executable and mirrors
' them into properties of one shared object. Callers get that object from Instance, which builds
' it once and fixes the file path. RefreshProperty loads row 0 of the AcApplication and
' AcServerConnection tables into the properties. On load it decrypts the stored password and
' secure code and fills defaults for columns that older files lack. Each writer rereads the whole
' file, edits row 0, writes it back and then calls RefreshProperty, so the properties follow the
' file after every write. Errors are shown in a message box and are not thrown to the caller.
Imports System.IO
Imports SmartAccLibrary
Imports SmartAccLibrary.SmartAcc.Security


''' <summary>
''' Holds no settings until RefreshProperty runs. Until then every String property is Nothing,
''' IsRememberLastLogin is False and the sequence number is 0.
''' </summary>
Public Class SmartClientEmbeddedDB

#Region "Variable & Instance"
    ''' <summary>
    ''' The single shared object. It stays Nothing until the first call to Instance.
    ''' </summary>
    Protected Shared FInstance As SmartClientEmbeddedDB
    ''' <summary>
    ''' Protected so outside code can't build a second object and must go through Instance. It only
    ''' sets the path and reads nothing from disk.
    ''' </summary>
    Protected Sub New()
        ' Joins the application folder, the fixed file name and ".dat". The file therefore always
        ' sits beside the running program, whatever the working directory is.
        FDatasetFile = String.Format("{0}\{1}{2}", My.Application.Info.DirectoryPath, "SmartINCardFileIntegration", ".dat")
    End Sub

    ''' <summary>
    ''' Creates the object on the first call and returns that same object on every later call. It
    ''' does not call RefreshProperty, so callers must load the settings themselves.
    ''' </summary>
    Public Shared Function Instance() As SmartClientEmbeddedDB
        If (FInstance Is Nothing) Then
            FInstance = New SmartClientEmbeddedDB
        End If
        Return FInstance
    End Function

    ''' <summary>
    ''' Reloads every property from the file. Required columns are read directly. If the file,
    ''' table, row 0 or one of those columns is missing, the exception ends the load at that point
    ''' and later properties keep their earlier values.
    ''' </summary>
    Public Sub RefreshProperty()
        Dim dstEmbeddedDB As New DataSet
        Dim dtbApplication As DataTable
        Dim dtbServerConnection As DataTable

        Try
            ' No schema is supplied, so ReadXml infers tables and columns from the elements and
            ' every column comes back as text. That is why values are taken through ToString or
            ' converted.
            dstEmbeddedDB.ReadXml(Instance.DatasetFile)

            dtbApplication = dstEmbeddedDB.Tables("AcApplication")
            Me.LastAcServerConnectionName = dtbApplication.Rows(0).Item("LastAcServerConnectionName").ToString
            ' Only the exact, case-sensitive text "Y" gives True. "y", "N", an empty cell or
            ' DBNull (whose ToString is empty) all give False.
            Me.IsRememberLastLogin = dtbApplication.Rows(0).Item("RememberLastLogin").ToString.Equals("Y")
            Me.LastUserName = dtbApplication.Rows(0).Item("LastUserName").ToString
            ' The cell holds the text encrypted by WritePropertyServerConnectionDetail.
            ' ReadStoredPassword turns it back into plain text.
            Me.LastPassword = ReadStoredPassword(dtbApplication.Rows(0).Item("LastPassword").ToString)
            Me.LastDatabaseName = dtbApplication.Rows(0).Item("LastDatabaseName").ToString
            Me.EnableLogFile = dtbApplication.Rows(0).Item("EnableLogFile").ToString
            Me.MACAddress = dtbApplication.Rows(0).Item("MACAddress").ToString
            Me.RecurringDay = dtbApplication.Rows(0).Item("RecurringDay").ToString
            Me.RecurringTime = dtbApplication.Rows(0).Item("RecurringTime").ToString
            Me.LastProcessDate = dtbApplication.Rows(0).Item("LastProcessDate").ToString
            Me.AcCusGroupID = dtbApplication.Rows(0).Item("AcCusGroupID").ToString
            Me.LastSuccessfulDate = dtbApplication.Rows(0).Item("LastSuccessfulDate").ToString
            Me.MerchantID = dtbApplication.Rows(0).Item("MerchantID").ToString

            ' TerminalID and the columns after it may be absent in files that
            ' WritePropertyTerminalSetting has never saved. Each one is probed first and given a
            ' fallback instead of failing.
            If dtbApplication.Columns("TerminalID") IsNot Nothing Then
                Me.TerminalID = dtbApplication.Rows(0).Item("TerminalID")
            Else
                Me.TerminalID = String.Empty
            End If

            ' The key and IV constants must match those used for encryption in
            ' WritePropertyTerminalSetting. Otherwise stored codes can't be read back.
            Dim objSecurity As New SmartAccSecurity(SmartAccSecureKey.SmartTripleDesKey, SmartAccSecureKey.SmartTripleDesIV)
            If dtbApplication.Columns("SecureCode") IsNot Nothing Then
                ' Unlike ReadStoredPassword, there is no catch here. Any exception from Decrypt
                ' ends the load and skips every field below it, including the server connection.
                Me.SecureCode = objSecurity.Decrypt(dtbApplication.Rows(0).Item("SecureCode"))
            Else
                Me.SecureCode = String.Empty
            End If

            If dtbApplication.Columns("INCardMode") IsNot Nothing Then
                Me.INCardMode = dtbApplication.Rows(0).Item("INCardMode")
            Else
                ' Files without this column behave as mode "1".
                Me.INCardMode = "1"
            End If

            ' These fallback endpoints apply only while the file lacks the column. Once
            ' WritePropertyTerminalSetting has written the columns, the file's values are used
            ' even if empty.
            If dtbApplication.Columns("LiveRegistration") IsNot Nothing Then
                Me.LiveRegistration = dtbApplication.Rows(0).Item("LiveRegistration")
            Else
                Me.LiveRegistration = "https://www.incard-gateway.example/incard/prod/api/INMember.php"
            End If

            If dtbApplication.Columns("LiveTransaction") IsNot Nothing Then
                Me.LiveTransaction = dtbApplication.Rows(0).Item("LiveTransaction")
            Else
                Me.LiveTransaction = "https://www.incard-gateway.example/incard/prod/api/INTransact.php"
            End If

            If dtbApplication.Columns("TestRegistration") IsNot Nothing Then
                Me.TestRegistration = dtbApplication.Rows(0).Item("TestRegistration")
            Else
                Me.TestRegistration = "https://www.incard-gateway.example/incard/dev/api/INMember.php"
            End If

            If dtbApplication.Columns("TestTransaction") IsNot Nothing Then
                Me.TestTransaction = dtbApplication.Rows(0).Item("TestTransaction")
            Else
                Me.TestTransaction = "https://www.incard-gateway.example/incard/dev/api/INTransact.php"
            End If

            If dtbApplication.Columns("OtherTransaction") IsNot Nothing Then
                Me.OtherTransaction = dtbApplication.Rows(0).Item("OtherTransaction")
            Else
                Me.OtherTransaction = "https://www.pos-partner.example/store/api/pos/PosTransact.php"
            End If

            dtbApplication = Nothing

            ' Server connection details live in a separate table and are also read from row 0
            ' only. Any further rows are ignored.
            dtbServerConnection = dstEmbeddedDB.Tables("AcServerConnection")
            Me.AcServerConnectionName = dtbServerConnection.Rows(0).Item("AcServerConnectionName").ToString
            Me.AcServerIPHost = dtbServerConnection.Rows(0).Item("AcServerIPHost").ToString
            Me.AcServerPort = dtbServerConnection.Rows(0).Item("AcServerPort").ToString
            ' Converted to a number on read; for example, a stored "0" becomes 0. An empty or
            ' non-numeric cell throws here and leaves AcServerProtocol unloaded.
            Me.AcServerSequenceNo = Convert.ToInt32(dtbServerConnection.Rows(0).Item("AcServerSequenceNo"))
            Me.AcServerProtocol = dtbServerConnection.Rows(0).Item("AcServerProtocol").ToString
            dtbServerConnection = Nothing

        Catch eError As Exception
            ' The full exception text, stack trace included, is shown to the user. Nothing is
            ' rethrown, so a caller can't tell a failed load from a good one.
            MessageBox.Show(eError.ToString, "RefreshProperty Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            dstEmbeddedDB.Dispose()
            'End of try
        End Try
    End Sub

    ''' <summary>
    ''' Returns null or empty input unchanged and otherwise the decrypted text. If decryption
    ''' throws, the stored text itself is returned, so a value kept unencrypted still loads as it
    ''' is.
    ''' </summary>
    Private Function ReadStoredPassword(ByVal strStored As String) As String
        If String.IsNullOrEmpty(strStored) Then
            Return strStored
        End If
        Try
            Dim objSecurity As New SmartAccSecurity(SmartAccSecureKey.SmartTripleDesKey, SmartAccSecureKey.SmartTripleDesIV)
            Return objSecurity.Decrypt(strStored)
        Catch
            Return strStored
        End Try
    End Function

    ' *** start 14/10/2020 ***********************************   
    Public Sub WritePropertyServerConnectionDetail(ByVal strLasbradaVikAcServerConnectionName As String, ByVal strLastDatabaseName As String, ByVal strUserName As String, ByVal strPassword As String, ByVal strEnableLogFile As String)
        ' Saves the last-used login. The file is read fresh, so cells this method does not touch
        ' keep what is on disk, not what the properties hold.
        Dim dstEmbeddedDB As New DataSet
        Dim dtbApplication As DataTable

        Try
            dstEmbeddedDB.ReadXml(Instance.DatasetFile)

            dtbApplication = dstEmbeddedDB.Tables("AcApplication")

            dtbApplication.Rows(0).Item("LastAcServerConnectionName") = strLasbradaVikAcServerConnectionName
            dtbApplication.Rows(0).Item("LastDatabaseName") = strLastDatabaseName
            ' Saving a login always switches remembering on; nothing in this method turns it off.
            dtbApplication.Rows(0).Item("RememberLastLogin") = "Y"
            dtbApplication.Rows(0).Item("LastUserName") = strUserName
            Dim objSecurity As New SmartAccSecurity(SmartAccSecureKey.SmartTripleDesKey, SmartAccSecureKey.SmartTripleDesIV)
            ' Encrypted here and decrypted again by ReadStoredPassword during the reload in
            ' Finally. Both sides must use the same key and IV.
            dtbApplication.Rows(0).Item("LastPassword") = objSecurity.Encrypt(strPassword)
            dtbApplication.Rows(0).Item("EnableLogFile") = strEnableLogFile

            dtbApplication = Nothing
            ' Commits the row edits before the set is serialized back over the same file.
            dstEmbeddedDB.AcceptChanges()
            dstEmbeddedDB.WriteXml(Instance.DatasetFile)

        Catch eError As Exception
            MessageBox.Show(eError.ToString, "WritePropertyServerConnectionDetail Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            dstEmbeddedDB.Dispose()
            ' Placed in Finally so the properties reload whether the write succeeded or its error
            ' was shown. After a failure they mirror the unchanged file.
            RefreshProperty()
            'End of try
        End Try
    End Sub
    ' *** end 14/10/2020 ***********************************

    ' *** start 26/09/2020 ***********************************
    Public Sub WritePropertyServerRegisterDetail(ByVal strAcServerConnectionName As String, ByVal strAcServerProtocol As String, ByVal strAcServerIPHost As String, ByVal strAcServerPort As String)
        ' Overwrites the single server connection row. The parameters come in the order name,
        ' protocol, host, port, which differs from the order the columns are set below.
        Dim dstEmbeddedDB As New DataSet
        Dim dtbServerConnection As DataTable

        Try
            dstEmbeddedDB.ReadXml(Instance.DatasetFile)

            dtbServerConnection = dstEmbeddedDB.Tables("AcServerConnection")
            dtbServerConnection.Rows(0).Item("AcServerConnectionName") = strAcServerConnectionName
            dtbServerConnection.Rows(0).Item("AcServerIPHost") = strAcServerIPHost
            dtbServerConnection.Rows(0).Item("AcServerPort") = strAcServerPort
            ' Every new registration restarts the sequence at 0, which RefreshProperty then reads
            ' back as the integer 0.
            dtbServerConnection.Rows(0).Item("AcServerSequenceNo") = 0
            dtbServerConnection.Rows(0).Item("AcServerProtocol") = strAcServerProtocol
            dtbServerConnection = Nothing
            dstEmbeddedDB.AcceptChanges()
            dstEmbeddedDB.WriteXml(Instance.DatasetFile)
        Catch eError As Exception
            MessageBox.Show(eError.ToString, "WritePropertyServerRegisterDetail Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            dstEmbeddedDB.Dispose()
            RefreshProperty()
        End Try

    End Sub
    ' *** end 26/09/2020 ***********************************

    ' *** start 11/2/2021 ***********************************

    Public Sub WritePropertyTerminalSetting(ByVal strMerchantID As String, ByVal strMacAddress As String, ByVal strTerminalID As String, ByVal strSecureCode As String, ByVal strINCardMode As String, ByVal strLiveRegistration As String, ByVal strLiveTransaction As String, ByVal strTestRegistration As String, ByVal strTestTransaction As String, ByVal strOtherTransaction As String)
        ' Saves the terminal and gateway settings. Each optional column is created as a String
        ' column on first save. A file written before these settings existed gains them here, and
        ' RefreshProperty stops using its fallbacks from then on.
        Dim dstEmbeddedDB As New DataSet
        Dim dtbApplication As DataTable

        Try
            dstEmbeddedDB.ReadXml(Instance.DatasetFile)
            dtbApplication = dstEmbeddedDB.Tables("AcApplication")

            dtbApplication.Rows(0).Item("MerchantID") = strMerchantID
            dtbApplication.Rows(0).Item("MACAddress") = strMacAddress

            Dim defTerminalID As DataColumn
            ' The column must exist before Rows(0).Item can be assigned by name, because assigning
            ' to a missing column throws.
            If dtbApplication.Columns("TerminalID") Is Nothing Then
                defTerminalID = New DataColumn("TerminalID", System.Type.GetType("System.String"))
                dstEmbeddedDB.Tables("AcApplication").Columns.Add(defTerminalID)
                dtbApplication.Rows(0).Item("TerminalID") = strTerminalID
            Else
                dtbApplication.Rows(0).Item("TerminalID") = strTerminalID
            End If

            ' SecureCode is the only setting in this method stored encrypted. RefreshProperty
            ' decrypts it with the same key and IV.
            Dim objSecurity As New SmartAccSecurity(SmartAccSecureKey.SmartTripleDesKey, SmartAccSecureKey.SmartTripleDesIV)
            Dim defSecureCode As DataColumn
            If dtbApplication.Columns("SecureCode") Is Nothing Then
                defSecureCode = New DataColumn("SecureCode", System.Type.GetType("System.String"))
                dstEmbeddedDB.Tables("AcApplication").Columns.Add(defSecureCode)
                dtbApplication.Rows(0).Item("SecureCode") = objSecurity.Encrypt(strSecureCode)
            Else
                dtbApplication.Rows(0).Item("SecureCode") = objSecurity.Encrypt(strSecureCode)
            End If

            Dim defINCardMode As DataColumn
            If dtbApplication.Columns("INCardMode") Is Nothing Then
                defINCardMode = New DataColumn("INCardMode", System.Type.GetType("System.String"))
                dstEmbeddedDB.Tables("AcApplication").Columns.Add(defINCardMode)
                dtbApplication.Rows(0).Item("INCardMode") = strINCardMode

            Else
                dtbApplication.Rows(0).Item("INCardMode") = strINCardMode

            End If

            Dim defLiveRegistration As DataColumn
            If dtbApplication.Columns("LiveRegistration") Is Nothing Then
                defLiveRegistration = New DataColumn("LiveRegistration", System.Type.GetType("System.String"))
                dstEmbeddedDB.Tables("AcApplication").Columns.Add(defLiveRegistration)
                dtbApplication.Rows(0).Item("LiveRegistration") = strLiveRegistration
            Else
                dtbApplication.Rows(0).Item("LiveRegistration") = strLiveRegistration
            End If

            Dim defLiveTransaction As DataColumn
            If dtbApplication.Columns("LiveTransaction") Is Nothing Then
                defLiveTransaction = New DataColumn("LiveTransaction", System.Type.GetType("System.String"))
                dstEmbeddedDB.Tables("AcApplication").Columns.Add(defLiveTransaction)
                dtbApplication.Rows(0).Item("LiveTransaction") = strLiveTransaction
            Else
                dtbApplication.Rows(0).Item("LiveTransaction") = strLiveTransaction
            End If

            Dim defTestRegistration As DataColumn
            If dtbApplication.Columns("TestRegistration") Is Nothing Then
                defTestRegistration = New DataColumn("TestRegistration", System.Type.GetType("System.String"))
                dstEmbeddedDB.Tables("AcApplication").Columns.Add(defTestRegistration)
                dtbApplication.Rows(0).Item("TestRegistration") = strTestRegistration
            Else
                dtbApplication.Rows(0).Item("TestRegistration") = strTestRegistration
            End If

            Dim defTestTransaction As DataColumn
            If dtbApplication.Columns("TestTransaction") Is Nothing Then
                defTestTransaction = New DataColumn("TestTransaction", System.Type.GetType("System.String"))
                dstEmbeddedDB.Tables("AcApplication").Columns.Add(defTestTransaction)
                dtbApplication.Rows(0).Item("TestTransaction") = strTestTransaction
            Else
                dtbApplication.Rows(0).Item("TestTransaction") = strTestTransaction
            End If

            Dim defOtherTransaction As DataColumn
            If dtbApplication.Columns("OtherTransaction") Is Nothing Then
                defOtherTransaction = New DataColumn("OtherTransaction", System.Type.GetType("System.String"))
                dstEmbeddedDB.Tables("AcApplication").Columns.Add(defOtherTransaction)
                dtbApplication.Rows(0).Item("OtherTransaction") = strOtherTransaction
            Else
                dtbApplication.Rows(0).Item("OtherTransaction") = strOtherTransaction
            End If

            dtbApplication = Nothing
            dstEmbeddedDB.AcceptChanges()
            ' Only data is written, without a schema. On the next ReadXml the columns are inferred
            ' again from the elements, so added columns survive as long as row 0 holds a value in
            ' them.
            dstEmbeddedDB.WriteXml(Instance.DatasetFile)

        Catch eError As Exception
            MessageBox.Show(eError.ToString, "WritePropertySynchronizationSetting Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            dstEmbeddedDB.Dispose()
            RefreshProperty()
            'End of try
        End Try
    End Sub

    ' *** end 11/2/2021 ***********************************

    ' *** start 9/11/2020 ***********************************

    Public Sub WritePropertyLastProcessDate(ByVal strLastProcessDate As String)
        ' Stores the string exactly as given. Its format is up to the caller, and RefreshProperty
        ' returns it unchanged.
        Dim dstEmbeddedDB As New DataSet
        Dim dtbApplication As DataTable

        Try
            dstEmbeddedDB.ReadXml(Instance.DatasetFile)

            dtbApplication = dstEmbeddedDB.Tables("AcApplication")

            dtbApplication.Rows(0).Item("LastProcessDate") = strLastProcessDate

            dtbApplication = Nothing
            dstEmbeddedDB.AcceptChanges()
            dstEmbeddedDB.WriteXml(Instance.DatasetFile)

        Catch eError As Exception
            MessageBox.Show(eError.ToString, "WritePropertyLastProcessDate Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            dstEmbeddedDB.Dispose()
            RefreshProperty()
            'End of try
        End Try
    End Sub

    ''' <summary>
    ''' Same read, edit, write and reload cycle as WritePropertyLastProcessDate, applied to the
    ''' LastSuccessfulDate cell only.
    ''' </summary>
    Public Sub WritePropertyLastSuccessfulDate(ByVal strLastSuccessfulDate As String)
        Dim dstEmbeddedDB As New DataSet
        Dim dtbApplication As DataTable

        Try
            dstEmbeddedDB.ReadXml(Instance.DatasetFile)

            dtbApplication = dstEmbeddedDB.Tables("AcApplication")

            dtbApplication.Rows(0).Item("LastSuccessfulDate") = strLastSuccessfulDate

            dtbApplication = Nothing
            dstEmbeddedDB.AcceptChanges()
            dstEmbeddedDB.WriteXml(Instance.DatasetFile)

        Catch eError As Exception
            MessageBox.Show(eError.ToString, "WritePropertyLastSuccessfulDate Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            dstEmbeddedDB.Dispose()
            RefreshProperty()
            'End of try
        End Try
    End Sub
    ' *** end 9/11/2020 ***********************************

    ' *** start 28/04/2022 ***********************************
    Public Sub WritePropertyINCardSetting(ByVal strMerchantID As String)
        ' Stores the merchant ID together with a MAC address that is picked from this machine
        ' here, not supplied by the caller.
        Dim dstEmbeddedDB As New DataSet
        Dim dtbApplication As DataTable
        Dim nicInterface As System.Net.NetworkInformation.NetworkInterface = Nothing
        Dim strMACAddress As String = ""

        Try

            Dim ifaces As System.Net.NetworkInformation.NetworkInterface() = System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces
            ' Takes the first interface, in the order the system lists them, whose physical
            ' address text is non-empty. PhysicalAddress.ToString gives bare hex digits, so a
            ' six-byte address becomes 12 characters. If no interface qualifies, an empty string
            ' is saved.
            For i As Integer = 0 To ifaces.Length - 1
                nicInterface = ifaces(i)

                If Not nicInterface.GetPhysicalAddress.ToString = "" Then
                    strMACAddress = nicInterface.GetPhysicalAddress.ToString
                    Exit For
                End If
            Next

            ' Interfaces are scanned before the file is read, so a failure in the scan leaves the
            ' file untouched.
            dstEmbeddedDB.ReadXml(Instance.DatasetFile)

            dtbApplication = dstEmbeddedDB.Tables("AcApplication")

            dtbApplication.Rows(0).Item("MerchantID") = strMerchantID
            dtbApplication.Rows(0).Item("MACAddress") = strMACAddress

            dtbApplication = Nothing
            dstEmbeddedDB.AcceptChanges()
            dstEmbeddedDB.WriteXml(Instance.DatasetFile)

        Catch eError As Exception
            MessageBox.Show(eError.ToString, "WritePropertyINCardSetting Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            dstEmbeddedDB.Dispose()
            RefreshProperty()
            'End of try
        End Try
    End Sub


#End Region

#Region "Automatically Start Smart INCard File Integration Service"
    ''' <summary>
    ''' Saves the path and first adds a SmartUpdaterPath column if the file lacks one. Columns.Add
    ''' with only a name creates a String column.
    ''' </summary>
    Public Sub UpdateSmartUpdaterPath(ByVal strSmartUpdaterPath As String)
        Dim dstEmbeddedDB As New DataSet
        Dim dtbApplication As DataTable
        Try
            dstEmbeddedDB.ReadXml(Instance.DatasetFile)

            dtbApplication = dstEmbeddedDB.Tables("AcApplication")
            If dtbApplication.Columns.Contains("SmartUpdaterPath") = False Then
                dtbApplication.Columns.Add("SmartUpdaterPath")
            End If

            dtbApplication.Rows(0).Item("SmartUpdaterPath") = strSmartUpdaterPath

            dstEmbeddedDB.AcceptChanges()
            dstEmbeddedDB.WriteXml(Instance.DatasetFile)

        Catch eError As Exception
            MessageBox.Show(eError.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            dstEmbeddedDB.Dispose()
            ' No property holds this path, yet RefreshProperty still runs as in the other writers.
            ' retrieveSmartUpdaterPath reads the path from the file instead.
            RefreshProperty()
            'End of try
        End Try
    End Sub

    ''' <summary>
    ''' Reads the path straight from the file on each call. Any failure returns an empty string
    ''' without a message box, including a file that never had the column. A DBNull cell also gives
    ''' empty text through ToString.
    ''' </summary>
    Public Function retrieveSmartUpdaterPath() As String
        Dim dstEmbeddedDB As New DataSet
        Dim strSmartUpdaterPath As String = String.Empty
        Try

            dstEmbeddedDB.ReadXml(Instance.DatasetFile)
            strSmartUpdaterPath = dstEmbeddedDB.Tables("AcApplication").Rows(0).Item("SmartUpdaterPath").ToString

            Return strSmartUpdaterPath
        Catch eError As Exception
            Return String.Empty
        Finally
            dstEmbeddedDB.Dispose()
            'End of try
        End Try

    End Function
#End Region

#Region "Property Definitions"
    ''' <summary>
    ''' Path of the settings file, set by the constructor. All the readers and writers use the value
    ''' on the shared instance, so changing it redirects every later load and save.
    ''' </summary>
    Private FDatasetFile As String
    Public Property DatasetFile() As String
        Get
            Return FDatasetFile
        End Get
        Set(ByVal Value As String)
            FDatasetFile = Value
        End Set
    End Property

    Private FLastAcServerConnectionName As String
    Public Property LastAcServerConnectionName() As String
        Get
            Return FLastAcServerConnectionName
        End Get
        Set(ByVal Value As String)
            FLastAcServerConnectionName = Value
        End Set
    End Property

    ''' <summary>
    ''' Set during a load; True only when the file held exactly "Y".
    ''' </summary>
    Private FIsRememberLastLogin As Boolean
    Public Property IsRememberLastLogin() As Boolean
        Get
            Return FIsRememberLastLogin
        End Get
        Set(ByVal Value As Boolean)
            FIsRememberLastLogin = Value
        End Set
    End Property

    Private FLastUserName As String
    Public Property LastUserName() As String
        Get
            Return FLastUserName
        End Get
        Set(ByVal Value As String)
            FLastUserName = Value
        End Set
    End Property

    ''' <summary>
    ''' After a load this holds the decrypted password, not the encrypted text from the file.
    ''' </summary>
    Private FLastPassword As String
    Public Property LastPassword() As String
        Get
            Return FLastPassword
        End Get
        Set(ByVal Value As String)
            FLastPassword = Value
        End Set
    End Property

    Private FLastDatabaseName As String
    Public Property LastDatabaseName() As String
        Get
            Return FLastDatabaseName
        End Get
        Set(ByVal Value As String)
            FLastDatabaseName = Value
        End Set
    End Property

    Private FEnableLogFile As String
    Public Property EnableLogFile() As String
        Get
            Return FEnableLogFile
        End Get
        Set(ByVal Value As String)
            FEnableLogFile = Value
        End Set
    End Property

    Private FMACAddress As String
    Public Property MACAddress() As String
        Get
            Return FMACAddress
        End Get
        Set(ByVal Value As String)
            FMACAddress = Value
        End Set
    End Property

    Private FRecurringDay As String
    Public Property RecurringDay() As String
        Get
            Return FRecurringDay
        End Get
        Set(ByVal Value As String)
            FRecurringDay = Value
        End Set
    End Property

    Private FRecurringTime As String
    Public Property RecurringTime() As String
        Get
            Return FRecurringTime
        End Get
        Set(ByVal Value As String)
            FRecurringTime = Value
        End Set
    End Property

    Private FLastProcessDate As String
    Public Property LastProcessDate() As String
        Get
            Return FLastProcessDate
        End Get
        Set(ByVal Value As String)
            FLastProcessDate = Value
        End Set
    End Property

    Private FAcCusGroupID As String
    Public Property AcCusGroupID() As String
        Get
            Return FAcCusGroupID
        End Get
        Set(ByVal Value As String)
            FAcCusGroupID = Value
        End Set
    End Property

    Private FLastSuccessfulDate As String
    Public Property LastSuccessfulDate() As String
        Get
            Return FLastSuccessfulDate
        End Get
        Set(ByVal Value As String)
            FLastSuccessfulDate = Value
        End Set
    End Property

    Private FMerchantID As String
    Public Property MerchantID() As String
        Get
            Return FMerchantID
        End Get
        Set(ByVal Value As String)
            FMerchantID = Value
        End Set
    End Property

    Private FTerminalID As String
    Public Property TerminalID() As String
        Get
            Return FTerminalID
        End Get
        Set(ByVal Value As String)
            FTerminalID = Value
        End Set
    End Property

    ''' <summary>
    ''' Holds the decrypted code. WritePropertyTerminalSetting encrypts it again on save.
    ''' </summary>
    Private FSecureCode As String
    Public Property SecureCode() As String
        Get
            Return FSecureCode
        End Get
        Set(ByVal value As String)
            FSecureCode = value
        End Set
    End Property


    ''' <summary>
    ''' Loaded as "1" when the file has no INCardMode column.
    ''' </summary>
    Private FINCardMode As String
    Public Property INCardMode() As String
        Get
            Return FINCardMode
        End Get
        Set(ByVal value As String)
            FINCardMode = value
        End Set
    End Property

    Private FLiveRegistration As String
    Public Property LiveRegistration() As String
        Get
            Return FLiveRegistration
        End Get
        Set(ByVal value As String)
            FLiveRegistration = value
        End Set
    End Property

    Private FLiveTransaction As String
    Public Property LiveTransaction() As String
        Get
            Return FLiveTransaction
        End Get
        Set(ByVal value As String)
            FLiveTransaction = value
        End Set
    End Property

    Private FTestRegistration As String
    Public Property TestRegistration() As String
        Get
            Return FTestRegistration
        End Get
        Set(ByVal value As String)
            FTestRegistration = value
        End Set
    End Property

    Private FTestTransaction As String
    Public Property TestTransaction() As String
        Get
            Return FTestTransaction
        End Get
        Set(ByVal value As String)
            FTestTransaction = value
        End Set
    End Property

    Private FOtherTransaction As String
    Public Property OtherTransaction() As String
        Get
            Return FOtherTransaction
        End Get
        Set(ByVal value As String)
            FOtherTransaction = value
        End Set
    End Property

    ' *** start 26/09/2020 ***********************************
    Private FAcServerConnectionName As String
    Public Property AcServerConnectionName() As String
        Get
            Return FAcServerConnectionName
        End Get
        Set(ByVal Value As String)
            FAcServerConnectionName = Value
        End Set
    End Property

    Private FAcServerIPHost As String
    Public Property AcServerIPHost() As String
        Get
            Return FAcServerIPHost
        End Get
        Set(ByVal Value As String)
            FAcServerIPHost = Value
        End Set
    End Property

    ''' <summary>
    ''' Kept as text exactly as stored; the port is not checked or converted anywhere shown.
    ''' </summary>
    Private FAcServerPort As String
    Public Property AcServerPort() As String
        Get
            Return FAcServerPort
        End Get
        Set(ByVal Value As String)
            FAcServerPort = Value
        End Set
    End Property

    ''' <summary>
    ''' The field is an Integer while the property exposes String, and VB converts on each get and
    ''' set. Setting "5" stores 5 and reading it returns "5". A non-numeric string raises
    ''' InvalidCastException on set.
    ''' </summary>
    Private FAcServerSequenceNo As Integer
    Public Property AcServerSequenceNo() As String
        Get
            Return FAcServerSequenceNo
        End Get
        Set(ByVal Value As String)
            FAcServerSequenceNo = Value
        End Set
    End Property

    Private FAcServerProtocol As String
    Public Property AcServerProtocol() As String
        Get
            Return FAcServerProtocol
        End Get
        Set(ByVal Value As String)
            FAcServerProtocol = Value
        End Set
    End Property
    ' *** end 26/09/2020 ***********************************
#End Region

End Class
