' Stand-in for the RemObjects SDK and Data Abstract remoting components (not available here) that
' the 2016 main window's designer creates; the program's Smart calls go through SmartAccLibrary's
' SmartConnectionLib, so these only keep what the designer sets.
Imports System.ComponentModel

Namespace RemObjects.SDK
    Public Enum ParameterDirection
        [In]
        Out
        InOut
        Result
    End Enum

    Public Class RequestParameter
        Public Sub New(ByVal name As String, ByVal dataType As String, ByVal direction As ParameterDirection)
            Me.Name = name
            Me.DataType = dataType
            Me.Direction = direction
        End Sub
        Public ReadOnly Property Name As String
        Public ReadOnly Property DataType As String
        Public ReadOnly Property Direction As ParameterDirection
    End Class

    Public Class RequestParameters
        Inherits List(Of RequestParameter)
        Public Overloads Sub Add(ByVal name As String, ByVal dataType As String, ByVal direction As ParameterDirection)
            Add(New RequestParameter(name, dataType, direction))
        End Sub
    End Class

    Public Class BinSerializer
        Public Sub New()
        End Sub
        Public Sub New(ByVal encoding As System.Text.Encoding)
        End Sub
        Public Property TypeFactory As Object
    End Class

    Public Class BinMessage
        Inherits Component
        Public Property ContentType As String
        Public Property InterfaceName As String
        Public Property MaxDecompressedMessageSize As Integer
        Public Property MaxMessageSize As Integer
        Public Property MessageName As String
        Public Property SerializerInstance As BinSerializer
    End Class

    Public Class IpHttpClientChannel
        Inherits Component
        Public Property Password As String
        Public Property TargetUrl As String
        Public Property UseConnectionPooling As Boolean
        Public Property UserName As String
    End Class

    Public Class RemoteService
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
        Public Property Channel As IpHttpClientChannel
        Public Property Message As BinMessage
        Public Property ServiceName As String
    End Class
End Namespace

Namespace RemObjects.DataAbstract
    Public Class Bin2DataStreamer
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub
        Public Property SendReducedDelta As Boolean
    End Class

    Public Class RemoteRequest
        Public Property MethodName As String
        Public ReadOnly Property Parameters As New SDK.RequestParameters
        Public Property IncomingDataParameter As String
        Public Property OutgoingTableNamesParameter As String
        Public Property IncomingDeltaParameter As String
        Public Property OutgoingDeltaParameter As String
        Public Property IncomingSchemaParameter As String
    End Class

    Public Class RemoteDataAdapter
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property DataRequestCall As New RemoteRequest
        Public ReadOnly Property DataUpdateCall As New RemoteRequest
        Public ReadOnly Property SchemaCall As New RemoteRequest
        Public Property DataStreamer As Bin2DataStreamer
        Public Property DynamicSelect As Boolean
        Public Property RemoteService As SDK.RemoteService
        Public Property ScriptProvider As Object

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
