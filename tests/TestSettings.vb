''' <summary>Gives each test its own copy of the shipped settings file.</summary>
Public Module TestSettings
    Public ReadOnly Property OutputFolder As String
        Get
            Return TestContext.CurrentContext.TestDirectory
        End Get
    End Property

    Public Function UseFreshSettings() As String
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "incard-" & Guid.NewGuid().ToString("N") & ".dat")
        File.Copy(IO.Path.Combine(OutputFolder, "SmartINCardFileIntegration.dat"), path)
        SmartClientEmbeddedDB.Instance.DatasetFile = path
        SmartClientEmbeddedDB.Instance.RefreshProperty()
        Return path
    End Function
End Module

''' <summary>Screens shown by the tests, and the settings a complete setup writes.</summary>
Public Module TestScreens
    ''' <summary>Lets the shown forms handle what is queued for them.</summary>
    Public Sub Pump(Optional ByVal times As Integer = 5)
        For i As Integer = 1 To times
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
    End Sub

    Public Function FirstMacAddress() As String
        Return Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces().Select(Function(n) n.GetPhysicalAddress().ToString()).FirstOrDefault(Function(m) m <> "")
    End Function

    ''' <summary>Writes the settings that the setup wizard leaves after all four steps.</summary>
    Public Sub WriteCompleteSettings(ByVal smartPort As Integer, ByVal incardUrl As String, Optional ByVal mac As String = Nothing)
        With SmartClientEmbeddedDB.Instance
            .WritePropertyServerRegisterDetail("i-Center", "http", "127.0.0.1", smartPort.ToString())
            .WritePropertyServerConnectionDetail("i-Center", "ACC2020", "admin", "admin", "Y")
            .WritePropertyTerminalSetting("M001", If(mac, FirstMacAddress()), "T01", "SC-1", "1", incardUrl, incardUrl, incardUrl, incardUrl, incardUrl)
            .WritePropertySynchronizationSetting("1", "00:00:00", "MEMBER", 2, 100)
        End With
    End Sub

End Module

''' <summary>A fixture that shows the main window and closes it after each test.</summary>
Public MustInherit Class MainWindowFixture
    Protected FMain As inc00000

    Protected Sub ShowMainWindow()
        FMain = New inc00000
        FMain.Show()
        Pump()
    End Sub

    <TearDown>
    Public Sub CloseWindow()
        If FMain IsNot Nothing Then FMain.Dispose()
        FMain = Nothing
    End Sub
End Class
