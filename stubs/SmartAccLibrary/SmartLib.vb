' Stand-in for the maker's SmartAccLibrary (not available here): the screen helpers the program
' calls, SmartLib (MDI children, table captions) and SmartWaitProgress (a small wait window).
Namespace SmartAccLibrary
    Public NotInheritable Class SmartLib
        ''' <summary>Makes the child an MDI child of the parent and shows it.</summary>
        Public Shared Sub CallMDI(ByVal parent As Form, ByVal child As Form)
            child.MdiParent = parent
            child.Show()
            child.Activate()
        End Sub

        Public Shared Sub CloseAllMDI(ByVal parent As Form)
            For Each child As Form In parent.MdiChildren
                child.Close()
            Next
        End Sub

        ''' <summary>Names each column by its caption.</summary>
        Public Shared Sub DBMakeDataTableCaptionAsColumn(ByVal table As DataTable)
            For Each column As DataColumn In table.Columns
                If Not String.IsNullOrEmpty(column.Caption) Then column.ColumnName = column.Caption
            Next
        End Sub
    End Class

    Public Class SmartWaitProgress
        Private Shared FInstance As SmartWaitProgress
        Private FWindow As Form

        Public Shared Function Instance() As SmartWaitProgress
            If FInstance Is Nothing Then FInstance = New SmartWaitProgress
            Return FInstance
        End Function

        ''' <summary>Shows a small window with the text until ProgressHide.</summary>
        Public Sub ProgressShow(ByVal text As String)
            ProgressHide()
            FWindow = New Form With {.Text = text, .Size = New Drawing.Size(260, 80), .FormBorderStyle = FormBorderStyle.FixedToolWindow, .StartPosition = FormStartPosition.CenterScreen, .TopMost = True, .ShowInTaskbar = False}
            FWindow.Controls.Add(New Label With {.Text = text, .Dock = DockStyle.Fill, .TextAlign = Drawing.ContentAlignment.MiddleCenter})
            FWindow.Show()
            Application.DoEvents()
        End Sub

        Public Sub ProgressHide()
            If FWindow IsNot Nothing Then FWindow.Close()
            FWindow = Nothing
        End Sub
    End Class
End Namespace
