' Lets an operator read, update, insert and delete one cartridge measurement record keyed by
' serial number, and bulk-register rows typed into a grid. Each handler builds SQL as a string and
' passes it to MySqlModule. Grid columns set at load hold number, serial, frequency, impedance,
' capacitance, resistance and remark. Clicking a row copies it into the single-record text boxes
' so the buttons can act on it. Text-box and grid values go through MySqlHelper.EscapeString
' before being placed inside quotes. A separate routine fills a worksheet with random quarterly
' figures and a 3D column chart through Excel interop.
Imports MySql.Data.MySqlClient
Imports Excel = Microsoft.Office.Interop.Excel


Public Class frmMySqlTest

    ''' <summary>
    ''' Holds the SQL text for the current handler; each handler assigns it before use, so nothing
    ''' carries over between clicks.
    ''' </summary>
    Private cmd As String
    Private objApp As Excel.Application
    Private objBook As Excel._Workbook


    Private Sub frmMySqlTest_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        DataGridView.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        ' Button5_Click and the cell-click handler read only indexes 1 to 5, so the number and
        ' remark columns are never stored.
        DataGridView.ColumnCount = 7
        DataGridView.Columns(0).Name = "번호"
        DataGridView.Columns(1).Name = "시리얼번호"
        DataGridView.Columns(2).Name = "주파수"
        DataGridView.Columns(3).Name = "임피던스"
        DataGridView.Columns(4).Name = "캐패시턴스"
        DataGridView.Columns(5).Name = "레지스턴스"
        DataGridView.Columns(6).Name = "비고"

    End Sub

    Private Sub btnReadDB_Click(sender As Object, e As EventArgs) Handles btnReadDB.Click

        txbPV_Date.Clear()
        txbPV_Freq.Clear()
        txbPV_Z.Clear()
        txbPV_C.Clear()
        txbPV_R.Clear()

        cmd = "select PV_Date,PV_Frequency,PV_Impedance,PV_Capacitance,PV_Resistance from telranorCartridgeTbl where PV_SN = '" & MySqlHelper.EscapeString(txbPV_SN.Text) & "';"

        ' On success, result slots 0 to 4 follow the column order of the select list above.
        If MySqlModule.DBQueryReader(cmd) Then
            ' Keeps the text up to and including the first space, dropping any time part: for "ab
            ' cd" InStr gives 3 and Mid returns "ab ". With no space InStr gives 0 and the box
            ' ends up empty.
            txbPV_Date.Text = Mid(MySqlModule.sqlDataQuery(0), 1, InStr(MySqlModule.sqlDataQuery(0), " "))
            txbPV_Freq.Text = MySqlModule.sqlDataQuery(1)
            txbPV_Z.Text = MySqlModule.sqlDataQuery(2)
            txbPV_C.Text = MySqlModule.sqlDataQuery(3)
            txbPV_R.Text = MySqlModule.sqlDataQuery(4)
        Else
            txbPV_Date.Text = "N/A"
            txbPV_Freq.Text = "N/A"
            txbPV_Z.Text = "N/A"
            txbPV_C.Text = "N/A"
            txbPV_R.Text = "N/A"
        End If

    End Sub

    Private Sub btnUpdateDB_Click(sender As Object, e As EventArgs) Handles btnUpdateDB.Click


        ' Overwrites all five measurement columns of rows whose serial matches, writing the boxes
        ' as they stand, including N/A left by a failed read.
        cmd = "update telranorCartridgeTbl set PV_Date = '" & MySqlHelper.EscapeString(txbPV_Date.Text) & "',PV_Frequency = '" & MySqlHelper.EscapeString(txbPV_Freq.Text) & "',PV_Impedance = '" & MySqlHelper.EscapeString(txbPV_Z.Text) & "', PV_Capacitance = '" & MySqlHelper.EscapeString(txbPV_C.Text) & "', PV_Resistance = '" & MySqlHelper.EscapeString(txbPV_R.Text) &
            "' where PV_SN = '" & MySqlHelper.EscapeString(txbPV_SN.Text) & "';"

        MySqlModule.DBCommand(cmd)

        ' The serial and date boxes are kept, so the same serial can be re-read or edited straight
        ' away.
        txbPV_Freq.Clear()
        txbPV_Z.Clear()
        txbPV_C.Clear()
        txbPV_R.Clear()

    End Sub

    Private Sub btnInsrtDB_Click(sender As Object, e As EventArgs) Handles btnInsrtDB.Click

        ' Runs a use statement first because the insert names the table without a database prefix.
        cmd = "use telranorTesterDB;"
        MySqlModule.DBCommand(cmd)

        ' TestStep is fixed at 1, and no existing-serial check is made here, unlike the bulk
        ' insert in Button5_Click.
        cmd = "insert telranorCartridgeTbl(TestStep,PV_SN,PV_Date,PV_Frequency,PV_Impedance,PV_Capacitance,PV_Resistance) 
               values('1','" & MySqlHelper.EscapeString(txbPV_SN.Text) & "','" & MySqlHelper.EscapeString(txbPV_Date.Text) & "','" & MySqlHelper.EscapeString(txbPV_Freq.Text) & "','" & MySqlHelper.EscapeString(txbPV_Z.Text) & "','" & MySqlHelper.EscapeString(txbPV_C.Text) & "','" & MySqlHelper.EscapeString(txbPV_R.Text) & "');"

        MySqlModule.DBCommand(cmd)

    End Sub


    Private Sub btnDeleteDB_Click(sender As Object, e As EventArgs) Handles btnDeleteDB.Click

        Try

            ' The delete runs only on Yes; an exception from the command is reported through
            ' Err.Description, which the Catch fills.
            If MessageBox.Show("정말 삭제하시겠습니까?", "시리얼 번호 삭제", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                cmd = "delete from telranorCartridgeTbl where PV_SN = '" & MySqlHelper.EscapeString(txbPV_SN.Text) & "';"
                MySqlModule.DBCommand(cmd)
                MessageBox.Show("삭제가 완료되었습니다.", "삭제 완료")
            Else
                MessageBox.Show("취소 되었습니다.", "삭제 취소")
            End If
        Catch ex As Exception
            MsgBox("Error:" & vbCrLf & Err.Description)
        End Try

    End Sub



    Private Sub DisplayQuarterlySales(ByVal oWS As Excel.Worksheet)
        Dim oResizeRange As Excel.Range
        Dim oChart As Excel.Chart
        Dim iAnswer As Integer
        Dim iCount As Integer
        Dim sMsg As String
        'Determine how many quarters to display data for.
        For iCount = 4 To 2 Step -1
            ' If No is chosen for 4, 3 and 2, the For ends with iCount at 1, so one quarter is
            ' shown; Yes at 3 leaves it at 3. Str adds a leading space, which separates the number
            ' from "for".
            sMsg = "Enter sales data for" & Str(iCount) & " quarter(s)?"
            iAnswer = MsgBox(sMsg, MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxSetForeground, "Quarterly Sales")
            If iAnswer = vbYes Then Exit For
        Next iCount
        'Format titles.
        sMsg = "Displaying data for" & Str(iCount) & " quarter(s)."
        MsgBox(sMsg, MsgBoxStyle.MsgBoxSetForeground, "Quarterly Sales")
        oResizeRange = oWS.Range("E1", "E1").Resize(ColumnSize:=iCount)
        ' COLUMN()-4 turns column E (5) into Q1 and F into Q2, and CHAR(10) gives the line break
        ' that WrapText shows.
        oResizeRange.Formula = "=""Q"" & COLUMN()-4 & CHAR(10) & ""Sales"""
        ' Tilts the header text 38 degrees.
        oResizeRange.Orientation = 38
        oResizeRange.WrapText = True
        oResizeRange.Interior.ColorIndex = 36
        'Add data.
        oResizeRange = oWS.Range("E2", "E6").Resize(ColumnSize:=iCount)
        oResizeRange.Formula = "=RAND()*100"
        oResizeRange.NumberFormat = "$0.00"
        'Apply borders.
        oResizeRange = oWS.Range("E1", "E6").Resize(ColumnSize:=iCount)
        oResizeRange.Borders.Weight = Excel.XlBorderWeight.xlThin
        'Add formula for column totals, and format with a top border.
        oResizeRange = oWS.Range("E8", "E8").Resize(ColumnSize:=iCount)
        ' A relative reference, so Excel shifts it per column and F8 sums F2:F6.
        oResizeRange.Formula = "=SUM(E2:E6)"
        With oResizeRange.Borders(Excel.XlBordersIndex.xlEdgeBottom)
            .LineStyle = Excel.XlLineStyle.xlDouble
            .Weight = Excel.XlBorderWeight.xlThick
        End With
        'Create 3D clustered column chart of the data.
        oResizeRange = oWS.Range("E2:E6").Resize(ColumnSize:=iCount)
        ' Charts.Add on the workbook creates a chart sheet; Location below moves it onto oWS as an
        ' embedded chart.
        oChart = oWS.Parent.Charts.Add
        With oChart
            .ChartWizard(Source:=oResizeRange, Gallery:=Excel.XlChartType.xl3DColumn,
                Format:=Excel.XlChartType.xl3DColumn)
            .SeriesCollection(1).XValues = oWS.Range("A2", "A6")
            ' The end bound is read once when the loop starts, so it runs from 1 to the chosen
            ' count even though iCount is reused as the counter; Str produces names such as "Q 1".
            For iCount = 1 To iCount
                .SeriesCollection(iCount).Name = "=""Q" & Str(iCount) & """"
            Next iCount
            .Location(Where:=Excel.XlChartLocation.xlLocationAsObject, Name:=oWS.Name)
        End With
        'Move chart so as not to cover up data.
        With oWS.Shapes.Item("Chart 1")
            ' Finds the chart by the name "Chart 1" and places it from row 10 and column B, below
            ' the totals in row 8.
            .Top = oWS.Rows.Item(10).Top
            .Left = oWS.Columns.Item(2).Left
        End With
        oChart = Nothing
        oResizeRange = Nothing
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        ExcelModule.loadExcelDB()

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim test_step, serial_no, PV_Date, PV_freq, PV_Z, PV_C, PV_R, stored_count As String
        Dim Dup_count As Integer
        Try


            test_step = "1"
            ' The single date from txbPVdate is stored for every row inserted.
            PV_Date = txbPVdate.Text

            ' Runs bottom-up so RemoveAt does not shift rows still to be visited. Starting at
            ' Count - 2 skips the last row, which is the grid's new-entry row when adding rows is
            ' allowed. With 3 data rows plus that row, irow takes 2, 1 and 0.
            For irow As Integer = DataGridView.Rows.Count - 2 To 0 Step -1

                ' An empty cell has a Nothing value, so ToString throws and the Catch ends the
                ' loop; rows already inserted stay removed.
                serial_no = DataGridView.Rows(irow).Cells(1).Value.ToString
                PV_freq = DataGridView.Rows(irow).Cells(2).Value.ToString
                PV_Z = DataGridView.Rows(irow).Cells(3).Value.ToString
                PV_C = DataGridView.Rows(irow).Cells(4).Value.ToString
                PV_R = DataGridView.Rows(irow).Cells(5).Value.ToString

                cmd = "select count(PV_SN) from telranorCartridgeTbl where PV_SN = '" & MySqlHelper.EscapeString(serial_no) & "';"
                MySqlModule.DBQueryReader(cmd)
                ' The count arrives as text, hence the comparison with "0".
                stored_count = MySqlModule.sqlDataQuery(0)
                If stored_count = "0" Then
                    cmd = "insert telranorCartridgeTbl(TestStep,PV_Date, PV_SN,PV_Frequency,PV_Impedance,PV_Capacitance,PV_Resistance) " &
                            "value('" & test_step & "','" & MySqlHelper.EscapeString(PV_Date) & "','" & MySqlHelper.EscapeString(serial_no) & "','" & MySqlHelper.EscapeString(PV_freq) & "','" & MySqlHelper.EscapeString(PV_Z) & "','" & MySqlHelper.EscapeString(PV_C) & "','" & MySqlHelper.EscapeString(PV_R) & "');"
                    MySqlModule.DBCommand(cmd)

                    ' Inserted rows leave the grid, so only duplicates remain for another look.
                    DataGridView.Rows.RemoveAt(irow)
                Else
                    ' Duplicate serials are neither inserted nor removed, only counted for the
                    ' message below.
                    Dup_count = Dup_count + 1

                End If


            Next

            If Dup_count > 0 Then
                MsgBox("중복 시리얼 넘버가 " & Dup_count & " 개 존재합니다.")
            Else
                MsgBox("트렌스듀서 등록이 완료 되었습니다.")
            End If

        Catch ex As Exception
            MsgBox("Error:" & vbCrLf & Err.Description)
        End Try
    End Sub


    Private Sub DataGridView_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView.CellClick

        Try
            ' A row with no serial, such as the new-entry row, fills the boxes with the text null
            ' instead of throwing.
            If DataGridView.Rows(e.RowIndex).Cells(1).Value Is Nothing Then
                txbPV_SN.Text = "null"
                txbPV_Date.Text = "null"
                txbPV_Freq.Text = "null"
                txbPV_Z.Text = "null"
                txbPV_C.Text = "null"
                txbPV_R.Text = "null"
            Else
                txbPV_SN.Text = DataGridView.Rows(e.RowIndex).Cells(1).Value.ToString
                ' The date comes from txbPVdate rather than the grid, matching what Button5_Click
                ' stores.
                txbPV_Date.Text = txbPVdate.Text
                txbPV_Freq.Text = DataGridView.Rows(e.RowIndex).Cells(2).Value.ToString
                txbPV_Z.Text = DataGridView.Rows(e.RowIndex).Cells(3).Value.ToString
                txbPV_C.Text = DataGridView.Rows(e.RowIndex).Cells(4).Value.ToString
                txbPV_R.Text = DataGridView.Rows(e.RowIndex).Cells(5).Value.ToString
            End If

        Catch ex As Exception
            MsgBox("Error:" & vbCrLf & Err.Description)
        End Try


    End Sub
End Class
