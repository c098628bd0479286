' Reads an Excel workbook through FlexCel into one all-string DataTable per sheet, then reshapes
' the first sheet into DatasetForProcessing, taking its first row as column names. DoImportFile
' fills the private FDatasetImported and then calls DoDatasetForProcessing, which reads only that
' dataset. Errors in either step are added to ErrMessage rather than thrown.
Imports FlexCel.Core
Imports FlexCel.XlsAdapter
Imports SmartAccLibrary

Public Class SmartExcelLib

  Private FDatasetImported As DataSet

  Private FDatasetForProcessing As DataSet

  Private FErrMessage As SmartAccErrMsgList

  Public Property DatasetForProcessing As DataSet
    Get
      Return FDatasetForProcessing
    End Get
    Set(value As DataSet)
      FDatasetForProcessing = value
    End Set
  End Property

  Public Property ErrMessage As SmartAccErrMsgList
    Get
      Return FErrMessage
    End Get
    Set(value As SmartAccErrMsgList)
      FErrMessage = value
    End Set
  End Property

  Public Sub DoImportFile(FileName As String, Formatted As Boolean)

    Try


      Dim xls As New XlsFile(False)

      xls.Open(FileName)

      FDatasetImported = New DataSet("Import")

      Dim d As Integer

      ' Sheets are numbered from 1, giving tables Sheet1, Sheet2 and so on; DoDatasetForProcessing
      ' later finds Sheet1 by that name.
      For c = 1 To xls.SheetCount

        xls.ActiveSheet = c
        Dim dtSheet As DataTable = FDatasetImported.Tables.Add("Sheet" & c.ToString)

        dtSheet.BeginLoadData()

        Try

          d = xls.ColCount

          For col = 1 To d
            ' Columns are named by their Excel letters (A, B, ...) and typed as String, whatever
            ' the cell holds.
            dtSheet.Columns.Add(FlxConsts.EncodeColumn(col), GetType(System.String))
          Next

          Dim SheetLineValues(0 To d - 1) As String

          For row = 1 To xls.RowCount

            ' Clearing the buffer for each row keeps values from the previous row out of cells
            ' this row does not have.
            System.Array.Clear(SheetLineValues, 0, SheetLineValues.Length)

            ' Only cells that exist in the row are visited; ColFromIndex turns the cell index into
            ' its column number, so nCol - 1 is the array slot.
            For icell = xls.ColCountInRow(row) To 1 Step -1
              Dim nCol As Integer = xls.ColFromIndex(row, icell)

              If Formatted Then
                Dim richString As TRichString = xls.GetStringFromCell(row, nCol)
                SheetLineValues(nCol - 1) = richString.Value
              Else
                Dim nxf As Integer = 0
                Dim o As Object = xls.GetCellValueIndexed(row, icell, nxf)
                If TypeOf o Is TFormula Then
                  Dim fmula As TFormula = DirectCast(o, TFormula)
                  SheetLineValues(nCol - 1) = Convert.ToString(fmula.Result)
                Else
                  SheetLineValues(nCol - 1) = Convert.ToString(o)
                End If

              End If

            Next
            dtSheet.Rows.Add(CType(SheetLineValues, Object()))

          Next
        Finally
          ' This happens even if an error is thrown
          dtSheet.EndLoadData()
        End Try

      Next

      DoDatasetForProcessing()


    Catch ex As Exception
      FErrMessage.Add(ex.ToString)
    End Try
  End Sub

  Private Sub DoDatasetForProcessing()

    FDatasetForProcessing = New DataSet
    Dim dtSheetProcessing As DataTable = FDatasetForProcessing.Tables.Add

    dtSheetProcessing.BeginLoadData()

    Try

      Dim RowHeader As DataRow
      ' The first imported row supplies the headers; if Sheet1 has no rows this throws and the
      ' Catch below records it.
      RowHeader = FDatasetImported.Tables("Sheet1").Rows(0)


      For Each ColItems As DataColumn In FDatasetImported.Tables("Sheet1").Columns

        ' A blank header gets no column, and a repeated header makes Columns.Add throw, which ends
        ' the copy through the Catch.
        If Not String.IsNullOrEmpty(RowHeader(ColItems).ToString) Then
          dtSheetProcessing.Columns.Add(RowHeader(ColItems).ToString, GetType(String))
        End If
      Next

      Dim SkipFirstRowItem As Boolean
      SkipFirstRowItem = True

      For Each ItemRow As DataRow In FDatasetImported.Tables("Sheet1").Rows
        If SkipFirstRowItem Then
          SkipFirstRowItem = False
        Else
          Dim RowNew As DataRow
          RowNew = dtSheetProcessing.NewRow()

          ' Values are copied by position: headers Id, blank, Name give columns Id and Name,
          ' filled from imported columns A and B.
          For ColRunning = 1 To dtSheetProcessing.Columns.Count
            RowNew(ColRunning - 1) = ItemRow(ColRunning - 1)
          Next

          dtSheetProcessing.Rows.Add(RowNew)

        End If
      Next


    Catch ex As Exception
      FErrMessage.Add("Error while doing DoDatasetForProcessing")
      FErrMessage.Add(ex.ToString)
    Finally
      dtSheetProcessing.EndLoadData()
    End Try

  End Sub

End Class
