' Calls a remote GetConnectionString operation asynchronously over a RemObjects SDK client
' channel, extending the base multi-database login proxy. BeginGetConnectionString packs the
' connection name into a request message and hands it to the channel. EndGetConnectionString takes
' the IAsyncResult that call returned and reads the string result from the response message, so
' each Begin call is paired with one End call on the same result.
Imports SmartINCardFileIntegration
Imports RemObjects.SDK


Namespace Global.SmartElviRixFileIntegration.SmartIMSLibrary
Public Class SmartMultiDBLoginService_AsyncProxy
   Inherits RemObjects.DataAbstract.Server.MultiDbLoginServiceV5_AsyncProxy
   Implements ISmartMultiDBLoginService_Async
 
 
   Public Sub New(ByVal aMessage As RemObjects.SDK.IMessage, ByVal aClientChannel As RemObjects.SDK.IClientChannel)
      MyBase.New(aMessage, aClientChannel)
   End Sub
   Public Sub New(ByVal aMessage As RemObjects.SDK.IMessage, ByVal aClientChannel As RemObjects.SDK.IClientChannel, ByVal aOverrideInterfaceName As String)
      MyBase.New(aMessage, aClientChannel, aOverrideInterfaceName)
   End Sub
   Public Sub New(ByVal aRemoteService As RemObjects.SDK.IRemoteService)
      MyBase.New(aRemoteService)
   End Sub
   Public Sub New(ByVal aRemoteService As RemObjects.SDK.IRemoteService, ByVal aOverrideInterfaceName As String)
      MyBase.New(aRemoteService, aOverrideInterfaceName)
   End Sub

 
   ''' <summary>
   ''' Default interface name for this proxy; the constructors that take aOverrideInterfaceName pass
   ''' another name to the base class instead.
   ''' </summary>
   Protected Overrides Function __GetInterfaceName() As String
      Return "SmartMultiDBLoginService"
   End Function
 
   Public Overridable Function BeginGetConnectionString(ByVal aConnectionName As String, ByVal __Callback As AsyncCallback, ByVal __UserData As Object) As IAsyncResult Implements ISmartMultiDBLoginService_Async.BeginGetConnectionString
      Dim requestMessage As RemObjects.SDK.IMessage = MyBase.__GetMessage()
      ' The message is initialized, then written, then finalized before dispatch; __Callback and
      ' __UserData go to the channel for completion.
      requestMessage.InitializeRequestMessage(Me.__ClientChannel, "SmartIMSLibrary", MyBase.__GetActiveInterfaceName(), "GetConnectionString")
      requestMessage.WriteUtf8String("aConnectionName", aConnectionName)
      requestMessage.FinalizeMessage()
      Return Me.__ClientChannel.AsyncDispatch(requestMessage, __Callback, __UserData)
   End Function
   Public Overridable Function EndGetConnectionString(ByVal __AsyncResult As IAsyncResult) As String Implements ISmartMultiDBLoginService_Async.EndGetConnectionString
      Dim result As String
      ' The cast needs the IAsyncResult produced by the channel's AsyncDispatch; any other kind
      ' throws InvalidCastException.
      Dim responseMessage As RemObjects.SDK.IMessage = CType(__AsyncResult, IClientAsyncResult).Message
      result = responseMessage.ReadAnsiString("Result")
      ' The response is cleared only after Result has been copied into a local.
      responseMessage.Clear()
      Return result
   End Function
 
 
End Class
End Namespace
