' Builds SmartIMSService_Proxy objects typed as ISmartIMSService, from a message plus client
' channel, an existing remote service, a Uri or a URL string.
Imports RemObjects.SDK

Namespace SmartIMSLibrary

Public Class CoSmartIMSService
  ''' <summary>
  ''' Every overload creates a new proxy on each call; nothing is cached or shared between callers.
  ''' </summary>
  Public Shared Function Create(ByVal message As RemObjects.SDK.IMessage, ByVal clientChannel As RemObjects.SDK.IClientChannel) As ISmartIMSService
  return new SmartIMSService_Proxy(message, clientChannel)
End Function

Public Shared Function Create(ByVal remoteService As RemObjects.SDK.IRemoteService) As ISmartIMSService
    return New SmartIMSService_Proxy(remoteService)
  End Function

Public Shared Function Create(ByVal uri As System.Uri) As ISmartIMSService
  return new SmartIMSService_Proxy(uri)
End Function

Public Shared Function Create(ByVal url As String) As ISmartIMSService
  return new SmartIMSService_Proxy(url)
End Function

End Class

End Namespace
