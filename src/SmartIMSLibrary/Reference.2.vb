' Turns incoming event messages into calls on client-side event interfaces, with one invoker class
' per interface and one shared method per event. Each method first reads the event's named
' parameters from the message, then calls the same interface method on every registered handler,
' in list order. The parameters are read once, before the loop, so every handler gets the same
' values.
Imports System.Xml.Serialization
Imports RemObjects.SDK

Namespace SmartIMSLibrary

    <System.Reflection.Obfuscation(Exclude:=true)>  _
    Public Class HTTPChatServerEvents_EventSinkInvoker
        Inherits RemObjects.SDK.EventSinkInvoker
        
        <System.Reflection.Obfuscation(Exclude:=true)>  _
        Public Shared Sub Invoke_OnMandatoryClose(ByVal ___Handlers As RemObjects.SDK.IROEventSinkHandlers, ByVal Message As RemObjects.SDK.IMessage)
            ' The message is decoded before the handler count is checked, so its parameters are
            ' consumed even when nobody is listening.
            Dim aClientID As String = Message.ReadWideString("aClientID")
            Dim aReason As String = Message.ReadWideString("aReason")
            Dim __Index As Int32
            ' With no handlers, Count is 0 and the loop runs from 0 to -1, which executes zero
            ' times, so the event is silently dropped.
            For __Index = 0 To ___Handlers.Count-1
                ' CType throws InvalidCastException if a registered handler does not implement
                ' IHTTPChatServerEvents. The exception leaves the loop, so handlers after it never
                ' see the event.
                CType(___Handlers(__Index),IHTTPChatServerEvents).OnMandatoryClose(aClientID, aReason)
            Next
              
        End Sub
        
        <System.Reflection.Obfuscation(Exclude:=true)>  _
        Public Shared Sub Invoke_OnSystemShutdown(ByVal ___Handlers As RemObjects.SDK.IROEventSinkHandlers, ByVal Message As RemObjects.SDK.IMessage)
            ' The delay is read as a 32-bit integer, and the reason as a wide string, so the
            ' sender must write these two types under these names.
            Dim aShutdownDelay As Integer = Message.ReadInt32("aShutdownDelay")
            Dim aReason As String = Message.ReadWideString("aReason")
            Dim __Index As Int32
            For __Index = 0 To ___Handlers.Count-1
                CType(___Handlers(__Index),IHTTPChatServerEvents).OnSystemShutdown(aShutdownDelay, aReason)
            Next
              
        End Sub
    End Class
    
    <System.Reflection.Obfuscation(Exclude:=true)>  _
    Public Class SmartIMSApprovalEvents_EventSinkInvoker
        Inherits RemObjects.SDK.EventSinkInvoker
        
        <System.Reflection.Obfuscation(Exclude:=true)>  _
        Public Shared Sub Invoke_OnRequestApproval(ByVal ___Handlers As RemObjects.SDK.IROEventSinkHandlers, ByVal Message As RemObjects.SDK.IMessage)
            ' This reads the same pair of parameters as the supplier credit limit event below, and
            ' each handler's method decides what the pair means.
            Dim aTransactionID As String = Message.ReadWideString("aTransactionID")
            Dim aApproverUserID As String = Message.ReadWideString("aApproverUserID")
            Dim __Index As Int32
            For __Index = 0 To ___Handlers.Count-1
                CType(___Handlers(__Index),ISmartIMSApprovalEvents).OnRequestApproval(aTransactionID, aApproverUserID)
            Next
              
        End Sub
        
        <System.Reflection.Obfuscation(Exclude:=true)>  _
        Public Shared Sub Invoke_OnRequestApprovalForSupplierCreditLimit(ByVal ___Handlers As RemObjects.SDK.IROEventSinkHandlers, ByVal Message As RemObjects.SDK.IMessage)
            Dim aTransactionID As String = Message.ReadWideString("aTransactionID")
            Dim aApproverUserID As String = Message.ReadWideString("aApproverUserID")
            Dim __Index As Int32
            For __Index = 0 To ___Handlers.Count-1
                ' Handlers are called one at a time, so a slow or throwing handler delays or
                ' blocks every handler after it.
                CType(___Handlers(__Index),ISmartIMSApprovalEvents).OnRequestApprovalForSupplierCreditLimit(aTransactionID, aApproverUserID)
            Next
              
        End Sub
    End Class
    
    <System.Reflection.Obfuscation(Exclude:=true)>  _
    Public Class SmartIMSApprovalRespondEvents_EventSinkInvoker
        Inherits RemObjects.SDK.EventSinkInvoker
        
        <System.Reflection.Obfuscation(Exclude:=true)>  _
        Public Shared Sub Invoke_OnRespondApproval(ByVal ___Handlers As RemObjects.SDK.IROEventSinkHandlers, ByVal Message As RemObjects.SDK.IMessage)
            Dim aTransactionID As String = Message.ReadWideString("aTransactionID")
            Dim aRequestorID As String = Message.ReadWideString("aRequestorID")
            Dim __Index As Int32
            For __Index = 0 To ___Handlers.Count-1
                ' Each handler must implement ISmartIMSApprovalRespondEvents, and the cast and
                ' call follow the same rules as the other invokers.
                CType(___Handlers(__Index),ISmartIMSApprovalRespondEvents).OnRespondApproval(aTransactionID, aRequestorID)
            Next
              
        End Sub
        
        <System.Reflection.Obfuscation(Exclude:=true)>  _
        Public Shared Sub Invoke_OnRespondApprovalForSupplierCreditLimit(ByVal ___Handlers As RemObjects.SDK.IROEventSinkHandlers, ByVal Message As RemObjects.SDK.IMessage)
            ' Unlike every other read in this document, these values are read with ReadAnsiString,
            ' so the sender must write them as ANSI strings.
            Dim aTransactionID As String = Message.ReadAnsiString("aTransactionID")
            Dim aRequestorID As String = Message.ReadAnsiString("aRequestorID")
            Dim __Index As Int32
            For __Index = 0 To ___Handlers.Count-1
                CType(___Handlers(__Index),ISmartIMSApprovalRespondEvents).OnRespondApprovalForSupplierCreditLimit(aTransactionID, aRequestorID)
            Next
              
        End Sub
    End Class
    
End Namespace
