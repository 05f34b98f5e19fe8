Imports Excel = Microsoft.Office.Interop.Excel

Module ExcelModule
    ' Adds each data row of the chosen workbook's first sheet to the grid, columns A to G in the
    ' grid's column order. Row 1 is the header row.
    Public Sub loadExcelDB()
        If frmMySqlTest.OpenFileDB.ShowDialog() <> DialogResult.OK Then Exit Sub

        Dim xlApp As New Excel.Application
        Dim xlBook As Excel._Workbook = xlApp.Workbooks.Open(frmMySqlTest.OpenFileDB.FileName)
        Dim xlSheet As Excel.Worksheet = xlBook.Worksheets(1)

        For irow As Integer = 2 To xlSheet.UsedRange.Rows.Count
            Dim values(6) As Object
            For icol As Integer = 0 To 6
                values(icol) = xlSheet.Cells(irow, icol + 1).Value
            Next
            frmMySqlTest.DataGridView.Rows.Add(values)
        Next

        xlBook.Close()
        xlApp.Quit()
    End Sub
End Module
