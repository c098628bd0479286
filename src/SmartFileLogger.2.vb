' Appends timestamped lines to a daily text file in a Log folder beside the application, but only
' while the embedded database setting EnableLogFile is Y; Instance hands out one shared logger
' created on first use.
Imports System.IO

Public Class SmartFileLogger

    Private LOG_DIRECTORY As String
    Private Shared FInstance As SmartFileLogger

    Public Shared Function Instance() As SmartFileLogger
        If FInstance Is Nothing Then
            FInstance = New SmartFileLogger()
        End If

        Return FInstance
    End Function

    Public Sub New()

        ' The path ends with a backslash so the daily file name can be appended directly.
        Me.LOG_DIRECTORY = _
            String.Format("{0}\{1}\", _
                          My.Application.Info.DirectoryPath, _
                          "Log")
    End Sub

    Public Sub WriteToLog(ByVal msg As String, ByVal title As String)

        ' Only the exact value Y enables logging; any other value, including a lowercase y,
        ' returns without touching the disk.
        If SmartClientEmbeddedDB.Instance().EnableLogFile <> "Y" Then
            Exit Sub
        End If

        If Directory.Exists(Me.LOG_DIRECTORY) = False Then
            Directory.CreateDirectory(Me.LOG_DIRECTORY)
        End If

        Dim FileName As String = "Activity_Log_" + Now.ToString("yyyy-MM-dd") + ".txt"

        ' OpenOrCreate creates the file if it is missing and leaves existing content untouched;
        ' the append below then adds one line of the form time - title - message.
        Using fs As FileStream = New FileStream(Me.LOG_DIRECTORY + FileName, FileMode.OpenOrCreate, FileAccess.ReadWrite)
            Using writer As New StreamWriter(fs)
                writer.Close()
            End Using
            fs.Close()
        End Using

        Using fs As FileStream = New FileStream(Me.LOG_DIRECTORY + FileName, FileMode.Append, FileAccess.Write)
            Using writer As StreamWriter = New StreamWriter(fs)
                writer.Write(DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") + " - " + title + " - " + msg + vbCrLf)
                writer.Close()
            End Using
            fs.Close()
        End Using
    End Sub
End Class
