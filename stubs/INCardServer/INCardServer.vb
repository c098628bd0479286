' Small working replacement of the INCard loyalty-card web service (which can't be reached here).
' INCardServer.exe [port] [datafile] listens on http://127.0.0.1:port/ (any path, port 8100 by
' default, the data file INCardServer.dat beside the exe by default) for the form-encoded POSTs the
' program sends. The data file (DataSet XML) holds the terminals with their activation codes, and
' per merchant the members, stamps and card packages; activation writes the issued secure code
' back to it, and login opens a session that the member list needs.
Imports System.IO
Imports System.Net
Imports System.Text
Imports Newtonsoft.Json

Module INCardServer
    Private FData As New DataSet
    Private FDataFile As String
    Private ReadOnly FSessions As New Dictionary(Of String, DataRow)

    ' The 30 member fields in the order the program maps them.
    Private ReadOnly MemberFields As String() = {"CardNumber", "Name", "IDNo", "Gender", "Race", "HomeNo", "MobileNo", "Email", "City", "JoinDate", "Expiry", "LastUpdated", "MemberLevel", "PriceLevel", "DiscountLevel", "Address1", "Address2", "Postcode", "State", "Balance", "CreditBalance", "PackageName", "OwnerID", "CardPackageID", "RegisterOutlet", "Remarks", "Remarks2", "DOB", "CardStatusDesc", "RefererCard"}

    Sub Main(ByVal args() As String)
        Dim port As String = If(args.Length > 0, args(0), "8100")
        FDataFile = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "INCardServer.dat"))
        FData.ReadXml(FDataFile)
        Dim listener As New HttpListener
        listener.Prefixes.Add(String.Format("http://127.0.0.1:{0}/", port))
        listener.Start()
        Console.WriteLine("INCard replacement listening on http://127.0.0.1:{0}/", port)
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim answer As String
            Using reader As New StreamReader(context.Request.InputStream, Encoding.UTF8)
                answer = Handle(ParseForm(reader.ReadToEnd()))
            End Using
            Dim bytes As Byte() = Encoding.UTF8.GetBytes(answer)
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        Loop
    End Sub

    Private Function ParseForm(ByVal body As String) As Dictionary(Of String, String)
        Dim fields As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each pair As String In body.Split("&"c)
            Dim at As Integer = pair.IndexOf("="c)
            If at > 0 Then fields(pair.Substring(0, at)) = Uri.UnescapeDataString(pair.Substring(at + 1).Replace("+", " "))
        Next
        Return fields
    End Function

    Private Function Field(ByVal fields As Dictionary(Of String, String), ByVal name As String) As String
        Dim value As String = Nothing
        Return If(fields.TryGetValue(name, value), value, String.Empty)
    End Function

    Private Function Handle(ByVal fields As Dictionary(Of String, String)) As String
        Dim merchant As String = Field(fields, "merchantID")
        Dim terminal As DataRow = FData.Tables("Terminal").Rows.Cast(Of DataRow).FirstOrDefault(Function(r) r("MerchantID").ToString() = merchant AndAlso r("TerminalID").ToString() = Field(fields, "terminalID"))
        Dim signedIn As Boolean = terminal IsNot Nothing AndAlso terminal("SecureCode").ToString() <> "" AndAlso terminal("SecureCode").ToString() = Field(fields, "secureCode") AndAlso terminal("MACID").ToString() = Field(fields, "MACID")
        Select Case Field(fields, "command")
            Case "INActivatE", "LFSActivate"
                If terminal Is Nothing OrElse terminal("SecureCode").ToString() <> "" OrElse terminal("ActivationCode").ToString() <> Field(fields, "secureCode") Then Return Xml("FAIL", "SCode", "")
                terminal("SecureCode") = Guid.NewGuid().ToString("N")
                terminal("MACID") = Field(fields, "MACID")
                FData.WriteXml(FDataFile, XmlWriteMode.WriteSchema)
                Return Xml("COMPLETE", "SCode", terminal("SecureCode").ToString())
            Case "INLogiN", "LFSLogin"
                If Not signedIn Then Return JsonConvert.SerializeObject(New With {.Status = "FAILED", .statusMsg = "Invalid terminal, secure code or MAC address."})
                Dim session As String = Guid.NewGuid().ToString("N")
                FSessions(session) = terminal
                Dim stamps As New Dictionary(Of String, Dictionary(Of String, String))
                For Each row As DataRow In Rows("Stamp", merchant)
                    stamps(row("StampBatchID").ToString()) = Values(row)
                Next
                Dim packages As List(Of Dictionary(Of String, String)) = Rows("CardPackage", merchant).Select(AddressOf Values).ToList()
                Return JsonConvert.SerializeObject(New With {.Status = "COMPLETE", .SessionCode = session, .terminalInfo = New With {.Stamp2 = New With {.Stamp = stamps}, .CardPackage = packages}})
            Case "INLogOut"
                Dim ended As String = FSessions.Where(Function(s) signedIn AndAlso s.Value Is terminal).Select(Function(s) s.Key).LastOrDefault()
                If ended Is Nothing Then Return Xml("FAIL", "SessionCode", "")
                FSessions.Remove(ended)
                Return Xml("COMPLETE", "SessionCode", ended)
            Case "INListAllProfile"
                Dim owner As DataRow = Nothing
                If Not FSessions.TryGetValue(Field(fields, "sesCode"), owner) OrElse owner IsNot terminal Then Return JsonConvert.SerializeObject(New With {.Status = "FAILED", .statusMsg = "Invalid session."})
                Dim after As Date = Date.Parse(Field(fields, "dateAfter"), Globalization.CultureInfo.InvariantCulture)
                Dim before As Date = Date.Parse(Field(fields, "dateBefore"), Globalization.CultureInfo.InvariantCulture)
                Dim members As List(Of DataRow) = Rows("Member", merchant).Where(Function(r)
                                                                                       Dim updated As Date = Date.Parse(r("LastUpdated").ToString(), Globalization.CultureInfo.InvariantCulture)
                                                                                       Return updated >= after AndAlso updated < before
                                                                                   End Function).ToList()
                Dim limit As Integer = Integer.Parse(Field(fields, "limit"))
                Dim page As Integer = Integer.Parse(Field(fields, "page"))
                Dim cardMember As List(Of String()) = members.Skip((page - 1) * limit).Take(limit).Select(Function(r) MemberFields.Select(Function(f) r(f).ToString()).ToArray()).ToList()
                Return JsonConvert.SerializeObject(New With {.Status = "COMPLETE", .statusMsg = "", .totalFound = members.Count.ToString(), .cardMember = cardMember})
            Case Else
                Return JsonConvert.SerializeObject(New With {.Status = "FAILED", .statusMsg = "Unknown command."})
        End Select
    End Function

    Private Function Rows(ByVal table As String, ByVal merchant As String) As IEnumerable(Of DataRow)
        Return FData.Tables(table).Rows.Cast(Of DataRow).Where(Function(r) r("MerchantID").ToString() = merchant)
    End Function

    ''' <summary>A row's fields but the merchant, by column name.</summary>
    Private Function Values(ByVal row As DataRow) As Dictionary(Of String, String)
        Return row.Table.Columns.Cast(Of DataColumn).Where(Function(c) c.ColumnName <> "MerchantID").ToDictionary(Function(c) c.ColumnName, Function(c) row(c).ToString())
    End Function

    ''' <summary>An XML answer: one row with Status and one more field.</summary>
    Private Function Xml(ByVal status As String, ByVal name As String, ByVal value As String) As String
        Dim answer As New DataTable("Response")
        answer.Columns.Add("Status")
        answer.Columns.Add(name)
        answer.Rows.Add(status, value)
        Using writer As New StringWriter
            answer.WriteXml(writer)
            Return writer.ToString()
        End Using
    End Function
End Module
