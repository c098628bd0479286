' Stand-in for the RemObjects Data Abstract remoting library (not available here): the login-service
' interfaces that the program's Smart connection is typed by.
Namespace RemObjects.DataAbstract.Server
    Public Interface IBaseLoginService
        Sub Logout()
    End Interface

    Public Interface IMultiDbLoginServiceV5
        Inherits IBaseLoginService
        Function GetConnectionNames() As String()
        Function GetDefaultConnectionName() As String
        Function Login(ByVal userName As String, ByVal password As String, ByVal connectionName As String, ByRef userInfo As UserInfo) As Boolean
    End Interface

    ''' <summary>What a login tells of the user; the program passes it on without reading it.</summary>
    Public Class UserInfo
    End Class
End Namespace
