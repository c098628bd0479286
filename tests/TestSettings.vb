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
