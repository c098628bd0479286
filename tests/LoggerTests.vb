''' <summary>
''' Checks that SmartFileLogger appends a dated line holding the title and message to today's file
''' under the Log folder beside the program. It also checks that nothing more is added once logging
''' is switched off in the settings.
''' </summary>
<TestFixture>
Public Class LoggerTests
    Private ReadOnly Property TodayLog As String
        Get
            ' GetEntryAssembly can return Nothing under a test host, so the logger's own assembly
            ' gives the folder instead.
            Dim folder As String = IO.Path.GetDirectoryName(If(Reflection.Assembly.GetEntryAssembly(), GetType(SmartFileLogger).Assembly).Location)
            Return IO.Path.Combine(folder, "Log", "Activity_Log_" & Now.ToString("yyyy-MM-dd") & ".txt")
        End Get
    End Property

    Private Function LogText() As String
        Return If(File.Exists(TodayLog), File.ReadAllText(TodayLog), "")
    End Function

    <Test>
    Public Sub WritesADatedLineOnlyWhenEnabled()
        UseFreshSettings()
        Dim marker As String = Guid.NewGuid().ToString()
        SmartFileLogger.Instance.WriteToLog(marker, "Title")
        Assert.That(LogText(), Does.Contain(Now.ToString("yyyy-MM-dd") & " ").And.Contain(" - Title - " & marker & vbCrLf))

        SmartClientEmbeddedDB.Instance.WritePropertyServerConnectionDetail("", "", "", "", "N")
        Dim before As String = LogText()
        SmartFileLogger.Instance.WriteToLog("not written", "Title")
        Assert.That(LogText(), [Is].EqualTo(before))
    End Sub
End Class
