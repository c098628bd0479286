''' <summary>
''' Runs the query typed in the box against the Smart database and shows the rows it returns, or the
''' error list's text when there are errors. Opened with Ctrl+F12 in the main window's database box.
''' </summary>
Public Class inc30000DynamicQuery

    Private Sub btnExecute_Click(sender As Object, e As EventArgs) Handles btnExecute.Click
        Dim ErrList As New SmartAccErrMsgList
        Dim cmd As New SmartCommand(txtQuery.Text)
        gcResult.DataSource = cmd.ExecuteDataTable(ErrList)
        lblError.Text = ErrList.Text
    End Sub
End Class
