' Stand-in for the Atp FTP component (not available here), with the members the integration screen
' calls, working through FtpWebRequest: Connect and Authenticate keep the server and login, and
' each transfer is one request.
Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Text
Imports Atp.IO

Namespace Atp.IO
    Public Interface IFileInfo
        ReadOnly Property Name As String
    End Interface

    Public NotInheritable Class FileSystemPath
        ''' <summary>The last part of a remote path: "dir/sub/a.txt" gives "a.txt".</summary>
        Public Shared Function GetRemoteFileName(ByVal path As String) As String
            Return path.Substring(path.LastIndexOf("/"c) + 1)
        End Function
    End Class
End Namespace

Namespace Atp.Net
    Public Enum FileTransferType
        Ascii
        Binary
    End Enum

    Public Class FtpFileInfo
        Implements IFileInfo

        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Name As String Implements IFileInfo.Name
    End Class

    Public Class Ftp
        Inherits Component

        Private FServer As String
        Private FCredentials As NetworkCredential

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Encoding As Encoding = Encoding.UTF8
        Public Property KeepAliveDuringTransfer As Boolean
        Public Property KeepAliveInterval As Integer
        Public Property MaxDownloadSpeed As Integer
        Public Property MaxUploadSpeed As Integer
        Public Property Passive As Boolean = True
        Public Property SynchronizingObject As ISynchronizeInvoke
        Public Property Timeout As Integer = 60000
        Public Property TransferType As FileTransferType = FileTransferType.Binary

        ''' <summary>host may be a name or an ftp:// address.</summary>
        Public Sub Connect(ByVal host As String, ByVal port As Integer)
            Dim address As New UriBuilder(If(host.Contains("://"), host, "ftp://" & host)) With {.Port = port}
            FServer = address.Uri.GetLeftPart(UriPartial.Authority)
            FCredentials = New NetworkCredential("anonymous", "anonymous@")
            ' Connect already logs in, as anonymous, and asks for the working directory. It throws
            ' on a server that refuses anonymous login. In FTP, opening the connection and logging
            ' in are separate steps, and this component's separate Authenticate call leaves the
            ' login for later.
            Request("", WebRequestMethods.Ftp.PrintWorkingDirectory).Dispose()
        End Sub

        Public Sub Authenticate(ByVal userName As String, ByVal password As String)
            FCredentials = New NetworkCredential(userName, password)
            Request("", WebRequestMethods.Ftp.PrintWorkingDirectory).Dispose()
        End Sub

        Public Sub Disconnect()
            FServer = Nothing
        End Sub

        Public Function ListDirectory(ByVal path As String) As List(Of IFileInfo)
            Using response As FtpWebResponse = Request(path, WebRequestMethods.Ftp.ListDirectory)
                Using reader As New StreamReader(response.GetResponseStream(), Encoding)
                    Return reader.ReadToEnd().Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(n) CType(New FtpFileInfo(FileSystemPath.GetRemoteFileName(n)), IFileInfo)).ToList()
                End Using
            End Using
        End Function

        Public Function GetFileLength(ByVal path As String) As Long
            Using response As FtpWebResponse = Request(path, WebRequestMethods.Ftp.GetFileSize)
                Return response.ContentLength
            End Using
        End Function

        Public Sub DownloadFile(ByVal remotePath As String, ByVal localPath As String)
            Using response As FtpWebResponse = Request(remotePath, WebRequestMethods.Ftp.DownloadFile)
                Using target As FileStream = File.Create(localPath)
                    response.GetResponseStream().CopyTo(target)
                End Using
            End Using
        End Sub

        Private Function Request(ByVal path As String, ByVal method As String) As FtpWebResponse
            If FServer Is Nothing Then Throw New InvalidOperationException("Not connected.")
            Dim ftpRequest As FtpWebRequest = CType(WebRequest.Create(FServer & "/" & path.TrimStart("/"c)), FtpWebRequest)
            ftpRequest.Method = method
            ftpRequest.Credentials = FCredentials
            ftpRequest.UsePassive = Passive
            ftpRequest.UseBinary = TransferType = FileTransferType.Binary
            ftpRequest.Timeout = Timeout
            ftpRequest.KeepAlive = KeepAliveDuringTransfer
            Return CType(ftpRequest.GetResponse(), FtpWebResponse)
        End Function
    End Class
End Namespace
