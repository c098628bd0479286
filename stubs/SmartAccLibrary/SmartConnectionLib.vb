' Stand-in for the maker's SmartAccLibrary (not available here): the connection to the Smart server.
' It talks HTTP to the server's /bin address: a form-encoded POST whose "op" names the call, answered
' by "OK" or "ERROR" on the first line and the payload after it.
Imports System.Net
Imports System.Text
Imports RemObjects.DataAbstract.Server

Namespace SmartAccLibrary
    Public Class SmartConnectionLib
        Private Shared FInstance As SmartConnectionLib
        Private ReadOnly FUrl As String
        Private ReadOnly FServiceName As String

        Private Sub New(ByVal url As String, ByVal serviceName As String)
            FUrl = url
            FServiceName = serviceName
            SmartLoginService = New SmartLoginServiceProxy(Me)
        End Sub

        ''' <summary>Makes a new connection for the URL ({protocol}://{host}:{port}/bin) and service.</summary>
        Public Shared Sub ResetInstance(ByVal url As String, ByVal serviceName As String)
            FInstance = New SmartConnectionLib(url, serviceName)
        End Sub

        Public Shared Function Instance() As SmartConnectionLib
            Return FInstance
        End Function

        Public ReadOnly Property SmartLoginService As IMultiDbLoginServiceV5

        Public Property SmartUserInfo As New UserInfo

        ''' <summary>Sends one call; throws on a transport failure or an ERROR answer.</summary>
        Friend Function Send(ByVal op As String, ParamArray fields() As String) As String
            Dim body As New StringBuilder("op=" & op & "&service=" & Uri.EscapeDataString(FServiceName))
            For i As Integer = 0 To fields.Length - 1 Step 2
                body.Append("&" & fields(i) & "=" & Uri.EscapeDataString(If(fields(i + 1), String.Empty)))
            Next
            Dim answer As String
            Using client As New WebClient With {.Encoding = Encoding.UTF8}
                client.Headers(HttpRequestHeader.ContentType) = "application/x-www-form-urlencoded"
                answer = client.UploadString(FUrl, body.ToString())
            End Using
            Dim newLine As Integer = answer.IndexOf(vbLf)
            Dim status As String = If(newLine < 0, answer, answer.Substring(0, newLine)).Trim()
            Dim payload As String = If(newLine < 0, String.Empty, answer.Substring(newLine + 1))
            If status <> "OK" Then Throw New InvalidOperationException(payload)
            Return payload
        End Function

        Private Class SmartLoginServiceProxy
            Implements IMultiDbLoginServiceV5

            Private ReadOnly FConnection As SmartConnectionLib

            Public Sub New(ByVal connection As SmartConnectionLib)
                FConnection = connection
            End Sub

            Public Function GetConnectionNames() As String() Implements IMultiDbLoginServiceV5.GetConnectionNames
                Return FConnection.Send("GetConnectionNames").Split(New String() {vbLf}, StringSplitOptions.RemoveEmptyEntries)
            End Function

            Public Function GetDefaultConnectionName() As String Implements IMultiDbLoginServiceV5.GetDefaultConnectionName
                Return FConnection.Send("GetDefaultConnectionName")
            End Function

            ''' <summary>
            ''' In this stub, userInfo stays as it was passed in and is never filled. The Data
            ''' Abstract login service instead fills it with the signed-in user's details.
            ''' </summary>
            Public Function Login(ByVal userName As String, ByVal password As String, ByVal connectionName As String, ByRef userInfo As UserInfo) As Boolean Implements IMultiDbLoginServiceV5.Login
                Return FConnection.Send("Login", "user", userName, "password", password, "connection", connectionName) = "True"
            End Function

            Public Sub Logout() Implements IBaseLoginService.Logout
                FConnection.Send("Logout")
            End Sub
        End Class
    End Class
End Namespace
