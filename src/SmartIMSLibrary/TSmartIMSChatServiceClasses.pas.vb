' Turns incoming server event messages into calls on client event sinks, and provides factories
' that build service proxies. Each Invoke_ method reads the event's parameters from the message by
' name, in the order the interface method takes them. It then calls that interface method on every
' handler in the list, first to last, with the same values. The event sink interfaces name these
' invoker classes in their attributes. Each Co class only forwards its arguments to a proxy
' constructor and returns the result typed as the service interface.
Imports RemObjects.SDK

Namespace SmartIMSLibrary
<System.Reflection.Obfuscation(Exclude := True)> _
Public Class HTTPChatEvents_EventSinkInvoker
    Inherits RemObjects.SDK.EventSinkInvoker
    ''' <summary>
    ''' Handles the login event, the only event here whose parameter is a structured type rather
    ''' than a string, integer or boolean, so only this method sets up disposal.
    ''' </summary>
    <System.Reflection.Obfuscation(Exclude := True)>
    Shared Sub Invoke_OnLogin(___Handlers As RemObjects.SDK.IROEventSinkHandlers, Message As RemObjects.SDK.IMessage)
        ' Holds the deserialized TUserInfo so that it is released in Finally, even when a handler
        ' throws.
        Dim ___disposer As New ObjectDisposer(1)
        Try
            ' The message is read as TUserInfo in the default streaming format; DirectCast throws
            ' if the value read is of some other type.
            Dim aUserInfo As TUserInfo = DirectCast(Message.Read("aUserInfo", GetType(TUserInfo), StreamingFormat.Default), TUserInfo)
            ' Registered before the loop, so the object is released only after all handlers have
            ' returned. A handler that keeps the reference afterwards keeps an object that has
            ' already been passed to the disposer.
            ___disposer.Add(aUserInfo)

            ' Handlers run in index order. If one throws, or is not an IHTTPChatEvents so that
            ' DirectCast fails, the loop stops and the later handlers get no call. With zero
            ' handlers the body never runs, but the message has still been read.
            For i As Integer = 0 To ___Handlers.Count - 1
               DirectCast(___Handlers(i), IHTTPChatEvents).OnLogin(aUserInfo)
            Next
        Finally
           ___disposer.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The logout event carries only the user ID as a wide string, so there is nothing to dispose
    ''' and no Try block.
    ''' </summary>
    <System.Reflection.Obfuscation(Exclude := True)>
    Shared Sub Invoke_OnLogout(___Handlers As RemObjects.SDK.IROEventSinkHandlers, Message As RemObjects.SDK.IMessage)
        Dim aUserID As [String] = Message.ReadWideString("aUserID")

        For i As Integer = 0 To ___Handlers.Count - 1
            DirectCast(___Handlers(i), IHTTPChatEvents).OnLogout(aUserID)
        Next
    End Sub

    <System.Reflection.Obfuscation(Exclude := True)>
    Shared Sub Invoke_OnSendMessage(___Handlers As RemObjects.SDK.IROEventSinkHandlers, Message As RemObjects.SDK.IMessage)
        Dim aSenderUserID As [String] = Message.ReadWideString("aSenderUserID")
        Dim aMessage As [String] = Message.ReadWideString("aMessage")
        ' All three values are read once, before the loop, so every handler sees identical
        ' arguments: sender, text, then the private flag.
        Dim aIsPrivateMessage As [Boolean] = Message.ReadBoolean("aIsPrivateMessage")

        For i As Integer = 0 To ___Handlers.Count - 1
            DirectCast(___Handlers(i), IHTTPChatEvents).OnSendMessage(aSenderUserID, aMessage, aIsPrivateMessage)
        Next
    End Sub
End Class

<System.Reflection.Obfuscation(Exclude := True)> _
Public Class HTTPChatServerEvents_EventSinkInvoker
    Inherits RemObjects.SDK.EventSinkInvoker
    ''' <summary>
    ''' Server notices for this client: a forced close that gives the client ID and a reason, and a
    ''' shutdown notice that gives a delay and a reason.
    ''' </summary>
    <System.Reflection.Obfuscation(Exclude := True)>
    Shared Sub Invoke_OnMandatoryClose(___Handlers As RemObjects.SDK.IROEventSinkHandlers, Message As RemObjects.SDK.IMessage)
        Dim aClientID As [String] = Message.ReadWideString("aClientID")
        Dim aReason As [String] = Message.ReadWideString("aReason")

        For i As Integer = 0 To ___Handlers.Count - 1
            DirectCast(___Handlers(i), IHTTPChatServerEvents).OnMandatoryClose(aClientID, aReason)
        Next
    End Sub

    <System.Reflection.Obfuscation(Exclude := True)>
    Shared Sub Invoke_OnSystemShutdown(___Handlers As RemObjects.SDK.IROEventSinkHandlers, Message As RemObjects.SDK.IMessage)
        ' The delay goes to handlers exactly as read, with no range check, so zero or negative
        ' values reach them unchanged.
        Dim aShutdownDelay As [Int32] = Message.ReadInt32("aShutdownDelay")
        Dim aReason As [String] = Message.ReadWideString("aReason")

        For i As Integer = 0 To ___Handlers.Count - 1
            DirectCast(___Handlers(i), IHTTPChatServerEvents).OnSystemShutdown(aShutdownDelay, aReason)
        Next
    End Sub
End Class

<System.Reflection.Obfuscation(Exclude := True)> _
Public Class SmartIMSApprovalEvents_EventSinkInvoker
    Inherits RemObjects.SDK.EventSinkInvoker
    ''' <summary>
    ''' Both approval-request events read a transaction ID and an approver user ID, then pass them
    ''' to every ISmartIMSApprovalEvents handler in order.
    ''' </summary>
    <System.Reflection.Obfuscation(Exclude := True)>
    Shared Sub Invoke_OnRequestApproval(___Handlers As RemObjects.SDK.IROEventSinkHandlers, Message As RemObjects.SDK.IMessage)
        Dim aTransactionID As [String] = Message.ReadWideString("aTransactionID")
        Dim aApproverUserID As [String] = Message.ReadWideString("aApproverUserID")

        For i As Integer = 0 To ___Handlers.Count - 1
            DirectCast(___Handlers(i), ISmartIMSApprovalEvents).OnRequestApproval(aTransactionID, aApproverUserID)
        Next
    End Sub

    <System.Reflection.Obfuscation(Exclude := True)>
    Shared Sub Invoke_OnRequestApprovalForSupplierCreditLimit(___Handlers As RemObjects.SDK.IROEventSinkHandlers, Message As RemObjects.SDK.IMessage)
        Dim aTransactionID As [String] = Message.ReadWideString("aTransactionID")
        Dim aApproverUserID As [String] = Message.ReadWideString("aApproverUserID")

        For i As Integer = 0 To ___Handlers.Count - 1
            DirectCast(___Handlers(i), ISmartIMSApprovalEvents).OnRequestApprovalForSupplierCreditLimit(aTransactionID, aApproverUserID)
        Next
    End Sub
End Class

<System.Reflection.Obfuscation(Exclude := True)> _
Public Class SmartIMSApprovalRespondEvents_EventSinkInvoker
    Inherits RemObjects.SDK.EventSinkInvoker
    ''' <summary>
    ''' Each approval-response event carries a transaction ID and the requestor's ID, and is
    ''' delivered to every ISmartIMSApprovalRespondEvents handler.
    ''' </summary>
    <System.Reflection.Obfuscation(Exclude := True)>
    Shared Sub Invoke_OnRespondApproval(___Handlers As RemObjects.SDK.IROEventSinkHandlers, Message As RemObjects.SDK.IMessage)
        Dim aTransactionID As [String] = Message.ReadWideString("aTransactionID")
        Dim aRequestorID As [String] = Message.ReadWideString("aRequestorID")

        For i As Integer = 0 To ___Handlers.Count - 1
            DirectCast(___Handlers(i), ISmartIMSApprovalRespondEvents).OnRespondApproval(aTransactionID, aRequestorID)
        Next
    End Sub

    <System.Reflection.Obfuscation(Exclude := True)>
    Shared Sub Invoke_OnRespondApprovalForSupplierCreditLimit(___Handlers As RemObjects.SDK.IROEventSinkHandlers, Message As RemObjects.SDK.IMessage)
        Dim aTransactionID As [String] = Message.ReadAnsiString("aTransactionID")
        Dim aRequestorID As [String] = Message.ReadAnsiString("aRequestorID")

        For i As Integer = 0 To ___Handlers.Count - 1
            DirectCast(___Handlers(i), ISmartIMSApprovalRespondEvents).OnRespondApprovalForSupplierCreditLimit(aTransactionID, aRequestorID)
        Next
    End Sub
End Class

''' <summary>
''' Each overload builds a new SmartIMSService_AsyncProxy from one of four sources: a message and
''' channel, an existing remote service, a Uri, or a URL string. Nothing is cached, so every call
''' returns a separate instance.
''' </summary>
Public Class CoSmartIMSServiceAsync
    Public Shared Function Create(message As IMessage, clientChannel As IClientChannel) As ISmartIMSService_Async
        Return New SmartIMSService_AsyncProxy(message, clientChannel)
    End Function
    Public Shared Function Create(remoteService As IRemoteService) As ISmartIMSService_Async
        Return New SmartIMSService_AsyncProxy(remoteService)
    End Function
    Public Shared Function Create(uri As Uri) As ISmartIMSService_Async
        Return New SmartIMSService_AsyncProxy(uri)
    End Function
    Public Shared Function Create(url As [String]) As ISmartIMSService_Async
        Return New SmartIMSService_AsyncProxy(url)
    End Function
End Class
''' <summary>
''' Same four entry points as above, each returning a fresh SmartMultiDBLoginService_AsyncProxy
''' typed as its async interface.
''' </summary>
Public Class CoSmartMultiDBLoginServiceAsync
    Public Shared Function Create(message As IMessage, clientChannel As IClientChannel) As ISmartMultiDBLoginService_Async
        Return New SmartMultiDBLoginService_AsyncProxy(message, clientChannel)
    End Function
    Public Shared Function Create(remoteService As IRemoteService) As ISmartMultiDBLoginService_Async
        Return New SmartMultiDBLoginService_AsyncProxy(remoteService)
    End Function
    Public Shared Function Create(uri As Uri) As ISmartMultiDBLoginService_Async
        Return New SmartMultiDBLoginService_AsyncProxy(uri)
    End Function
    Public Shared Function Create(url As [String]) As ISmartMultiDBLoginService_Async
        Return New SmartMultiDBLoginService_AsyncProxy(url)
    End Function
End Class

''' <summary>
''' Blocking chat client: each overload wraps its arguments in a new SmartIMSChatService_Proxy,
''' which callers use through ISmartIMSChatService.
''' </summary>
Public Class CoSmartIMSChatService
    Public Shared Function Create(message As IMessage, clientChannel As IClientChannel) As ISmartIMSChatService
        Return New SmartIMSChatService_Proxy(message, clientChannel)
    End Function
    Public Shared Function Create(remoteService As IRemoteService) As ISmartIMSChatService
        Return New SmartIMSChatService_Proxy(remoteService)
    End Function
    Public Shared Function Create(uri As Uri) As ISmartIMSChatService
        Return New SmartIMSChatService_Proxy(uri)
    End Function
    Public Shared Function Create(url As [String]) As ISmartIMSChatService
        Return New SmartIMSChatService_Proxy(url)
    End Function
End Class
''' <summary>
''' The asynchronous counterpart returns a new SmartIMSChatService_AsyncProxy, giving the Begin/End
''' and Task forms of the same four chat calls.
''' </summary>
Public Class CoSmartIMSChatServiceAsync
    Public Shared Function Create(message As IMessage, clientChannel As IClientChannel) As ISmartIMSChatService_Async
        Return New SmartIMSChatService_AsyncProxy(message, clientChannel)
    End Function
    Public Shared Function Create(remoteService As IRemoteService) As ISmartIMSChatService_Async
        Return New SmartIMSChatService_AsyncProxy(remoteService)
    End Function
    Public Shared Function Create(uri As Uri) As ISmartIMSChatService_Async
        Return New SmartIMSChatService_AsyncProxy(uri)
    End Function
    Public Shared Function Create(url As [String]) As ISmartIMSChatService_Async
        Return New SmartIMSChatService_AsyncProxy(url)
    End Function
End Class
End Namespace
