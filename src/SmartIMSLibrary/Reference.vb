' Declares a login service contract that extends the Data Abstract multi-database login interface
' with a by-name connection-string lookup, plus a matching asynchronous contract.
Option Strict On
Option Explicit On

Imports System
Imports RemObjects.SDK
Imports RemObjects.SDK.[AsyncExtensions]
Imports System.Threading.Tasks

Namespace SmartIMSLibrary
    
    Public Interface ISmartMultiDBLoginService
        Inherits RemObjects.DataAbstract.Server.IMultiDbLoginServiceV5
        
        Function GetConnectionString(ByVal aConnectionName As String) As String
    End Interface
    
    Public Interface ISmartMultiDBLoginService_Async
        Inherits RemObjects.DataAbstract.Server.IMultiDbLoginServiceV5_Async
        
        ''' <summary>
        ''' Each Begin call is completed by passing its IAsyncResult to EndGetConnectionString,
        ''' which returns the string.
        ''' </summary>
        Function BeginGetConnectionString(ByVal aConnectionName As String, ByVal ___Callback As System.AsyncCallback, ByVal ___UserData As Object) As System.IAsyncResult
        
        Function EndGetConnectionString(ByVal ___AsyncResult As System.IAsyncResult) As String
        
        ''' <summary>
        ''' Task-based alternative to the Begin/End pair for the same lookup.
        ''' </summary>
        Function GetConnectionStringAsync(ByVal aConnectionName As String) As System.Threading.Tasks.Task(Of String)
    End Interface
End Namespace
