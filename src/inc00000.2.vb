' SmartInCardManager sends commands that the SmartInCard singleton builds to its transaction URL
' as form-encoded POST requests. It reads each XML reply into a DataSet and returns a code from
' the first row, or an empty string on failure. IncardRequest resends a request once when the
' server rejects an outdated session code. The two classes at the end only hold public fields.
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


Public Class SmartInCardManager

#Region "Authentication Request"
    ''' <summary>
    ''' Returns the reply's SessionCode only when Status is exactly "COMPLETE"; an empty reply or
    ''' any other status gives an empty string.
    ''' </summary>
    Public Function DoLogout() As String
        Dim strXmlResult As String
        Dim SesCode As String

        ' The build step must come first, because the request sends whatever command text it
        ' leaves on the singleton.
        SmartInCard.Instance().BuildCommandLogOut()
        strXmlResult = IncardRequest(SmartInCard.Instance().IncardCommandText, SmartInCard.Instance().InCardTransactionUrl)
        If strXmlResult <> "" Then
            Using crDs As New DataSet
                Using crReader As IO.StringReader = New IO.StringReader(strXmlResult)
                    crDs.ReadXml(crReader)
                End Using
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

                ' Here any status other than "FAIL" counts as success, which is looser than
                ' DoLogout's check for "COMPLETE".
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
    ''' Any exception, including the one GetResponse throws for an HTTP error status, makes this
    ''' return an empty string, which the callers treat as failure.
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

            ' Copies the characters after the first "&SESCODE=" (in any case) up to the next "&"
            ' into temp; for "a=1&SesCode=ABC&b=2", temp becomes "ABC".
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

                ' Sent again only in place of a session code that a later login has replaced, so a
                ' refusal of the current session is returned as it is.
                If temp <> "" AndAlso temp <> SmartInCard.Instance().SesCode Then
                    ' Sends the request again with "=ABC" replaced by "=" plus the current code.
                    ' The resent text now carries the current code, so the nested call does not
                    ' repeat the resend and returns its reply as it is.
                    strResult = IncardRequest(strPostData.Replace("=" & temp, "=" & SmartInCard.Instance().SesCode), strUrl)
                End If
            End If
            Return strResult
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
#End Region
End Class
''' <summary>
''' Public fields only; each entry of cardMember is a string array.
''' </summary>
Public Class SmartInCardMemberFile
    Public Status As String
    Public statusMsg As String
    Public totalFound As String
    Public cardMember As List(Of String())
End Class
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
