' Stand-in for Excel, which cannot run here: a workbook's cells are read from the file by
' ExcelDataReader. Only what the program calls or names is here; what nothing calls (the
' formatting and chart members) are plain holders that do nothing.
Imports System.IO
Imports ExcelDataReader

Public Class Application
    Public ReadOnly Property Workbooks As New Workbooks

    Public Sub Quit()
    End Sub
End Class

Public Class Workbooks
    Public Function Open(Filename As String) As _Workbook
        Dim book As New _Workbook
        Using stream = File.OpenRead(Filename), reader = ExcelReaderFactory.CreateReader(stream)
            Do
                Dim cells As New List(Of Object())
                While reader.Read()
                    Dim values(reader.FieldCount - 1) As Object
                    For i As Integer = 0 To reader.FieldCount - 1
                        values(i) = reader.GetValue(i)
                    Next
                    cells.Add(values)
                End While
                book.sheets.Add(New Worksheet With {.Name = reader.Name, .UsedRange = New Range(cells, 1, 1, cells.Count, reader.FieldCount)})
            Loop While reader.NextResult()
        End Using
        Return book
    End Function
End Class

Public Class _Workbook
    Friend ReadOnly sheets As New List(Of Worksheet)

    ' Worksheets are numbered from 1, as in Excel.
    Public ReadOnly Property Worksheets(Index As Integer) As Worksheet
        Get
            Return sheets(Index - 1)
        End Get
    End Property

    Public Sub Close()
        sheets.Clear()
    End Sub
End Class

Public Class Worksheet
    Public Property Name As String
    Public Property UsedRange As Range
    Public Property Parent As Object
    Public Property Shapes As Object
    Public Property Rows As Object
    Public Property Columns As Object

    ' The sheet's cells from A1, where UsedRange starts here.
    Public ReadOnly Property Cells As Range
        Get
            Return UsedRange
        End Get
    End Property

    Public Function Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Range
        Throw New NotSupportedException("Excel is not available here.")
    End Function
End Class

Public Class Range
    Private ReadOnly cells As List(Of Object())
    Private ReadOnly row, column, rowCount, columnCount As Integer

    Friend Sub New(cells As List(Of Object()), row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
        Me.cells = cells
        Me.row = row
        Me.column = column
        Me.rowCount = rowCount
        Me.columnCount = columnCount
    End Sub

    ' The cell at RowIndex, ColumnIndex, counted from 1 at this range's top left.
    Default Public ReadOnly Property Item(RowIndex As Integer, ColumnIndex As Integer) As Range
        Get
            Return New Range(cells, row + RowIndex - 1, column + ColumnIndex - 1, 1, 1)
        End Get
    End Property

    ' The value of the top left cell; Nothing where the file has no such cell.
    Public ReadOnly Property Value As Object
        Get
            If row > cells.Count OrElse column > cells(row - 1).Length Then Return Nothing
            Return cells(row - 1)(column - 1)
        End Get
    End Property

    ' One cell a row, so that Rows.Count counts the rows.
    Public ReadOnly Property Rows As Range
        Get
            Return New Range(cells, row, column, rowCount, 1)
        End Get
    End Property

    Public ReadOnly Property Count As Integer
        Get
            Return rowCount * columnCount
        End Get
    End Property

    Public Property Formula As Object
    Public Property Orientation As Object
    Public Property WrapText As Object
    Public Property Interior As Object
    Public Property NumberFormat As Object
    Public Property Borders As Object

    Public Function Resize(Optional RowSize As Object = Nothing, Optional ColumnSize As Object = Nothing) As Range
        Return New Range(cells, row, column, If(RowSize, rowCount), If(ColumnSize, columnCount))
    End Function
End Class

Public Class Chart
    Public Sub ChartWizard(Optional Source As Object = Nothing, Optional Gallery As Object = Nothing, Optional Format As Object = Nothing)
    End Sub

    Public Function SeriesCollection(Optional Index As Object = Nothing) As Object
        Return Nothing
    End Function

    Public Function Location(Where As XlChartLocation, Optional Name As Object = Nothing) As Object
        Return Nothing
    End Function
End Class

Public Enum XlBorderWeight
    xlThin = 2
    xlThick = 4
End Enum

Public Enum XlBordersIndex
    xlEdgeBottom = 9
End Enum

Public Enum XlLineStyle
    xlDouble = -4119
End Enum

Public Enum XlChartType
    xl3DColumn = -4100
End Enum

Public Enum XlChartLocation
    xlLocationAsObject = 2
End Enum
