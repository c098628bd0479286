' Runs the InCard service exchanges: each public method asks the shared SmartInCard object to
' build a request body, posts it to InCardTransactionUrl through IncardRequest, and reads the
' reply. Login replies are parsed as JSON with Json.NET and copied into DataTables held on that
' shared object, and the Boolean DoLogin also stores the session code there; logout and activation
' replies are read as XML into a short-lived DataSet. IncardRequest turns every transport failure
' into an empty string, which each caller treats as no connection, and resends a refused request
' with the current session code when a newer login has replaced the one it carried.
Imports System.Net
Imports System.Text
Imports System.IO
Imports System.Xml
Imports Newtonsoft.Json

Public Class SmartInCardManager

    ''' <summary>
    ''' Returns an empty string on success and otherwise a message: Connection failed when Status is
    ''' not COMPLETE, No connection when the reply is empty, or the exception text; this overload
    ''' does not store the session code.
    ''' </summary>
    Public Function DoLogin() As String
        Dim sResult As String

        Try
            SmartInCard.Instance().BuildCommandLogin()

            Dim JsonResult As String = IncardRequest(SmartInCard.Instance().IncardCommandText, SmartInCard.Instance().InCardTransactionUrl)

            If JsonResult <> "" Then
                ' The untyped parse yields Json.NET tokens read through late-bound indexers by
                ' field name; a missing field gives Nothing, and the ToString that follows throws
                ' into the outer catch.
                Dim outObject = JsonConvert.DeserializeObject(JsonResult)
                If outObject("Status").ToString = "COMPLETE" Then
                    ' Reset drops every column and row, so the table's schema and contents are
                    ' rebuilt from scratch on each login.
                    SmartInCard.Instance.ResponseResult.Reset()
                    SmartInCard.Instance.ResponseResult.Columns.Add("AcINCardStampID", GetType(String))
                    SmartInCard.Instance.ResponseResult.Columns.Add("StampName", GetType(String))
                    SmartInCard.Instance.ResponseResult.Columns.Add("StampDescription", GetType(String))
                    SmartInCard.Instance.ResponseResult.Columns.Add("StampImage", GetType(String))
                    SmartInCard.Instance.ResponseResult.Columns.Add("StampEnable", GetType(String))
                    SmartInCard.Instance.ResponseResult.Columns.Add("StampStartDate", GetType(Date))
                    SmartInCard.Instance.ResponseResult.Columns.Add("StampEndDate", GetType(Date))
                    SmartInCard.Instance.ResponseResult.Columns.Add("GiftConversionQty", GetType(Decimal))
                    SmartInCard.Instance.ResponseResult.Columns.Add("GiftExpiryDay", GetType(Integer))

                    Dim json = outObject("terminalInfo")("Stamp2")("Stamp")

                    ' The Stamp object is deserialised into a dictionary only to enumerate its
                    ' keys; each stamp's fields are then read back from the token tree under that
                    ' key.
                    Dim dict As Dictionary(Of String, Object) = JsonConvert.DeserializeObject(Of Dictionary(Of String, Object))(json.ToString())
                    For Each pair As KeyValuePair(Of String, Object) In dict
                        Dim values = outObject("terminalInfo")("Stamp2")("Stamp")(pair.Key)
                        Dim NewDataTableRow = SmartInCard.Instance.ResponseResult.NewRow
                        NewDataTableRow("AcINCardStampID") = values("StampBatchID").ToString
                        NewDataTableRow("StampName") = values("StampName").ToString
                        NewDataTableRow("StampDescription") = values("StampDescription").ToString
                        NewDataTableRow("StampImage") = values("StampImg").ToString
                        NewDataTableRow("StampEnable") = values("StampEnable").ToString
                        ' CDate, CDec and CInt throw on values that do not convert, which stops
                        ' the loop and returns the exception text while rows already added stay in
                        ' the table.
                        NewDataTableRow("StampStartDate") = CDate(values("StampStartDate"))
                        NewDataTableRow("StampEndDate") = CDate(values("StampEndDate"))
                        NewDataTableRow("GiftConversionQty") = CDec(values("GiftConversionQty"))
                        NewDataTableRow("GiftExpiryDay") = CInt(values("GiftExpiryDay"))
                        SmartInCard.Instance.ResponseResult.Rows.Add(NewDataTableRow)
                    Next
                Else
                    Return "Connection failed."
                End If
            Else
                Return "No connection."
            End If


            sResult = String.Empty
        Catch ex As Exception
            sResult = ex.ToString
        End Try

        Return sResult
    End Function

    ''' <summary>
    ''' Use for json request 
    ''' </summary>
    ''' <param name="strMsg">error message</param>
    ''' <returns>true/false</returns>
    Public Function DoLogin(ByRef strMsg As String) As Boolean
        ' Unlike the overload above, this stores the session code, also loads card packages, and
        ' reports through strMsg, returning True even when stamp or package mapping failed.
        Dim strJsonResult As String
        Dim objJsonData As Object
        Try
            SmartInCard.Instance().BuildCommandLogin()
            strJsonResult = IncardRequest(SmartInCard.Instance().IncardCommandText, SmartInCard.Instance().InCardTransactionUrl)
            If strJsonResult <> "" Then
                objJsonData = JsonConvert.DeserializeObject(strJsonResult)
                If objJsonData("Status").ToString() = "COMPLETE" Then
                    ' The session code is stored before any mapping, so a later failure in the
                    ' stamp or package sections still leaves the new session in place for
                    ' IncardRequest's resend check.
                    SmartInCard.Instance().SesCode = objJsonData("SessionCode").ToString()

                    'stamp mapping
                    SmartInCard.Instance().StampList.Reset()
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
                    ' Stamp and package mapping each have their own Try, so a bad stamp entry does
                    ' not stop the packages from loading.
                    Try

                        Dim stjson As Dictionary(Of String, Object) = JsonConvert.DeserializeObject(Of Dictionary(Of String, Object))(objJsonData("terminalInfo")("Stamp2")("Stamp").ToString())
                        If stjson IsNot Nothing Then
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
                        ' This assignment replaces any earlier text in strMsg, while every later
                        ' failure appends after a line break.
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
                        ' CardPackage is read as a JSON array of SmartInCardPackage objects, one
                        ' package row each; a null array adds no rows.
                        Dim strPkgJson As String = objJsonData("terminalInfo")("CardPackage").ToString()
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
                        strMsg += vbCrLf
                        strMsg += ex.ToString()
                    End Try
                Else
                    ' A reply whose Status is not COMPLETE returns False before either table is
                    ' reset, so the stamp and package tables keep their previous contents.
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
    ''' Returns SessionCode from the first row of the first table in the XML reply when Status is
    ''' COMPLETE, and an empty string otherwise, including when IncardRequest gave an empty reply.
    ''' </summary>
    Public Function DoLogout() As String
        SmartInCard.Instance().BuildCommandLogOut()

        Dim sResultXML As String = IncardRequest(SmartInCard.Instance().IncardCommandText, SmartInCard.Instance().InCardTransactionUrl)

        If sResultXML <> "" Then
            Using sResultDS As New DataSet
                Using fXMLSR As New StringReader(sResultXML)
                    ' DTD processing is prohibited and no resolver is set, so the reply cannot
                    ' pull in external entities while ReadXml infers tables from it.
                    Using fXmlReader As XmlReader = XmlReader.Create(fXMLSR, New XmlReaderSettings With {.DtdProcessing = DtdProcessing.Prohibit, .XmlResolver = Nothing})
                        sResultDS.ReadXml(fXmlReader)
                    End Using
                End Using

                ' ReadXml infers the tables from the reply's structure, so the response element's
                ' fields are taken from the first row of the first table.
                If sResultDS.Tables(0).Rows(0).Item("Status") = "COMPLETE" Then
                    Return CStr(sResultDS.Tables(0).Rows(0).Item("SessionCode"))
                Else
                    Return String.Empty
                End If
            End Using
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' Sends the given credentials and returns the reply's SCode unless Status is FAIL, so any
    ''' other status, not only COMPLETE, counts as success.
    ''' </summary>
    Public Function DoActivate(ByVal sMerchantId As String, ByVal sTerminalId As String, ByVal sSecureCode As String) As String
        SmartInCard.Instance().BuildCommandActivate(sMerchantId, sTerminalId, sSecureCode)

        Dim sResultXML As String = IncardRequest(SmartInCard.Instance().IncardCommandText, SmartInCard.Instance().InCardTransactionUrl)

        If sResultXML <> "" Then
            Using sResultDS As New DataSet
                Using fXMLSR As New StringReader(sResultXML)
                    Using fXmlReader As XmlReader = XmlReader.Create(fXMLSR, New XmlReaderSettings With {.DtdProcessing = DtdProcessing.Prohibit, .XmlResolver = Nothing})
                        sResultDS.ReadXml(fXmlReader)
                    End Using
                End Using

                If sResultDS.Tables(0).Rows(0).Item("Status") <> "FAIL" Then
                    Return sResultDS.Tables(0).Rows(0).Item("SCode").ToString
                Else
                    Return String.Empty
                End If
            End Using
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' Posts strPostData as a UTF-8 form body and returns the whole response text; any exception,
    ''' including the WebException GetResponse raises for an HTTP error status, yields an empty
    ''' string.
    ''' </summary>
    Private Function IncardRequest(ByVal strPostData As String, ByVal strUrl As String) As String
        Try
            Dim sResult As String = String.Empty

            Dim request As WebRequest = WebRequest.Create(strUrl)
            request.Method = "POST"

            Dim postData As String = strPostData
            Dim byteArray() As Byte = System.Text.Encoding.UTF8.GetBytes(postData)

            request.ContentType = "application/x-www-form-urlencoded"

            ' ContentLength is the UTF-8 byte count, not the character count, so non-ASCII
            ' characters in the body are sent in full.
            request.ContentLength = byteArray.Length

            Dim dataStream As Stream = request.GetRequestStream()
            dataStream.Write(byteArray, 0, byteArray.Length)
            dataStream.Close()

            Dim response As WebResponse = request.GetResponse()
            dataStream = response.GetResponseStream()

            Dim reader As StreamReader = New StreamReader(dataStream)
            Dim responseFromServer As String = reader.ReadToEnd()
            sResult = responseFromServer

            reader.Close()
            dataStream.Close()
            response.Close()

            ' This exact text in the reply marks a refused session.
            If sResult.Contains("Authorization failed (Please Login Again)") Then
                Dim sNewPostData As String = ""
                Dim sCurrentData As String = ""

                ' Extracts the value after sesCode= (matched in any case) up to the next
                ' ampersand: for command=X&sesCode=OLD&cardNo=9 the loop collects OLD. The check
                ' looks only at characters already passed, so collection begins just after the
                ' equals sign.
                For X As Integer = 0 To strPostData.Length - 1
                    If sCurrentData.ToUpper.Contains("&SESCODE=") = True Then
                        If strPostData(X) = "&" Then
                            Exit For
                        Else
                            sNewPostData &= strPostData(X)
                        End If
                    End If

                    sCurrentData &= strPostData(X)
                Next

                ' Sent again only in place of a session code that a later login has replaced, so a
                ' refusal of the current session (or of a login, logout or activation, which carry
                ' none) is returned as it is.
                If sNewPostData <> "" AndAlso sNewPostData <> SmartInCard.Instance().SesCode Then
                    ' The resent body carries the current SesCode, so if it is refused too, the
                    ' extracted code equals SesCode and the reply is returned instead of being
                    ' sent again.
                    sResult = IncardRequest(strPostData.Replace("=" & sNewPostData, "=" & SmartInCard.Instance().SesCode), strUrl)
                End If
            End If

            Return sResult
        Catch ex As Exception
            Return String.Empty
        End Try
    End Function
End Class
