' Plain stand-in for the Smart server and its SQL Server (neither can be had here).
' SmartServer.exe [port] [datafile] listens on http://127.0.0.1:port/bin/ (port 8000 by default, the
' data file SmartServer.dat beside the exe by default) for what SmartAccLibrary's SmartConnectionLib
' sends. The data file is a DataSet XML with the users (SmartUser), connection names (SmartConnection)
' and the tables the program reads. A SELECT runs against those tables through DataTable
' expressions; every other statement is appended to the journal (the data file's name + ".journal")
' and answered as done.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions
Imports SmartAccLibrary
Imports SmartAccLibrary.SmartAcc.Security

Module SmartServer
    Private FData As New DataSet
    Private FJournal As String

    ''' <summary>
    ''' Only a single-table SELECT with optional WHERE and ORDER BY matches. A query with a join or
    ''' GROUP BY does not match, so ExecuteDataTable journals it and answers with no rows, where SQL
    ''' Server would run it.
    ''' </summary>
    Private ReadOnly SelectPattern As New Regex("^\s*SELECT\s+(?<list>.+?)\s+FROM\s+\[?(?:dbo\]?\.\[?)?(?<table>\w+)\]?(?:\s+WHERE\s+(?<where>.+?))?(?:\s+ORDER\s+BY\s+(?<order>.+?))?\s*;?\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)

    Sub Main(ByVal args() As String)
        Dim port As String = If(args.Length > 0, args(0), "8000")
        Dim dataFile As String = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SmartServer.dat"))
        FData.ReadXml(dataFile)
        FJournal = dataFile & ".journal"
        Dim listener As New HttpListener
        listener.Prefixes.Add(String.Format("http://127.0.0.1:{0}/bin/", port))
        listener.Start()
        Console.WriteLine("Smart server stand-in listening on http://127.0.0.1:{0}/bin", port)
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim answer As String
            Try
                Dim body As String
                Using reader As New StreamReader(context.Request.InputStream, Encoding.UTF8)
                    body = reader.ReadToEnd()
                End Using
                answer = "OK" & vbLf & Handle(ParseForm(body))
            Catch ex As Exception
                answer = "ERROR" & vbLf & ex.Message
            End Try
            Dim bytes As Byte() = Encoding.UTF8.GetBytes(answer)
            context.Response.ContentType = "text/plain; charset=utf-8"
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        Loop
    End Sub

    Private Function ParseForm(ByVal body As String) As Dictionary(Of String, String)
        Dim fields As New Dictionary(Of String, String)
        For Each pair As String In body.Split("&"c)
            Dim at As Integer = pair.IndexOf("="c)
            If at > 0 Then fields(pair.Substring(0, at)) = Uri.UnescapeDataString(pair.Substring(at + 1).Replace("+", " "))
        Next
        Return fields
    End Function

    Private Function Handle(ByVal fields As Dictionary(Of String, String)) As String
        Select Case fields("op")
            Case "GetConnectionNames"
                Return String.Join(vbLf, FData.Tables("SmartConnection").Rows.Cast(Of DataRow).Select(Function(r) r("ConnectionName").ToString()))
            Case "GetDefaultConnectionName"
                Return FData.Tables("SmartConnection").Select("IsDefault = 'Y'").Select(Function(r) r("ConnectionName").ToString()).FirstOrDefault()
            Case "Login"
                Dim password As String
                Try
                    password = New SmartAccSecurity(SmartAccSecureKey.SmartTripleDesKey, SmartAccSecureKey.SmartTripleDesIV).Decrypt(fields("password"))
                Catch
                    Return "False"
                End Try
                Return FData.Tables("SmartUser").Rows.Cast(Of DataRow).Any(Function(r) r("UserName").ToString() = fields("user") AndAlso r("Password").ToString().ToLower() = password AndAlso r("ConnectionName").ToString() = fields("connection")).ToString()
            Case "Logout"
                Return String.Empty
            Case "ExecuteDataTable"
                Dim sql As String = fields("sql")
                If SelectPattern.IsMatch(sql) Then Return RunSelect(SelectPattern.Match(sql))
                Journal(sql)
                Return String.Empty
            Case "ExecuteNonQuery"
                Journal(fields("sql"))
                Return String.Empty
            Case Else
                Throw New InvalidOperationException("Unknown call " & fields("op"))
        End Select
    End Function

    Private Sub Journal(ByVal sql As String)
        File.AppendAllText(FJournal, sql.TrimEnd() & Environment.NewLine & "GO" & Environment.NewLine)
    End Sub

    ''' <summary>SELECT list FROM table [WHERE filter] [ORDER BY cols] as a DataTable XML with schema.</summary>
    Private Function RunSelect(ByVal m As Match) As String
        Dim source As DataTable = FData.Tables(m.Groups("table").Value)
        If source Is Nothing Then Throw New InvalidOperationException("Invalid object name '" & m.Groups("table").Value & "'.")
        Dim work As DataTable = source.Copy()
        Dim columns As New List(Of String)
        For Each item As String In SplitList(m.Groups("list").Value)
            Dim aliasMatch As Match = Regex.Match(item, "^(?<expr>.+?)\s+AS\s+\[?(?<name>\w+)\]?$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If item = "*" Then
                columns.AddRange(source.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
            ElseIf aliasMatch.Success Then
                ' An aliased expression becomes a computed column typed String whatever it yields.
                ' It is also read as a DataColumn expression, so T-SQL functions that syntax lacks
                ' fail here, unlike on SQL Server.
                work.Columns.Add(aliasMatch.Groups("name").Value, GetType(String), aliasMatch.Groups("expr").Value)
                columns.Add(aliasMatch.Groups("name").Value)
            ElseIf work.Columns.Contains(item.Trim("["c, "]"c)) Then
                columns.Add(item.Trim("["c, "]"c))
            Else
                Throw New InvalidOperationException("Invalid column name '" & item & "'.")
            End If
        Next
        Dim view As New DataView(work, m.Groups("where").Value, m.Groups("order").Value, DataViewRowState.CurrentRows)
        Dim result As DataTable = view.ToTable(source.TableName, False, columns.ToArray())
        Using writer As New StringWriter
            result.WriteXml(writer, XmlWriteMode.WriteSchema)
            Return writer.ToString()
        End Using
    End Function

    ''' <summary>Splits a select list at the commas outside quotes and brackets.</summary>
    Private Function SplitList(ByVal list As String) As List(Of String)
        Dim items As New List(Of String)
        Dim depth As Integer = 0
        Dim quoted As Boolean = False
        Dim start As Integer = 0
        For i As Integer = 0 To list.Length - 1
            Select Case list(i)
                Case "'"c : quoted = Not quoted
                Case "("c : If Not quoted Then depth += 1
                Case ")"c : If Not quoted Then depth -= 1
                Case ","c
                    If Not quoted AndAlso depth = 0 Then
                        items.Add(list.Substring(start, i - start).Trim())
                        start = i + 1
                    End If
            End Select
        Next
        items.Add(list.Substring(start).Trim())
        Return items
    End Function
End Module
