' Declares the contracts shared by chat clients and the SmartIMS server: four event sink
' interfaces that receive server events, and the chat service in a blocking form and an
' asynchronous form. Each sink's EventSink attribute gives the event group's wire name and the
' invoker class that decodes incoming messages and calls the sink's methods on the registered
' handlers. Callers use the chat service methods through a proxy. The async interface repeats each
' of those methods as a Begin/End pair and as a Task-returning method.
Namespace SmartIMSLibrary

''' <summary>
''' The invoker named here reads each parameter by a literal string that equals the parameter names
''' below, such as aUserInfo. The Name string, those literals and the server's messages must stay in
''' step, or dispatch will not line up.
''' </summary>
<System.Reflection.Obfuscation(Exclude := True)> _
<RemObjects.SDK.EventSink(Name := "HTTPChatEvents", InvokerClass := GetType(HTTPChatEvents_EventSinkInvoker))> _
Public Interface IHTTPChatEvents
    Inherits RemObjects.SDK.IROEventSink
    Sub OnLogin(aUserInfo As TUserInfo)
    Sub OnLogout(aUserID As [String])
    Sub OnSendMessage(aSenderUserID As [String], aMessage As [String], aIsPrivateMessage As [Boolean])
End Interface

<System.Reflection.Obfuscation(Exclude := True)> _
<RemObjects.SDK.EventSink(Name := "HTTPChatServerEvents", InvokerClass := GetType(HTTPChatServerEvents_EventSinkInvoker))> _
Public Interface IHTTPChatServerEvents
    Inherits RemObjects.SDK.IROEventSink
    Sub OnMandatoryClose(aClientID As [String], aReason As [String])
    Sub OnSystemShutdown(aShutdownDelay As [Int32], aReason As [String])
End Interface

<System.Reflection.Obfuscation(Exclude := True)> _
<RemObjects.SDK.EventSink(Name := "SmartIMSApprovalEvents", InvokerClass := GetType(SmartIMSApprovalEvents_EventSinkInvoker))> _
Public Interface ISmartIMSApprovalEvents
    Inherits RemObjects.SDK.IROEventSink
    Sub OnRequestApproval(aTransactionID As [String], aApproverUserID As [String])
    Sub OnRequestApprovalForSupplierCreditLimit(aTransactionID As [String], aApproverUserID As [String])
End Interface

<System.Reflection.Obfuscation(Exclude := True)> _
<RemObjects.SDK.EventSink(Name := "SmartIMSApprovalRespondEvents", InvokerClass := GetType(SmartIMSApprovalRespondEvents_EventSinkInvoker))> _
Public Interface ISmartIMSApprovalRespondEvents
    Inherits RemObjects.SDK.IROEventSink
    Sub OnRespondApproval(aTransactionID As [String], aRequestorID As [String])
    Sub OnRespondApprovalForSupplierCreditLimit(aTransactionID As [String], aRequestorID As [String])
End Interface

Public Interface ISmartIMSChatService
    Inherits RemObjects.SDK.IROService
    Function Login(aUserID As [String]) As [String]
    Sub Logout()
    Sub SendMessage(aMessageText As [String], aDestination As [String])
    Function GetLoggedUsers() As TUserInfo()
End Interface

Public Interface ISmartIMSChatService_Async
    Inherits RemObjects.SDK.IROService_Async
    ''' <summary>
    ''' Each BeginX call must be finished by its EndX, passing the IAsyncResult that BeginX
    ''' returned; the result is collected there. The XAsync method offers the same call as a Task.
    ''' </summary>
    Function BeginLogin(aUserID As [String], ___Callback As System.AsyncCallback, ___UserData As Object) As System.IAsyncResult
    Function EndLogin(___AsyncResult As System.IAsyncResult) As [String]
    Function LoginAsync(aUserID As [String]) As System.Threading.Tasks.Task(Of [String])
    Function BeginLogout(___Callback As System.AsyncCallback, ___UserData As Object) As System.IAsyncResult
    Sub EndLogout(___AsyncResult As System.IAsyncResult)
    Function LogoutAsync() As System.Threading.Tasks.Task
    Function BeginSendMessage(aMessageText As [String], aDestination As [String], ___Callback As System.AsyncCallback, ___UserData As Object) As System.IAsyncResult
    Sub EndSendMessage(___AsyncResult As System.IAsyncResult)
    Function SendMessageAsync(aMessageText As [String], aDestination As [String]) As System.Threading.Tasks.Task
    Function BeginGetLoggedUsers(___Callback As System.AsyncCallback, ___UserData As Object) As System.IAsyncResult
    Function EndGetLoggedUsers(___AsyncResult As System.IAsyncResult) As TUserInfo()
    Function GetLoggedUsersAsync() As System.Threading.Tasks.Task(Of TUserInfo())
End Interface

End Namespace
