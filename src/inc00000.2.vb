Imports System.Text
Imports RemObjects.SDK.Server
Imports System.IO
Imports System.Net
Imports System.Security.Cryptography.X509Certificates
Imports System.Net.Security
Imports System.Net.Mail
Imports DevExpress.XtraEditors
Imports Newtonsoft.Json
Imports RemObjects.DataAbstract
Imports SmartAccLibrary.DateTimeFormatUtils
Imports FlexCel.Core
Imports FlexCel.XlsAdapter
Imports SmartAccLibrary.CustomCheckCodeTooltipUtils


''' <summary>
''' Sends the login, logout and activate commands built by the SmartInCard singleton to its
''' transaction URL, and loads the login reply into the singleton's StampList and PackageList
''' tables.
''' </summary>
Public Class SmartInCardManager

#Region "Authentication Request"
    ''' <summary>
    ''' Use for json request 
    ''' </summary>
    ''' <param name="strMsg">error message</param>
    ''' <returns>true/false</returns>
    Public Function DoLogin(ByRef strMsg As String) As Boolean
        ' Returns True whenever the reply Status is COMPLETE, even if stamp or package mapping
        ' failed; such failures only add text to strMsg.
        Dim strJsonResult As String
        Dim objJsonData As Object
        Try
            SmartInCard.Instance().BuildCommandLogin()
            strJsonResult = IncardRequest(SmartInCard.Instance().IncardCommandText, SmartInCard.Instance().InCardTransactionUrl)
            If strJsonResult <> "" Then
                objJsonData = JsonConvert.DeserializeObject(strJsonResult)
                ' objJsonData is late-bound, so key lookups resolve at run time. A reply without
                ' Status throws here, and the outer Catch turns that into False.
                If objJsonData("Status").ToString() = "COMPLETE" Then
                    ' The session code is stored before the tables are rebuilt, so it is kept even
                    ' if the mapping below throws.
                    SmartInCard.Instance().SesCode = objJsonData("SessionCode").ToString()

                    'stamp mapping
                    SmartInCard.Instance().StampList.Reset()
                    ' Reset removes the columns as well as the rows. The columns must be added
                    ' again on every login; adding them without the Reset would throw a
                    ' duplicate-name error.
                    SmartInCard.Instance().StampList.Columns.Add("AcINCardStampID", GetType(String))
                    SmartInCard.Instance().StampList.Columns.Add("StampName", GetType(String))
                    SmartInCard.Instance().StampList.Columns.Add("StampDescription", GetType(String))
                    SmartInCard.Instance().StampList.Columns.Add("StampImage", GetType(String))
                    SmartInCard.Instance().StampList.Columns.Add("StampImageBin", GetType(String))
                    SmartInCard.Instance().StampList.Columns.Add("StampEnable", GetType(String))
                    SmartInCard.Instance().StampList.Columns.Add("StampStartDate", GetType(Date))
                    SmartInCard.Instance().StampList.Columns.Add("StampEndDate", GetType(Date))
                    SmartInCard.Instance().StampList.Columns.Add("GiftConversionQty", GetType(Decimal))
                    SmartInCard.Instance().StampList.Columns.Add("GiftExpiryDay", GetType(Integer))
                    Try

                        ' Stamp is an object keyed by name, not an array. It is parsed once only
                        ' to get the keys, and each entry is then read from the original token at
                        ' 59.
                        Dim stjson As Dictionary(Of String, Object) = JsonConvert.DeserializeObject(Of Dictionary(Of String, Object))(objJsonData("terminalInfo")("Stamp2")("Stamp").ToString())
                        If stjson IsNot Nothing Then
                            ' A stamp with a missing field or a date or number that will not
                            ' convert throws and ends the loop. Rows already added stay, and
                            ' strMsg is replaced with the error text.
                            For Each s As KeyValuePair(Of String, Object) In stjson

                                Dim S1 As Object = objJsonData("terminalInfo")("Stamp2")("Stamp")(s.Key)

                                'stamp list
                                Dim dr As DataRow = SmartInCard.Instance().StampList.NewRow()
                                dr("AcINCardStampID") = S1("StampBatchID").ToString()
                                dr("StampName") = S1("StampName").ToString()
                                dr("StampDescription") = S1("StampDescription").ToString()
                                dr("StampImage") = S1("StampImg").ToString()
                                dr("StampImageBin") = S1("StampImgEnc").ToString()
                                dr("StampEnable") = S1("StampEnable").ToString()
                                dr("StampStartDate") = CDate(S1("StampStartDate"))
                                dr("StampEndDate") = CDate(S1("StampEndDate"))
                                dr("GiftConversionQty") = CDec(S1("GiftConversionQty"))
                                dr("GiftExpiryDay") = CInt(S1("GiftExpiryDay"))
                                SmartInCard.Instance().StampList.Rows.Add(dr)
                            Next
                        End If
                    Catch ex As Exception
                        strMsg = ex.ToString()
                    End Try

                    'Card Package Mapping

                    SmartInCard.Instance().PackageList.Reset()
                    SmartInCard.Instance().PackageList.Columns.Add("AcINCardPackageID", GetType(String))
                    SmartInCard.Instance().PackageList.Columns.Add("AcINCardPackageDesc", GetType(String))
                    SmartInCard.Instance().PackageList.Columns.Add("PackageCode", GetType(String))
                    SmartInCard.Instance().PackageList.Columns.Add("PackageImage", GetType(String))
                    SmartInCard.Instance().PackageList.Columns.Add("CardType", GetType(String))
                    SmartInCard.Instance().PackageList.Columns.Add("MemberLevel", GetType(String))
                    SmartInCard.Instance().PackageList.Columns.Add("PriceLevel", GetType(String))
                    SmartInCard.Instance().PackageList.Columns.Add("DiscountLevel", GetType(String))
                    SmartInCard.Instance().PackageList.Columns.Add("StampEnable", GetType(String))
                    Try
                        Dim strPkgJson As String = objJsonData("terminalInfo")("CardPackage").ToString()
                        ' CardPackage is a JSON array. Json.NET fills SmartInCardPackage fields by
                        ' matching JSON property names, ignoring case.
                        Dim objPkgJson As SmartInCardPackage() = JsonConvert.DeserializeObject(Of SmartInCardPackage())(strPkgJson)
                        If objPkgJson IsNot Nothing Then
                            For Each pkg As SmartInCardPackage In objPkgJson
                                ' packagelist
                                Dim dr As DataRow = SmartInCard.Instance().PackageList.NewRow()
                                dr("AcINCardPackageID") = pkg.PackageID
                                dr("AcINCardPackageDesc") = pkg.PkgCardName
                                dr("PackageCode") = pkg.PackageName
                                dr("PackageImage") = pkg.PkgCardLogo
                                dr("CardType") = pkg.PkgCardType
                                dr("MemberLevel") = pkg.PkgMemberLevel
                                dr("PriceLevel") = pkg.PkgPriceLevel
                                dr("DiscountLevel") = pkg.PkgDiscountLevel
                                dr("StampEnable") = pkg.PkgStampEn
                                SmartInCard.Instance().PackageList.Rows.Add(dr)
                            Next
                        End If
                    Catch ex As Exception
                        ' Package errors are appended, so a stamp error written earlier is kept.
                        strMsg += vbCrLf
                        strMsg += ex.ToString()
                    End Try
                Else
                    strMsg += vbCrLf
                    strMsg += "Connection failed."
                    Return False
                End If
            Else
                strMsg += vbCrLf
                strMsg += "No connection."
                Return False
            End If
            Return True
        Catch ex As Exception
            strMsg += vbCrLf
            strMsg += ex.ToString()
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Logout expects an XML reply, not JSON. It returns SessionCode when Status is COMPLETE and an
    ''' empty string otherwise or on an empty reply.
    ''' </summary>
    Public Function DoLogout() As String
        Dim strXmlResult As String
        Dim SesCode As String

        SmartInCard.Instance().BuildCommandLogOut()
        strXmlResult = IncardRequest(SmartInCard.Instance().IncardCommandText, SmartInCard.Instance().InCardTransactionUrl)
        If strXmlResult <> "" Then
            Using crDs As New DataSet
                Using crReader As IO.StringReader = New IO.StringReader(strXmlResult)
                    crDs.ReadXml(crReader)
                End Using
                ' A reply with no rows or no Status column throws here, and the exception reaches
                ' the caller.
                If crDs.Tables(0).Rows(0)("Status") = "COMPLETE" Then
                    SesCode = crDs.Tables(0).Rows(0)("SessionCode")
                    Return SesCode
                Else
                    Return String.Empty
                End If
            End Using
        Else
            Return String.Empty
        End If
    End Function
#End Region
#Region "Activate Request"
    ''' <summary>
    ''' Any Status other than FAIL counts as success and returns SCode. An empty reply returns an
    ''' empty string.
    ''' </summary>
    Public Function DoActivate(sMerchantId As String, sTerminalId As String, sSecureCode As String) As String
        Dim strXmlResult As String
        Dim SCode As String
        SmartInCard.Instance().BuildCommandActivate(sMerchantId, sTerminalId, sSecureCode)
        strXmlResult = IncardRequest(SmartInCard.Instance().IncardCommandText, SmartInCard.Instance().InCardTransactionUrl)
        If strXmlResult <> "" Then
            Using crDs As New DataSet
                Using crReader As IO.StringReader = New IO.StringReader(strXmlResult)
                    crDs.ReadXml(crReader)
                End Using

                If crDs.Tables(0).Rows(0)("Status") <> "FAIL" Then
                    SCode = crDs.Tables(0).Rows(0)("SCode").ToString()
                    Return SCode
                Else
                    Return String.Empty
                End If
            End Using
        Else
            Return String.Empty
        End If
    End Function
#End Region
#Region "InCard Request"
    ''' <summary>
    ''' Posts strPostData as a UTF-8 form body and returns the raw reply text. Any exception,
    ''' including a WebException for an HTTP error status, gives an empty string, which callers
    ''' treat as no connection.
    ''' </summary>
    Private Function IncardRequest(strPostData As String, strUrl As String) As String
        Dim strResult As String
        Try
            strResult = String.Empty
            '1.Create WebRequest Object
            Dim wRequest As System.Net.WebRequest = System.Net.WebRequest.Create(strUrl)
            wRequest.Method = "POST"
            '2.Populate POST Data
            Dim byteData() As Byte = System.Text.Encoding.UTF8.GetBytes(strPostData)
            wRequest.ContentType = "application/x-www-form-urlencoded"
            ' ContentLength must be the byte count, not the character count. For example, "é" is 1
            ' character but 2 bytes in UTF-8.
            wRequest.ContentLength = byteData.Length

            '3.Get Request Stream
            Dim wStream As System.IO.Stream = wRequest.GetRequestStream()
            wStream.Write(byteData, 0, byteData.Length)
            wStream.Close()
            '4.Get Response Object
            Dim wResponse As System.Net.WebResponse = wRequest.GetResponse()
            '5. Get Response Stream
            wStream = wResponse.GetResponseStream()
            '6. Get Response Value
            Dim sReader As System.IO.StreamReader = New System.IO.StreamReader(wStream)
            strResult = sReader.ReadToEnd()
            '7. Dispose all request
            sReader.Close()
            wStream.Close()
            wResponse.Close()

            If strResult.Contains("Authorization failed (Please Login Again)") Then
                Dim temp As String = ""
                Dim xsd As String = ""
                For i As Integer = 0 To strPostData.Length - 1
                    If xsd.ToUpper.Contains("&SESCODE=") Then
                        If strPostData(i) = "&" Then Exit For
                        temp += strPostData(i)
                    End If
                    xsd += strPostData(i)
                Next

                strResult = IncardRequest(strPostData, strUrl)
            End If
            Return strResult
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
#End Region
End Class
Public Class SmartInCardMemberFile
    Public Status As String
    Public statusMsg As String
    Public totalFound As String
    Public cardMember As List(Of String())
End Class
''' <summary>
''' Shape of one CardPackage entry. The field names must match the JSON keys for Json.NET to fill
''' them.
''' </summary>
Public Class SmartInCardPackage
    Public PackageID As String
    Public PackageName As String
    Public PkgCardType As String
    Public PkgCardName As String
    Public PkgCardLogo As String
    Public PkgMemberLevel As String
    Public PkgPriceLevel As String
    Public PkgDiscountLevel As String
    Public PkgStampEn As String
End Class
