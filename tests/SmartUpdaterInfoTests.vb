

''' <summary>
''' Runs an update script listed in the AcSmartUpdater table against the SmartServer process.
''' Through the server's journal it checks that the script's statements, the run record update and
''' the table creation reached the server.
''' </summary>
<TestFixture>
Public Class SmartUpdaterInfoTests
    <Test>
    Public Sub UpdateScriptsReachTheSmartServer()
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        ' The script has two statements separated by a GO line; both must appear in the journal.
        File.WriteAllText(IO.Path.Combine(folder, "upd1.sql"), "CREATE TABLE T1 (A int)" & vbCrLf & "GO" & vbCrLf & "INSERT INTO T1 VALUES (1)" & vbCrLf)
        Using server As New StandInServer("SmartServer", Sub(ds) ds.Tables("AcSmartUpdater").Rows.Add("SmartINCardFileIntegration", "2020.2", "0000", 2, "upd1.sql", "N", 0, "N"))
            SmartConnectionLib.ResetInstance("http://127.0.0.1:" & server.Port & "/bin", "SmartIMSService")
            ' The test relies on upd1.sql being found in the folder of ProgramPath.
            SmartUpdaterInfo.Instance.ProgramPath = IO.Path.Combine(folder, "SmartINCardFileIntegration.exe")
            SmartUpdaterInfo.RunUpdateScript()
            SmartUpdaterInfo.CreateSmartUpdaterTableToDB()

            Dim journal As String = server.Journal
            Assert.That(journal, Does.Contain("CREATE TABLE T1 (A int)").And.Contain("INSERT INTO T1 VALUES (1)"))
            Assert.That(journal, Does.Contain("UPDATE AcSmartUpdater SET IsScriptRun = 'Y', ScriptRunCount = ScriptRunCount + 1, IsScriptRunHasError = 'N', ScriptRunDate=GetDate() WHERE ProductName = 'SmartINCardFileIntegration' AND ProductVersion = '2020.2' AND ProductBuild = '0000' AND ScriptSeq = '2'"))
            Assert.That(journal, Does.Contain("CREATE TABLE [dbo].[AcSmartUpdater]("))
        End Using
    End Sub
End Class
