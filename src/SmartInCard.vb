''' <summary>
''' Keeps one shared set of card-terminal session values (merchant, terminal, secure code, MAC
''' address, card and URLs) and turns them into command strings of ampersand-joined key=value pairs,
''' stored in IncardCommandText. Each Build method asks GetIncardCommandName for the command name,
''' whose spelling depends on iIncardType; left at 0, the IN-prefixed names are used. The DataTable
''' properties, ResponseResult and IncardResult only hold data that other code sets and reads;
''' nothing here fills them.
''' </summary>
Public Class SmartInCard

  Private FIncardCommand As String
  Private FMerchantID As String
  Private FTerminalID As String
  Private FSecureCode As String
  Private FMacAddress As String
  Private FSesCode As String
  Private FCardNo As String
  Private FCardBin As String

  Private FInCardTransactionUrl As String
  Private FIncardRegistrationUrl As String
  Private FIncardCommandText As String
  Private FInCardResult As String
  ''' <summary>
  ''' Chooses the name table in GetIncardCommandName: 3 picks the LFS-prefixed names for activation,
  ''' login, sales, redeem and balance commands, and any other value, including the default 0, picks
  ''' the IN-prefixed ones.
  ''' </summary>
  Private FiInCardType As Integer

  ''' <summary>
  ''' Sent as PosType and PosCode in every command the Build methods create.
  ''' </summary>
  Public Const PosType As String = "SMART"
  Public Const PosCode As String = "POS_CODE_PLACEHOLDER"

  ''' <summary>
  ''' Created empty so the list properties return a table, not Nothing, until a caller replaces
  ''' them.
  ''' </summary>
  Private FStampList As DataTable = New DataTable
  Private FPackageList As DataTable = New DataTable
  Private FMemberList As DataTable = New DataTable


  ''' <summary>
  ''' Values start at 1; GetIncardCommandName maps each to a command name, and any value outside 1
  ''' to 15 falls through to the login name.
  ''' </summary>
  Public Enum IncardCommandName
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
  ''' Numbered from 0, unlike the other two enums here, which start at 1.
  ''' </summary>
  Public Enum EnumInCardSalesInfo

    invoiceNo = 0
    approvalcode = 1
    cardNo = 2
    cardPin = 3
    staffID = 4
    amount = 5
    ipoint = 6
    trxDateTime = 7
  End Enum

  Public Enum INCardMemberLabel
    CardNumber = 1
    Name = 2
    IDNo = 3
    Gender = 4
    Race = 5
    HomeNo = 6
    MobileNo = 7
    Email = 8
    City = 9
    JoinDate = 10
    Expiry = 11
    LastUpdated = 12
    MemberLevel = 13
    PriceLevel = 14
    DiscountLevel = 15
    Address1 = 16
    Address2 = 17
    Postcode = 18
    State = 19
    Balance = 20
    CreditBalance = 21
    PackageName = 22
    OwnerID = 23
    CardPackageID = 24
    RegisterOutlet = 25
    Remarks = 26
    Remarks2 = 27
  End Enum

    ''' <summary>
    ''' Starts as an empty table, like the list tables above.
    ''' </summary>
    Private FResponseResult As New DataTable

  ''' <summary>
  ''' Created by Instance on its first call; every later call returns the same object, so all
  ''' callers share the properties below.
  ''' </summary>
  Private Shared FInstance As SmartInCard

  Public Shared Function Instance() As SmartInCard
    If FInstance Is Nothing Then
      FInstance = New SmartInCard
    End If
    Return FInstance
  End Function

  ''' <summary>
  ''' Holds the output of the most recent Build call.
  ''' </summary>
  Public Property IncardCommandText As String
    Get
      Return FIncardCommandText
    End Get
    Set(value As String)
      FIncardCommandText = value
    End Set
  End Property

  ''' <summary>
  ''' Nothing in this class writes IncardResult.
  ''' </summary>
  Public Property IncardResult As String
    Get
      Return FInCardResult
    End Get
    Set(value As String)
      FInCardResult = value
    End Set
  End Property

  Public Property IncardCommand As String
    Get
      Return FIncardCommand
    End Get
    Set(value As String)
      FIncardCommand = value
    End Set
  End Property

  Public Property MerchantID As String
    Get
      Return FMerchantID
    End Get
    Set(value As String)
      FMerchantID = value
    End Set
  End Property

  Public Property TerminalID As String
    Get
      Return FTerminalID
    End Get
    Set(value As String)
      FTerminalID = value
    End Set
  End Property

  Public Property SecureCode As String
    Get
      Return FSecureCode
    End Get
    Set(value As String)
      FSecureCode = value
    End Set
  End Property

  Public Property MacAddress As String
    Get
      Return FMacAddress
    End Get
    Set(value As String)
      FMacAddress = value
    End Set
  End Property

  Public Property SesCode As String
    Get
      Return FSesCode
    End Get
    Set(value As String)
      FSesCode = value
    End Set
  End Property

  Public Property CardNo As String
    Get
      Return FCardNo
    End Get
    Set(value As String)
      FCardNo = value
    End Set
  End Property

  Public Property CardBin As String
    Get
      Return FCardBin
    End Get
    Set(value As String)
      FCardBin = value
    End Set
  End Property


  ''' <summary>
  ''' The URLs are only stored here; the Build methods do not put them into the command text.
  ''' </summary>
  Public Property InCardTransactionUrl As String
    Get
      Return FInCardTransactionUrl
    End Get
    Set(value As String)
      FInCardTransactionUrl = value
    End Set
  End Property

  Public Property IncardRegistrationUrl As String
    Get
      Return FIncardRegistrationUrl
    End Get
    Set(value As String)
      FIncardRegistrationUrl = value
    End Set
  End Property

  Public Property iIncardType As Integer
    Get
      Return FiInCardType
    End Get
    Set(value As Integer)
      FiInCardType = value
    End Set
  End Property

  Public Property StampList As DataTable
    Get
      Return FStampList
    End Get
    Set(value As DataTable)
      FStampList = value
    End Set
  End Property

  Public Property PackageList As DataTable
    Get
      Return FPackageList
    End Get
    Set(value As DataTable)
      FPackageList = value
    End Set
  End Property

  Public Property MemberList As DataTable
    Get
      Return FMemberList
    End Get
    Set(value As DataTable)
      FMemberList = value
    End Set
  End Property

    Public Property ResponseResult() As DataTable
        Get
            Return FResponseResult
        End Get
        Set(ByVal Value As DataTable)
            FResponseResult = Value
        End Set
    End Property

  ''' <summary>
  ''' The two tables differ only for Activate, Login, Sales, Sales_Void, Redeem, Redeem_Void,
  ''' CheckBalance and PartialSales_Void; the other commands get the same name in both. For example,
  ''' Sales gives LFSSales when iIncardType is 3 and INSaleS when it is 0.
  ''' </summary>
  Public Function GetIncardCommandName(enumIncardCommandName As IncardCommandName) As String
    If iIncardType = 3 Then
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
        ' Reached only for values outside the enum, such as 0; this branch then returns INLogiN
        ' rather than its own LFSLogin.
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
  ''' With iIncardType 0 this yields
  ''' command=INLogiN&amp;merchantID=...&amp;terminalID=...&amp;PosType=SMART&amp;PosCode=...&amp;secureCode=...&amp;MACID=...&amp;xml1json0=0.
  ''' Property values go in as they stand, so an empty MerchantID gives merchantID= with nothing
  ''' after it.
  ''' </summary>
  Public Sub BuildCommandLogin()
    Dim sb As New System.Text.StringBuilder

    sb.Append(String.Format("command={0}", Me.GetIncardCommandName(IncardCommandName.Login)))
    sb.Append(String.Format("&merchantID={0}", Me.MerchantID))
    sb.Append(String.Format("&terminalID={0}", Me.TerminalID))
    sb.Append(String.Format("&PosType={0}", PosType))
    sb.Append(String.Format("&PosCode={0}", PosCode))
    sb.Append(String.Format("&secureCode={0}", Me.SecureCode))
    sb.Append(String.Format("&MACID={0}", Me.MacAddress))
    ' Of the three Build methods, only login carries xml1json0, fixed to 0.
    sb.Append(String.Format("&xml1json0={0}", 0))

    Me.IncardCommandText = sb.ToString

  End Sub

  ''' <summary>
  ''' Same fields as login minus xml1json0, under the logout name, which is INLogOut for every
  ''' iIncardType.
  ''' </summary>
  Public Sub BuildCommandLogOut()
    Dim sb As New System.Text.StringBuilder

    sb.Append(String.Format("command={0}", Me.GetIncardCommandName(IncardCommandName.Logout)))
    sb.Append(String.Format("&merchantID={0}", Me.MerchantID))
    sb.Append(String.Format("&terminalID={0}", Me.TerminalID))
    sb.Append(String.Format("&PosType={0}", PosType))
    sb.Append(String.Format("&PosCode={0}", PosCode))
    sb.Append(String.Format("&secureCode={0}", Me.SecureCode))
    sb.Append(String.Format("&MACID={0}", Me.MacAddress))

    Me.IncardCommandText = sb.ToString
  End Sub

  ''' <summary>
  ''' Merchant, terminal and secure code come from the arguments rather than the properties, so
  ''' MerchantID, TerminalID and SecureCode need not be set; only MacAddress is read from the
  ''' instance. The arguments are not stored back into those properties.
  ''' </summary>
  Public Sub BuildCommandActivate(sMerchantID As String, sTerminalId As String, sSecureCode As String)

    Dim sb As New System.Text.StringBuilder

    sb.Append(String.Format("command={0}", Me.GetIncardCommandName(IncardCommandName.Activate)))
    sb.Append(String.Format("&merchantID={0}", sMerchantID))
    sb.Append(String.Format("&terminalID={0}", sTerminalId))
    sb.Append(String.Format("&PosType={0}", PosType))
    sb.Append(String.Format("&PosCode={0}", PosCode))
    sb.Append(String.Format("&secureCode={0}", sSecureCode))
    sb.Append(String.Format("&MACID={0}", Me.MacAddress))
    ' Each Build method overwrites IncardCommandText, so only the most recently built command is
    ' kept.
    Me.IncardCommandText = sb.ToString

  End Sub


End Class
