' Holds the program's name, version, build and executable path in one lazily created shared
' instance, and turns them into the key=value command string passed to the updater executable.
' OpenSmartUpdater first kills any running updater processes, then tries the fixed install path,
' then a path stored in the embedded database, and finally asks the user to pick the executable
' and saves that choice. The database part creates the AcSmartUpdater table if it is absent.
' RunUpdateScript then runs each pending script file from the program's folder and records the
' outcome on that script's row.
Imports System.Text
Imports System.Text.RegularExpressions
Imports SmartAccLibrary.ClientConstantUtils
Imports System.IO
Public Class SmartUpdaterInfo

#Region "Constructor"
    ''' <summary>
    ''' Shared backing field filled on the first Instance() call, so every caller sees the same
    ''' ProgramPath and version values.
    ''' </summary>
    Private Shared FInstance As SmartUpdaterInfo

    ''' <summary>
    ''' Protected, so outside code goes through Instance(); ProgramPath starts as the running
    ''' executable's full path, and RunUpdateScript looks for script files in that path's folder.
    ''' </summary>
    Protected Sub New()
        Me.FProgramPath = Application.ExecutablePath
    End Sub
#End Region

#Region "SmartUpdater"
    ''' <summary>
    ''' Key names used in the string that getProgramCommand builds; each is followed by "=" and its
    ''' value, and the pairs are joined with ";".
    ''' </summary>
    Public Const ParamProgramName As String = "ProgramName"
    Public Const ParamProgramVersion As String = "ProgramVersion"
    Public Const ParamProgramBuildNo As String = "ProgramBuild"
    Public Const ParamProgramPath As String = "ProgramPath"
    Public Const ParamCoverYearVersion As String = "CoverYearVersion"
    ''' <summary>
    ''' First location OpenSmartUpdater launches; if starting it throws, the path stored in the
    ''' embedded database is tried next.
    ''' </summary>
    Public Const SmartUpdaterPath As String = "C:\SmartAcc\SmartUpdater\SmartUpdater.exe"
    Public Const DEBUG_SmartUpdaterPath As String = "E:\Working Directory\SmartUpdater\SmartUpdater\bin\Debug\SmartUpdater.exe"
    Public Shared Function Instance() As SmartUpdaterInfo
        If FInstance Is Nothing Then
            FInstance = New SmartUpdaterInfo
        End If
        Return FInstance
    End Function

    ''' <summary>
    ''' The three read-only properties return the product constants below, so name, version and
    ''' build cannot be changed at run time.
    ''' </summary>
    Public ReadOnly Property ProgramName() As String
        Get
            Return ProductName
        End Get
    End Property

    Public ReadOnly Property ProgramVersion() As String
        Get
            Return ProductVersion
        End Get
    End Property

    Public ReadOnly Property ProgramBuildNo() As String
        Get
            Return ProductBuild
        End Get
    End Property

    Private FProgramPath As String
    ''' <summary>
    ''' Settable, so a caller can replace the path sent to the updater, which also changes the
    ''' folder RunUpdateScript searches for scripts.
    ''' </summary>
    Public Property ProgramPath() As String
        Get
            Return Me.FProgramPath
        End Get
        Set(ByVal value As String)
            FProgramPath = value
        End Set
    End Property
#End Region

#Region "Product Versions"
    Public Const ProductName = "SmartINCardFileIntegration"
    Public Const ProductVersion = "2020.2"
    Public Const ProductBuild = "0000"
    Public Const iCenterCompatibleVersion = "2018.1 Build 0014"

    Private FPOSVersion As String
    Private FPOSSocketCompatibleVersion As String
    Private FiCenterVersion As String
    Private FiCenterSocketCompatibleVersion As String

    Public Property POSVersion() As String
        Get
            Return FPOSVersion
        End Get
        Set(ByVal value As String)
            FPOSVersion = value
        End Set
    End Property

    Public Property POSSocketCompatibleVersion() As String
        Get
            Return FPOSSocketCompatibleVersion
        End Get
        Set(ByVal value As String)
            FPOSSocketCompatibleVersion = value
        End Set
    End Property

    Public Property iCenterVersion() As String
        Get
            Return FiCenterVersion
        End Get
        Set(ByVal value As String)
            FiCenterVersion = value
        End Set
    End Property

    Public Property iCenterSocketCompatibleVersion() As String
        Get
            Return FiCenterSocketCompatibleVersion
        End Get
        Set(ByVal value As String)
            FiCenterSocketCompatibleVersion = value
        End Set
    End Property
#End Region

#Region "Function"

    ''' <summary>
    ''' Produces, for example,
    ''' "ProgramName=SmartINCardFileIntegration;ProgramVersion=2020.2;ProgramBuild=0000;ProgramPath=&lt;exe
    ''' path&gt;;CoverYearVersion=9999"; CoverYearVersion is always sent as 9999.
    ''' </summary>
    Public Function getProgramCommand() As String
        Return String.Format("{0}={1};{2}={3};{4}={5};{6}={7};{8}={9}", ParamProgramName, ProgramName, ParamProgramVersion, ProgramVersion, ParamProgramBuildNo, ProgramBuildNo, ParamProgramPath, ProgramPath, ParamCoverYearVersion, "9999")
    End Function

    ''' <summary>
    ''' Stops every process named SmartUpdater and waits for each one to exit, so the next launch
    ''' starts a single fresh copy with the current command string.
    ''' </summary>
    Public Shared Sub KillSmartUpdater()
        Dim pArrProcess() As Process = Process.GetProcessesByName("SmartUpdater")
        For Each proc As Process In pArrProcess
            proc.Kill()
            proc.WaitForExit()
        Next
    End Sub

    ''' <summary>
    ''' Runs a fallback chain: the fixed path, then the stored database path, then a file picker.
    ''' Each step runs only if the previous one threw.
    ''' </summary>
    Public Shared Sub OpenSmartUpdater()
        KillSmartUpdater()
        Try
            System.Diagnostics.Process.Start(SmartUpdaterPath, Instance.getProgramCommand)
        Catch ex As Exception
            Try
                ' An empty stored path goes straight to the file picker. If starting from a stored
                ' path throws, the picker is tried, and only a failure there shows an error box.
                If SmartClientEmbeddedDB.Instance.retrieveSmartUpdaterPath.ToString() = String.Empty Then
                    UpdateSmartUpdaterPath()
                Else
                    System.Diagnostics.Process.Start(SmartClientEmbeddedDB.Instance.retrieveSmartUpdaterPath, Instance.getProgramCommand)
                End If
            Catch ex2 As Exception
                Try
                    UpdateSmartUpdaterPath()
                Catch ex3 As Exception
                    MessageBox.Show(ex3.Message, "SmartUpdater.exe Not Found", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Accepts only a file whose name without its folder is exactly "SmartUpdater.exe" (a
    ''' case-sensitive compare). It saves the full path to the embedded database, so later
    ''' OpenSmartUpdater calls find it, then starts it. Cancel does nothing.
    ''' </summary>
    Private Shared Sub UpdateSmartUpdaterPath()
        Using dlg As New System.Windows.Forms.OpenFileDialog()
            With dlg
                .CheckFileExists = True
                .CheckPathExists = True
                .Multiselect = False
                .Filter = "exe (*.exe)|*.exe"
                .Title = "Select Smart Updater"
                If .ShowDialog = Windows.Forms.DialogResult.OK Then
                    If .SafeFileName = "SmartUpdater.exe" Then
                        SmartClientEmbeddedDB.Instance.UpdateSmartUpdaterPath(.FileName)
                        System.Diagnostics.Process.Start(.FileName, Instance.getProgramCommand)
                    Else
                        MessageBox.Show("Please select Smart Updater program only.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End With
        End Using
    End Sub
#End Region

#Region "DB upgrade"

    ''' <summary>
    ''' create SmartUpdater table at DB
    ''' </summary>
    Public Shared Sub CreateSmartUpdaterTableToDB()
        ' Receives errors that the command reports without throwing; this method never shows them,
        ' and only a thrown exception produces the message box.
        Dim msg As New SmartAccErrMsgList

        Try
            Dim sqlCmd As StringBuilder = New StringBuilder()
            ' The existence guard makes the batch harmless to repeat: the table is created only
            ' when no user table of that name exists.
            sqlCmd.AppendLine("IF not exists (select * from dbo.sysobjects where id = object_id(N'[dbo].[AcSmartUpdater]') and OBJECTPROPERTY(id, N'IsUserTable') = 1)")
            sqlCmd.AppendLine("BEGIN")
            sqlCmd.AppendLine("CREATE TABLE [dbo].[AcSmartUpdater](")
            sqlCmd.AppendLine("[ProductName] [nvarchar](50) NOT NULL,")
            sqlCmd.AppendLine("[ProductVersion] [nvarchar](20) NOT NULL,")
            sqlCmd.AppendLine("[ProductBuild] [nvarchar](10) NOT NULL,")
            ' With the primary key below, each product name, version and build can register
            ' several scripts told apart by ScriptSeq. The Y/N flags default to 'N' and the run
            ' count defaults to 0.
            sqlCmd.AppendLine("[ScriptSeq] [int] NOT NULL DEFAULT ((1)),")
            sqlCmd.AppendLine("[ScriptFileName] [nvarchar](50) NOT NULL,")
            sqlCmd.AppendLine("[IsScriptRun] [nvarchar](1) NOT NULL DEFAULT (N'N'),")
            sqlCmd.AppendLine("[ScriptRunCount] [int] NOT NULL DEFAULT ((0)),")
            sqlCmd.AppendLine("[IsScriptRunHasError] [nvarchar](1) NOT NULL DEFAULT (N'N'),")
            sqlCmd.AppendLine("[ScriptRunDate] [datetime] NULL,")
            sqlCmd.AppendLine("[ErrorLog] [nvarchar](4000) NULL,")
            sqlCmd.AppendLine("CONSTRAINT [PK_AcSmartUpdater] PRIMARY KEY CLUSTERED")
            sqlCmd.AppendLine("(")
            sqlCmd.AppendLine("[ProductName] ASC,")
            sqlCmd.AppendLine("[ProductVersion] ASC,")
            sqlCmd.AppendLine("[ProductBuild] ASC,")
            sqlCmd.AppendLine("[ScriptSeq] ASC")
            sqlCmd.AppendLine(")")
            sqlCmd.AppendLine(") ON [PRIMARY]")
            sqlCmd.AppendLine("END")

            Dim cmd As SmartCommand = New SmartCommand(sqlCmd.ToString())
            cmd.ExecuteNonQueryCommand(msg)

        Catch ex As Exception
            MessageBox.Show(String.Format("Failed to execute CreateSmartUpdaterTableToDB.{0}{0}{1}", vbCrLf, ex), "Error on CreateSmartUpdaterTableToDB", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Public Shared Sub RegisterScript()
    End Sub

#End Region

#Region "SmartUpdater Update Script"

    ''' <summary>
    ''' Run update script when SmartAcc startup.
    ''' </summary>
    Public Shared Sub RunUpdateScript()
        Dim msg As New SmartAccErrMsgList
        Try
            ' Selects scripts not yet marked run whose ScriptRunCount is at most 3, in ScriptSeq
            ' order. Each failure adds one to the count, so a failing script is attempted at
            ' counts 0, 1, 2 and 3, and is dropped after its fourth failure raises the count to 4.
            Dim smartCmd As New SmartCommand("Select ProductName, ProductVersion, ProductBuild, ScriptSeq, ScriptFileName From AcSmartUpdater Where IsScriptRun = 'N' and ScriptRunCount <=3 ORDER BY ScriptSeq")
            Dim resultTable As DataTable = smartCmd.ExecuteDataTable(msg)
            For Each resultRow As DataRow In resultTable.Rows
                ' Script files are expected in the executable's folder. When a file is missing,
                ' its row is left untouched and stays pending for the next run.
                Dim scriptFullPath As String = Path.GetDirectoryName(Instance.ProgramPath) & "\" & resultRow("ScriptFileName").ToString()
                If File.Exists(scriptFullPath) Then
                    ' Splits the text at each line that starts with GO, in any case; Multiline
                    ' makes ^ match at every line start. Each batch can then be executed on its
                    ' own.
                    Dim scriptRegex As Regex = New Regex("^GO", RegexOptions.IgnoreCase Or RegexOptions.Multiline)
                    Dim script() As String = scriptRegex.Split(File.ReadAllText(scriptFullPath))

                    ' A fresh error list for each script keeps one script's errors from marking
                    ' the next one failed.
                    Dim msgScript As SmartAccErrMsgList = New SmartAccErrMsgList
                    For Each statement As String In script
                        ' The same command object that ran the select now carries each batch in
                        ' turn; the result table has already been read into memory.
                        smartCmd.SQL = statement
                        Try
                            smartCmd.ExecuteNonQueryCommand(msgScript)
                        Catch ex As Exception
                            ' A thrown exception skips the remaining batches of this script.
                            ' Errors reported without throwing let the loop go on, but they still
                            ' mark the script failed through the count check below.
                            msgScript.Add(ex.ToString())
                            Exit For
                        End Try
                    Next

                    ' On success the row is marked run and its error flag cleared. On failure
                    ' IsScriptRun stays 'N' and the collected error text goes to ErrorLog; both
                    ' paths add one to the count and stamp the date.
                    If (msgScript.Count = 0) Then
                        smartCmd.SQL = "UPDATE AcSmartUpdater SET IsScriptRun = @IsScriptRun#s, ScriptRunCount = ScriptRunCount + 1, IsScriptRunHasError = @IsScriptRunHasError#s, ScriptRunDate=GetDate() WHERE ProductName = @ProductName#s AND ProductVersion = @ProductVersion#s AND ProductBuild = @ProductBuild#s AND ScriptSeq = @ScriptSeq#s "
                        smartCmd.SetParameter("IsScriptRun", "Y")
                        smartCmd.SetParameter("IsScriptRunHasError", "N")
                        ' The four key columns taken from the selected row identify exactly one
                        ' row to update.
                        smartCmd.SetParameter("ProductName", resultRow("ProductName").ToString())
                        smartCmd.SetParameter("ProductVersion", resultRow("ProductVersion").ToString())
                        smartCmd.SetParameter("ProductBuild", resultRow("ProductBuild").ToString())
                        smartCmd.SetParameter("ScriptSeq", resultRow("ScriptSeq").ToString())
                        ' Errors from this status update land in msgScript, which is not used
                        ' after this row.
                        smartCmd.ExecuteNonQueryCommand(msgScript)
                    Else
                        smartCmd.SQL = "UPDATE AcSmartUpdater SET ScriptRunCount = ScriptRunCount + 1, IsScriptRunHasError = @IsScriptRunHasError#s, ErrorLog = @ErrorLog#s, ScriptRunDate=GetDate() WHERE ProductName = @ProductName#s AND ProductVersion = @ProductVersion#s AND ProductBuild = @ProductBuild#s AND ScriptSeq = @ScriptSeq#s "
                        smartCmd.SetParameter("IsScriptRunHasError", "Y")
                        smartCmd.SetParameter("ErrorLog", msgScript.Text)
                        smartCmd.SetParameter("ProductName", resultRow("ProductName").ToString())
                        smartCmd.SetParameter("ProductVersion", resultRow("ProductVersion").ToString())
                        smartCmd.SetParameter("ProductBuild", resultRow("ProductBuild").ToString())
                        smartCmd.SetParameter("ScriptSeq", resultRow("ScriptSeq").ToString())
                        smartCmd.ExecuteNonQueryCommand(msgScript)
                    End If

                End If
            Next
        Catch ex As Exception
            ' An exception outside the per-batch try, such as in the query, a file read or a
            ' status update, ends processing of the remaining rows and shows the collected text.
            msg.Add(ex.ToString())
            MessageBox.Show(msg.Text, "Failed to execute RunUpdateScript", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub
#End Region

End Class
