' Loads every worksheet of an Excel workbook through FlexCel into an in-memory DataSet of string
' tables, then reshapes the first sheet into a separate table whose column names come from that
' sheet's first row. DoImportFile fills the private imported DataSet and then calls
' DoDatasetForProcessing, which reads only from it, so the processing table is rebuilt on each
' successful import and exposed through DatasetForProcessing. Both steps report failures by adding
' text to the ErrMessage list rather than throwing to the caller.
Imports FlexCel.Core
Imports FlexCel.XlsAdapter

Imports System.Data

Public Class SmartExcelLib

    ''' <summary>
    ''' Holds one table per worksheet, named Sheet1, Sheet2 and so on, with every column typed as
    ''' String; it is replaced on each import.
    ''' </summary>
    Private FDatasetImported As DataSet
    Private FDatasetForProcessing As DataSet
    Private FErrMessage As SmartAccErrMsgList

    Public Property DatasetForProcessing() As DataSet
        Get
            Return FDatasetForProcessing
        End Get
        Set(ByVal Value As DataSet)
            FDatasetForProcessing = Value
        End Set
    End Property

    Public Property ErrMessage() As SmartAccErrMsgList
        Get
            Return FErrMessage
        End Get
        Set(ByVal Value As SmartAccErrMsgList)
            FErrMessage = Value
        End Set
    End Property

    ''' <summary>
    ''' Formatted chooses between the text as Excel would display it and the raw stored value
    ''' converted to a string.
    ''' </summary>
    Public Sub DoImportFile(ByVal FileName As String, ByVal Formatted As Boolean)
        Try
            Dim xls As New XlsFile(False)
            xls.Open(FileName)

            FDatasetImported = New DataSet("Import")

            Dim NewDataTable As DataTable

            For sheet As Integer = 1 To xls.SheetCount
                xls.ActiveSheet = sheet
                ' Table names follow the 1-based sheet number, so the workbook's first sheet is
                ' always Sheet1 whatever its tab is called, and DoDatasetForProcessing looks it up
                ' by that name.
                NewDataTable = FDatasetImported.Tables.Add("Sheet" + sheet.ToString)
                NewDataTable.BeginLoadData()
                Try


                    Dim NumberOfCols As Integer = xls.ColCount
                    For Col As Integer = 1 To NumberOfCols
                        ' Columns are named by Excel column letter, so a sheet with a ColCount of
                        ' 3 gets columns A, B and C.
                        NewDataTable.Columns.Add(FlxConsts.EncodeColumn(Col), GetType(String))
                    Next

                    Dim values(NumberOfCols - 1) As String

                    Dim NumberOfRows As Integer = xls.RowCount
                    For row As Integer = 1 To NumberOfRows
                        ' The buffer is reused for every row, so it is cleared first; otherwise a
                        ' cell absent from this row would keep the previous row's value.
                        Array.Clear(values, 0, values.Length)
                        ' Only cells actually stored in the row are visited, and ColFromIndex
                        ' turns the storage index into the real column number, so a row holding
                        ' just A1 and D1 fills values(0) and values(3) and leaves the rest
                        ' Nothing.
                        For ColIndex As Integer = xls.ColCountInRow(row) To 1 Step -1 'cells are saved backwards in the row.
                            Dim col As Integer = xls.ColFromIndex(row, ColIndex)
                            If Formatted Then
                                Dim t As TRichString = xls.GetStringFromCell(row, col)
                                values(col - 1) = t.Value
                            Else
                                Dim xf As Integer = 0
                                ' This read goes by storage index rather than column number and
                                ' also hands back the cell's format index in xf.
                                Dim val As Object = xls.GetCellValueIndexed(row, ColIndex, xf)

                                If TypeOf val Is TFormula Then
                                    Dim f As TFormula = CType(val, TFormula)
                                    ' A formula cell contributes its last calculated result, not
                                    ' the formula text.
                                    values(col - 1) = Convert.ToString(f.Result)
                                Else
                                    values(col - 1) = Convert.ToString(val)
                                End If
                            End If
                        Next
                        NewDataTable.Rows.Add(values)
                    Next
                Finally
                    ' EndLoadData sits in Finally so the table leaves load mode even when reading
                    ' a sheet throws.
                    NewDataTable.EndLoadData()
                End Try
            Next

            DoDatasetForProcessing()

        Catch Ex As Exception
            FErrMessage.Add(Ex.ToString)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Builds the processing table from Sheet1 only: its first row supplies the column names and
    ''' every later row becomes a data row.
    ''' </summary>
    Private Sub DoDatasetForProcessing()

        FDatasetForProcessing = New DataSet()
        Dim NewDataTable As DataTable

        NewDataTable = FDatasetForProcessing.Tables.Add

        NewDataTable.BeginLoadData()
        Try

            Dim FirstRowField As DataRow
            Dim NewCol As DataColumn
            Dim NewDataTableRow As DataRow
            Dim FirstRow As Boolean
            Dim SourceRow As DataRow
            Dim i As Integer

            Try
                FirstRowField = FDatasetImported.Tables("Sheet1").Rows(0)
                For Each NewCol In FDatasetImported.Tables("Sheet1").Columns
                    ' A cell with empty header text creates no column; duplicate header text makes
                    ' Columns.Add throw, which lands in the catch below.
                    If Not String.IsNullOrEmpty(FirstRowField(NewCol).ToString) Then
                        NewDataTable.Columns.Add(FirstRowField(NewCol).ToString, GetType(String))
                    End If
                Next

                FirstRow = True
                For Each SourceRow In FDatasetImported.Tables("Sheet1").Rows
                    If FirstRow Then
                        FirstRow = False
                    Else
                        NewDataTableRow = NewDataTable.NewRow
                        ' Values are copied by position, not by header name: with headers Code,
                        ' blank and Name the new table has two columns, filled from source columns
                        ' A and B.
                        For i = 1 To NewDataTable.Columns.Count
                            NewDataTableRow(i - 1) = SourceRow(i - 1)
                        Next
                        NewDataTable.Rows.Add(NewDataTableRow)
                    End If
                Next
            Catch Ex As Exception
                ' An empty or absent Sheet1 also ends here, and whatever columns and rows were
                ' already added stay in the table.
                FErrMessage.Add("Error while doing DoDatasetForProcessing")
                FErrMessage.Add(Ex.ToString)
            End Try

        Finally
            NewDataTable.EndLoadData()
        End Try
    End Sub

End Class
