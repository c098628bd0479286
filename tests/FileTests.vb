

''' <summary>
''' Checks workbook import through SmartExcelLib, an XML round trip through GenericXmlSerializer and
''' the size texts from ConvertSize. For import, the header row must give the column names and the
''' rows must be filled by position, while a missing file must give one error and no dataset.
''' </summary>
<TestFixture>
Public Class FileTests
    <Test>
    Public Sub ImportNamesColumnsByTheHeaderRowAndFillsByPosition()
        Dim excel As New SmartExcelLib With {.ErrMessage = New SmartAccErrMsgList}
        excel.DoImportFile(IO.Path.Combine(OutputFolder, "data", "items.xlsx"), False)
        Assert.That(excel.ErrMessage.Count, [Is].EqualTo(0), excel.ErrMessage.Text)
        Dim t As DataTable = excel.DatasetForProcessing.Tables(0)
        Assert.That(t.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName), [Is].EqualTo({"Code", "Qty"}))
        ' Each row joins its first and second cell with a bar, so the test checks both the row
        ' order and which column each value landed in.
        Assert.That(t.Rows.Cast(Of DataRow).Select(Function(r) r(0) & "|" & r(1)), [Is].EqualTo({"A1|x", "B2|y"}))
    End Sub

    <Test>
    Public Sub MissingWorkbookIsReportedInTheErrorList()
        Dim excel As New SmartExcelLib With {.ErrMessage = New SmartAccErrMsgList}
        excel.DoImportFile(IO.Path.Combine(OutputFolder, "data", "none.xlsx"), True)
        Assert.That(excel.ErrMessage.Count, [Is].EqualTo(1))
        Assert.That(excel.DatasetForProcessing, [Is].Null)
    End Sub

    <Test>
    Public Sub SerializedObjectIsReadBack()
        Dim form As New SerializeFileForm With {.RemoteDataset = New DataSet("Remote")}
        form.RemoteDataset.Tables.Add("T").Columns.Add("Name")
        form.RemoteDataset.Tables("T").Rows.Add("first")
        Dim xml As String = GenericXmlSerializer.SerializeObject(form)
        Dim back As SerializeFileForm = GenericXmlSerializer.DeserializeObject(Of SerializeFileForm)(xml)
        Assert.That(back.RemoteDataset.Tables("T").Rows(0)("Name"), [Is].EqualTo("first"))
    End Sub

    <Test>
    Public Sub SizesEndingInZeroKeepTheirDigits()
        UseFreshSettings()
        Using screen As New inc10000IntegrationProcess
            ' The expected texts keep 100 and 1000 in bytes with no trailing zero dropped, and
            ' turn 2048 into 2 KB with the exact count grouped by commas.
            Assert.That({screen.ConvertSize(100), screen.ConvertSize(2048), screen.ConvertSize(1000)}, [Is].EqualTo({"100 bytes (100 bytes)", "2 KB (2,048 bytes)", "1000 bytes (1,000 bytes)"}))
        End Using
    End Sub
End Class
