' Stand-in for the FlexCel spreadsheet library (not available here): XlsFile reads .xls and .xlsx
' workbooks through the ExcelDataReader package, with only the members the program calls.
Imports System.IO
Imports ExcelDataReader
Imports FlexCel.Core

Namespace FlexCel.Core
    Public Class TRichString
        Public Sub New(ByVal value As String)
            Me.Value = value
        End Sub

        Public ReadOnly Property Value As String
    End Class

    ''' <summary>A formula cell; the workbook reader gives the stored results, so none is made.</summary>
    Public Class TFormula
        Public Property Result As Object
    End Class

    Public NotInheritable Class FlxConsts
        ''' <summary>1 gives "A", 26 "Z", 27 "AA".</summary>
        Public Shared Function EncodeColumn(ByVal col As Integer) As String
            Dim name As String = String.Empty
            Do While col > 0
                Dim r As Integer = (col - 1) Mod 26
                name = ChrW(AscW("A"c) + r) & name
                col = (col - 1) \ 26
            Loop
            Return name
        End Function
    End Class
End Namespace

Namespace FlexCel.XlsAdapter
    Public Class XlsFile
        ' One list of rows a sheet; a row holds its cell values by column, Nothing where empty.
        Private ReadOnly FSheets As New List(Of List(Of Object()))

        Public Sub New(ByVal createEmpty As Boolean)
        End Sub

        Public Property ActiveSheet As Integer = 1

        Public Sub Open(ByVal fileName As String)
            FSheets.Clear()
            Using stream As FileStream = File.Open(fileName, FileMode.Open, FileAccess.Read)
                Using reader As IExcelDataReader = ExcelReaderFactory.CreateReader(stream)
                    Do
                        Dim rows As New List(Of Object())
                        Do While reader.Read()
                            Dim values(reader.FieldCount - 1) As Object
                            For i As Integer = 0 To reader.FieldCount - 1
                                values(i) = reader.GetValue(i)
                            Next
                            rows.Add(values)
                        Loop
                        FSheets.Add(rows)
                    Loop While reader.NextResult()
                End Using
            End Using
        End Sub

        Public ReadOnly Property SheetCount As Integer
            Get
                Return FSheets.Count
            End Get
        End Property

        Private ReadOnly Property Rows As List(Of Object())
            Get
                Return FSheets(ActiveSheet - 1)
            End Get
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Return Rows.Count
            End Get
        End Property

        Public ReadOnly Property ColCount As Integer
            Get
                Return If(Rows.Count = 0, 0, Rows.Max(Function(r) r.Length))
            End Get
        End Property

        Private Function CellColumns(ByVal row As Integer) As List(Of Integer)
            Dim values As Object() = Rows(row - 1)
            Return Enumerable.Range(1, values.Length).Where(Function(c) values(c - 1) IsNot Nothing).ToList()
        End Function

        ''' <summary>The number of cells that hold a value in the row (1-based).</summary>
        Public Function ColCountInRow(ByVal row As Integer) As Integer
            Return CellColumns(row).Count
        End Function

        ''' <summary>The column of the row's index-th cell that holds a value.</summary>
        Public Function ColFromIndex(ByVal row As Integer, ByVal index As Integer) As Integer
            Return CellColumns(row)(index - 1)
        End Function

        Public Function GetCellValueIndexed(ByVal row As Integer, ByVal index As Integer, ByRef xf As Integer) As Object
            xf = 0
            Return Rows(row - 1)(ColFromIndex(row, index) - 1)
        End Function

        Public Function GetStringFromCell(ByVal row As Integer, ByVal col As Integer) As TRichString
            Dim values As Object() = Rows(row - 1)
            Return New TRichString(If(col <= values.Length, Convert.ToString(values(col - 1)), String.Empty))
        End Function
    End Class
End Namespace
