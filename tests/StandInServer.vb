Imports System.Net.Sockets

''' <summary>Starts a stand-in server from stubs/ on a free 127.0.0.1 port with its own data file
''' copy, and stops it on Dispose.</summary>
Public Class StandInServer
    Implements IDisposable

    ''' <summary>
    ''' The server process, killed in Dispose if it has not exited.
    ''' </summary>
    Private ReadOnly FProcess As Process
    Public ReadOnly Port As Integer
    Public ReadOnly DataFile As String

    Public Sub New(ByVal name As String, Optional ByVal prepare As Action(Of DataSet) = Nothing)
        ' Binding port 0 lets the system pick a free port; the listener is stopped so the server
        ' can bind it.
        Dim probe As New TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Port = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        DataFile = IO.Path.Combine(IO.Path.GetTempPath(), name & "-" & Guid.NewGuid().ToString("N") & ".dat")
        Dim ds As New DataSet
        ds.ReadXml(IO.Path.Combine(OutputFolder, name & ".dat"))
        ' prepare may change the copied data, such as adding rows, before it is written for the
        ' server.
        If prepare IsNot Nothing Then prepare(ds)
        ds.WriteXml(DataFile, XmlWriteMode.WriteSchema)
        FProcess = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" {1} ""{2}""", IO.Path.Combine(OutputFolder, name & ".exe"), Port, DataFile)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' Tries to connect up to 100 times, 100 ms apart; the constructor returns on the first
        ' success, or throws after about ten seconds.
        For i As Integer = 1 To 100
            Try
                Using client As New TcpClient("127.0.0.1", Port)
                    Return
                End Using
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Throw New TimeoutException(name & " did not start")
    End Sub

    Public ReadOnly Property Journal As String
        Get
            Return If(File.Exists(DataFile & ".journal"), File.ReadAllText(DataFile & ".journal"), "")
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not FProcess.HasExited Then FProcess.Kill()
        FProcess.WaitForExit()
        File.Delete(DataFile)
        ' Both the data copy and its journal are deleted; File.Delete does nothing when a file is
        ' missing.
        File.Delete(DataFile & ".journal")
    End Sub
End Class
