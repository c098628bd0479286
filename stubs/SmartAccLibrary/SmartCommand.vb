' Stand-in for the maker's SmartAccLibrary (not available here): an SQL command for the Smart
' server. Parameters are written in the SQL as @Name#s (string), #t (date and time), #d (date) and
' #n (number or 0x hex); the script sent to the server has each replaced by a literal of its type.
Imports System.Globalization
Imports System.Text.RegularExpressions

Namespace SmartAccLibrary
    Public Class SmartCommand
        Private Shared ReadOnly ParameterPattern As New Regex("@(\w+)#([stdn])", RegexOptions.IgnoreCase)
        Private ReadOnly FParameters As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Public Sub New(ByVal sql As String)
            Me.SQL = sql
        End Sub

        Public Property SQL As String

        Public Sub SetParameter(ByVal name As String, ByVal value As Object)
            FParameters(name) = value
        End Sub

        ''' <summary>The SQL with each parameter as a literal; a missing or empty value gives NULL.
        ''' Throws ArgumentException for a #n value that is neither a number nor hex, or a date that
        ''' is not one.</summary>
        Public Function GenerateScript(ByVal sql As String) As String
            Return ParameterPattern.Replace(sql, Function(m) Literal(m.Groups(1).Value, Char.ToLowerInvariant(m.Groups(2).Value(0))))
        End Function

        Private Function Literal(ByVal name As String, ByVal type As Char) As String
            Dim value As Object = Nothing
            FParameters.TryGetValue(name, value)
            Dim text As String = If(value Is Nothing OrElse IsDBNull(value), String.Empty, Convert.ToString(value, CultureInfo.CurrentCulture))
            If text = String.Empty Then Return "NULL"
            Select Case type
                Case "s"c
                    Return "'" & text.Replace("'", "''") & "'"
                Case "n"c
                    Dim number As Decimal
                    If Regex.IsMatch(text, "^0x[0-9A-Fa-f]*$") Then Return text
                    If Decimal.TryParse(text, NumberStyles.Number, CultureInfo.CurrentCulture, number) Then Return number.ToString(CultureInfo.InvariantCulture)
                    Throw New ArgumentException(String.Format("Parameter @{0} is not a number: {1}", name, text))
                Case Else
                    Dim moment As Date
                    If Not Date.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.None, moment) Then
                        Throw New ArgumentException(String.Format("Parameter @{0} is not a date: {1}", name, text))
                    End If
                    Return "'" & moment.ToString(If(type = "d"c, "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss"), CultureInfo.InvariantCulture) & "'"
            End Select
        End Function

        Public Sub ExecuteNonQueryCommand(ByVal errList As SmartAccErrMsgList)
            Run("ExecuteNonQuery", errList)
        End Sub

        ''' <summary>The rows the server gives; an empty table after a failure.</summary>
        Public Function ExecuteDataTable(ByVal errList As SmartAccErrMsgList) As DataTable
            Dim xml As String = Run("ExecuteDataTable", errList)
            Dim table As New DataTable
            If xml <> String.Empty Then table.ReadXml(New IO.StringReader(xml))
            Return table
        End Function

        Private Function Run(ByVal op As String, ByVal errList As SmartAccErrMsgList) As String
            Try
                If SmartConnectionLib.Instance() Is Nothing Then Throw New InvalidOperationException("No connection to the Smart server.")
                Return SmartConnectionLib.Instance().Send(op, "sql", GenerateScript(SQL))
            Catch ex As Exception
                errList.Add(ex.Message)
                Return String.Empty
            End Try
        End Function
    End Class
End Namespace
