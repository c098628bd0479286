''' <summary>
''' Holds the settings and session state for talking to the InCard service and builds the form-style
''' request bodies for login, logout and activation. Callers fetch the single shared object through
''' Instance, set merchant, terminal, secure code, MAC address and card type, then call a Build
''' method, which writes its result to IncardCommandText for the manager class to post to
''' InCardTransactionUrl. GetIncardCommandName turns a command enum into the service's command name,
''' and the card type decides which naming set it uses. The session code is not produced here; the
''' manager stores it in SesCode after a successful login.
''' </summary>
Public Class SmartInCard

    ''' <summary>
    ''' Values start at 1 and reach the wire only through GetIncardCommandName; a value outside 1 to
    ''' 15 falls to its Case Else.
    ''' </summary>
    Public Enum IncardCommandName As Integer
        Activate = 1
        Login = 2
        Sales = 3
        Sales_Void = 4
        Redeem = 5
        Redeem_Void = 6
        CheckBalance = 7
        Card_Register = 8
        Card_Renew = 9
        Logout = 10
        PartialSales_Void = 11
        UpdateEmail = 12
        MemberSearch = 13
        TopUpCredit = 14
        TopDownCredit = 15
    End Enum

    ''' <summary>
    ''' Numbered from 0, unlike IncardCommandName which starts at 1.
    ''' </summary>
    Public Enum EnumInCardSalesInfo As Integer
        invoiceNo = 0
        approvalcode = 1
        cardNo = 2
        cardPin = 3
        staffID = 4
        amount = 5
        ipoint = 6
        trxDateTime = 7
    End Enum

    Private FIncardCommand As String
    Private FMerchantID As String
    Private FTerminalID As String
    Private FSecureCode As String
    Private FMacAddress As String
    ''' <summary>
    ''' Session code from the last successful JSON login; the manager's request helper compares the
    ''' code inside a refused request against this value before resending.
    ''' </summary>
    Private FSesCode As String
    Private FCardNo As String
    Private FCardBin As String
    Private FInCardTransactionUrl As String
    Private FIncardRegistrationUrl As String
    ''' <summary>
    ''' Output of the Build methods: each call overwrites it with a complete request body, so it
    ''' must be read before the next Build call.
    ''' </summary>
    Private FIncardCommandText As String
    Private FInCardResult As String
    ''' <summary>
    ''' Selects the command naming set in GetIncardCommandName; only the value 3 changes the result.
    ''' </summary>
    Private FiInCardType As Integer
    Private Const PosType As String = "SMART"
    Private Const PosCode As String = "YOUR_POS_CODE"
    Private Shared FInstance As SmartInCard

    ''' <summary>
    ''' Creates the shared object on the first call; every later call returns that same object, so
    ''' settings stored by one caller are seen by all.
    ''' </summary>
    Public Shared Function Instance() As SmartInCard
        If FInstance Is Nothing Then
            FInstance = New SmartInCard()
        End If

        Return FInstance
    End Function

    Public Property IncardCommandText() As String
        Get
            Return FIncardCommandText
        End Get
        Set(ByVal Value As String)
            FIncardCommandText = Value
        End Set
    End Property

    Public Property IncardResult() As String
        Get
            Return FInCardResult
        End Get
        Set(ByVal Value As String)
            FInCardResult = Value
        End Set
    End Property

    Public Property IncardCommand() As String
        Get
            Return FIncardCommand
        End Get
        Set(ByVal Value As String)
            FIncardCommand = Value
        End Set
    End Property

    Public Property MerchantID() As String
        Get
            Return FMerchantID
        End Get
        Set(ByVal Value As String)
            FMerchantID = Value
        End Set
    End Property

    Public Property TerminalID() As String
        Get
            Return FTerminalID
        End Get
        Set(ByVal Value As String)
            FTerminalID = Value
        End Set
    End Property

    Public Property SecureCode() As String
        Get
            Return FSecureCode
        End Get
        Set(ByVal Value As String)
            FSecureCode = Value
        End Set
    End Property

    Public Property MacAddress() As String
        Get
            Return FMacAddress
        End Get
        Set(ByVal Value As String)
            FMacAddress = Value
        End Set
    End Property

    Public Property SesCode() As String
        Get
            Return FSesCode
        End Get
        Set(ByVal Value As String)
            FSesCode = Value
        End Set
    End Property

    Public Property CardNo() As String
        Get
            Return FCardNo
        End Get
        Set(ByVal Value As String)
            FCardNo = Value
        End Set
    End Property

    Public Property CardBin() As String
        Get
            Return FCardBin
        End Get
        Set(ByVal Value As String)
            FCardBin = Value
        End Set
    End Property

    Public Property InCardTransactionUrl() As String
        Get
            Return FInCardTransactionUrl
        End Get
        Set(ByVal Value As String)
            FInCardTransactionUrl = Value
        End Set
    End Property

    Public Property IncardRegistrationUrl() As String
        Get
            Return FIncardRegistrationUrl
        End Get
        Set(ByVal value As String)
            FIncardRegistrationUrl = value
        End Set
    End Property

    Public Property iIncardType() As Integer
        Get
            Return FiInCardType
        End Get
        Set(ByVal value As Integer)
            FiInCardType = value
        End Set
    End Property

    ''' <summary>
    ''' Type 3 maps eight commands (Activate, Login, Sales, Sales_Void, Redeem, Redeem_Void,
    ''' CheckBalance and PartialSales_Void) to LFS-prefixed names, while the other seven give the
    ''' same name for every type; for example CheckBalance yields LFSChkBalance with type 3 and
    ''' INChKBalance otherwise.
    ''' </summary>
    Public Function GetIncardCommandName(ByVal enumIncardCommandName As SmartInCard.IncardCommandName) As String

        If Me.iIncardType = 3 Then 'LFS and Single entity point
            Select Case enumIncardCommandName
                Case IncardCommandName.Activate
                    Return "LFSActivate"
                Case IncardCommandName.Login
                    Return "LFSLogin"
                Case IncardCommandName.Sales
                    Return "LFSSales"
                Case IncardCommandName.Sales_Void
                    Return "LFSVoidSales"
                Case IncardCommandName.Redeem
                    Return "LFSRedeem"
                Case IncardCommandName.Redeem_Void
                    Return "LFSVoidRedeem"
                Case IncardCommandName.CheckBalance
                    Return "LFSChkBalance"
                Case IncardCommandName.Card_Register
                    Return "INRegister"
                Case IncardCommandName.Card_Renew
                    Return "INRenewaL"
                Case IncardCommandName.Logout
                    Return "INLogOut"
                Case IncardCommandName.PartialSales_Void
                    Return "LFSParVoidSales"
                Case IncardCommandName.UpdateEmail
                    Return "INUpdtEmaiL"
                Case IncardCommandName.MemberSearch
                    Return "INScrhMember"
                Case IncardCommandName.TopUpCredit
                    Return "INCreditTopUP"
                Case IncardCommandName.TopDownCredit
                    Return "INCreditTopDoWN"
                ' Even in the type 3 set the fallback is the plain login name INLogiN, not
                ' LFSLogin.
                Case Else
                    Return "INLogiN"
            End Select
        Else
            Select Case enumIncardCommandName
                Case IncardCommandName.Activate
                    Return "INActivatE"
                Case IncardCommandName.Login
                    Return "INLogiN"
                Case IncardCommandName.Sales
                    Return "INSaleS"
                Case IncardCommandName.Sales_Void
                    Return "INVoiDSales"
                Case IncardCommandName.Redeem
                    Return "INRedeeM"
                Case IncardCommandName.Redeem_Void
                    Return "INVoiDRedeem"
                Case IncardCommandName.CheckBalance
                    Return "INChKBalance"
                Case IncardCommandName.Card_Register
                    Return "INRegister"
                Case IncardCommandName.Card_Renew
                    Return "INRenewaL"
                Case IncardCommandName.Logout
                    Return "INLogOut"
                Case IncardCommandName.PartialSales_Void
                    Return "INParVoiDSales"
                Case IncardCommandName.UpdateEmail
                    Return "INUpdtEmaiL"
                Case IncardCommandName.MemberSearch
                    Return "INScrhMember"
                Case IncardCommandName.TopUpCredit
                    Return "INCreditTopUP"
                Case IncardCommandName.TopDownCredit
                    Return "INCreditTopDoWN"
                Case Else
                    Return "INLogiN"
            End Select
        End If

    End Function

    ''' <summary>
    ''' Builds the login body from the stored properties plus the fixed PosType and PosCode; with
    ''' merchant M1 and terminal T1 and any type other than 3 it begins
    ''' command=INLogiN&amp;merchantID=M1&amp;terminalID=T1.
    ''' </summary>
    Public Sub BuildCommandLogin()
        Dim lCommandBuilder As New System.Text.StringBuilder()

        lCommandBuilder.Append(String.Format("command={0}", GetIncardCommandName(IncardCommandName.Login)))
        lCommandBuilder.Append(String.Format("&merchantID={0}", Me.MerchantID))
        lCommandBuilder.Append(String.Format("&terminalID={0}", Me.TerminalID))
        lCommandBuilder.Append(String.Format("&PosType={0}", PosType))
        lCommandBuilder.Append(String.Format("&PosCode={0}", PosCode))
        lCommandBuilder.Append(String.Format("&secureCode={0}", Me.SecureCode))
        lCommandBuilder.Append(String.Format("&MACID={0}", Me.MacAddress))
        ' Only login sends xml1json0, set to 0, and the manager parses the login reply as JSON,
        ' whereas logout and activation replies are read as XML.
        lCommandBuilder.Append(String.Format("&xml1json0={0}", 0))
        Me.IncardCommandText = lCommandBuilder.ToString
    End Sub

    ''' <summary>
    ''' Carries the same fields as login minus xml1json0; no session code is included.
    ''' </summary>
    Public Sub BuildCommandLogOut()
        Dim lCommandBuilder As New System.Text.StringBuilder()

        lCommandBuilder.Append(String.Format("command={0}", GetIncardCommandName(IncardCommandName.Logout)))
        lCommandBuilder.Append(String.Format("&merchantID={0}", Me.MerchantID))
        lCommandBuilder.Append(String.Format("&terminalID={0}", Me.TerminalID))
        lCommandBuilder.Append(String.Format("&PosType={0}", PosType))
        lCommandBuilder.Append(String.Format("&PosCode={0}", PosCode))
        lCommandBuilder.Append(String.Format("&secureCode={0}", Me.SecureCode))
        lCommandBuilder.Append(String.Format("&MACID={0}", Me.MacAddress))

        Me.IncardCommandText = lCommandBuilder.ToString
    End Sub

    ''' <summary>
    ''' Merchant, terminal and secure code come from the arguments rather than the properties, so
    ''' this can run before they are stored; the MAC address still comes from MacAddress.
    ''' </summary>
    Public Sub BuildCommandActivate(ByVal sMerchantID As String, ByVal sTerminalId As String, ByVal sSecureCode As String)
        Dim lCommandBuilder As New System.Text.StringBuilder()

        lCommandBuilder.Append(String.Format("command={0}", GetIncardCommandName(IncardCommandName.Activate)))
        lCommandBuilder.Append(String.Format("&merchantID={0}", sMerchantID))
        lCommandBuilder.Append(String.Format("&terminalID={0}", sTerminalId))
        lCommandBuilder.Append(String.Format("&PosType={0}", PosType))
        lCommandBuilder.Append(String.Format("&PosCode={0}", PosCode))
        lCommandBuilder.Append(String.Format("&secureCode={0}", sSecureCode))
        lCommandBuilder.Append(String.Format("&MACID={0}", Me.MacAddress))

        Me.IncardCommandText = lCommandBuilder.ToString
    End Sub
End Class
