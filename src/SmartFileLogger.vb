' Appends timestamped lines to a daily text file in a Log folder beside the application, through
' one shared instance, and only while the embedded database setting EnableLogFile is exactly "Y".
Imports System.IO

Public Class SmartFileLogger

  Private LOG_DIRECTORY As String = String.Format("{0}\{1}\", My.Application.Info.DirectoryPath, "Log")

  Private Shared FInstance As SmartFileLogger

  Public Shared Function Instance() As SmartFileLogger
    If FInstance Is Nothing Then
      FInstance = New SmartFileLogger()
    End If
    Return FInstance
  End Function

  Public Sub WriteToLog(msg As String, title As String)
    If SmartClientEmbeddedDB.Instance().EnableLogFile = "Y" Then

      If Not Directory.Exists(LOG_DIRECTORY) Then
        Directory.CreateDirectory(LOG_DIRECTORY)
      End If

      Dim LogFileName As String
      ' One file per day, named from the current date in yyyy-MM-dd form.
      LogFileName = "Activity_Log_" + Now.ToString("yyyy-MM-dd") + ".txt"
      ' Opening with OpenOrCreate and closing straight away only makes sure the file exists before
      ' the append pass below.
      Using fs As New FileStream(LOG_DIRECTORY + LogFileName, FileMode.OpenOrCreate, FileAccess.ReadWrite)
        Using sr As New StreamWriter(fs)

          sr.Close()
        End Using
        fs.Close()
      End Using

      Using fs As New FileStream(LOG_DIRECTORY + LogFileName, FileMode.Append, FileAccess.Write)
        Using sr As New StreamWriter(fs)
          ' HH is the 24-hour clock, so 13:05:00 is not written as 01:05:00.
          sr.Write((System.DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") + " - " + title + " - " + msg + vbCrLf))
          sr.Close()
        End Using
        fs.Close()
      End Using

    End If
  End Sub

End Class
