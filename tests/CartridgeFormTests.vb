Imports MySql.Data.MySqlClient

Public Class CartridgeFormTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new class instance for each test, and Dispose closes the form, so each test
    ''' takes the default instance as it is at that moment.
    ''' </summary>
    Private ReadOnly form As frmMySqlTest = frmMySqlTest

    Public Sub New()
        ' Removes every cartridge whose serial starts with "T-", so leftovers from earlier tests
        ' or failed runs cannot clash with inserts or add to duplicate counts.
        Scalar("delete from telranorCartridgeTbl where PV_SN like 'T-%'")
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Close()
    End Sub

    ''' <summary>
    ''' Joining the six boxes with "|" gives one string to compare, such as
    ''' "T-NONE|N/A|N/A|N/A|N/A|N/A".
    ''' </summary>
    Private Function Boxes() As String
        Return String.Join("|", form.txbPV_SN.Text, form.txbPV_Date.Text, form.txbPV_Freq.Text, form.txbPV_Z.Text, form.txbPV_C.Text, form.txbPV_R.Text)
    End Function

    ''' <summary>
    ''' values must hold five entries, in the order date, frequency, impedance, capacitance,
    ''' resistance.
    ''' </summary>
    Private Sub FillBoxes(serial As String, ParamArray values() As String)
        form.txbPV_SN.Text = serial
        form.txbPV_Date.Text = values(0)
        form.txbPV_Freq.Text = values(1)
        form.txbPV_Z.Text = values(2)
        form.txbPV_C.Text = values(3)
        form.txbPV_R.Text = values(4)
    End Sub

    Private Function GridSerials() As String
        ' Cell 1 holds the serial. The new-row placeholder is skipped, so an empty grid gives "".
        Return String.Join(",", form.DataGridView.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(1).Value))
    End Function

    <Fact>
    Public Sub ReadFillsTheBoxesOrNA()
        StoreCartridge("T-READ")
        form.txbPV_SN.Text = "T-READ"
        form.btnReadDB.PerformClick()
        ' The date box is expected to hold "2021-05-03" with a trailing space.
        Assert.Equal("T-READ|2021-05-03 |40.5|120|2.2|5.1", Boxes())

        form.txbPV_SN.Text = "T-NONE"
        form.btnReadDB.PerformClick()
        ' An unknown serial keeps the serial box and puts N/A in the other five.
        Assert.Equal("T-NONE|N/A|N/A|N/A|N/A|N/A", Boxes())
    End Sub

    <Fact>
    Public Sub UpdateAfterReadStoresTheBoxes()
        StoreCartridge("T-UPD")
        form.txbPV_SN.Text = "T-UPD"
        form.btnReadDB.PerformClick()
        form.txbPV_Freq.Text = "39.9"
        form.txbPV_R.Text = "6.0"
        form.btnUpdateDB.PerformClick()

        ' TestStep comes first, so "1" is the step that StoreCartridge wrote. Only the frequency
        ' and resistance differ from the stored row.
        Assert.Equal("1|2021-05-03|39.9|120|2.2|6.0", StoredCartridge("T-UPD"))
        ' After the update the serial and date boxes keep their text, while the four measurement
        ' boxes are emptied.
        Assert.Equal("T-UPD|2021-05-03 ||||", Boxes())
    End Sub

    <Fact>
    Public Sub UpdateWithABadDateIsRefused()
        StoreCartridge("T-UPD")
        FillBoxes("T-UPD", "05/03/2021", "1", "2", "3", "4")
        ' A date written as 05/03/2021 is expected to raise MySqlException and leave the stored
        ' row unchanged.
        Assert.Throws(Of MySqlException)(Sub() form.btnUpdateDB.PerformClick())
        Assert.Equal("1|2021-05-03|40.5|120|2.2|5.1", StoredCartridge("T-UPD"))
    End Sub

    <Fact>
    Public Sub InsertStoresANewRow()
        FillBoxes("T-INS", "2021-07-01", "41", "110", "2.4", "4.8")
        form.btnInsrtDB.PerformClick()
        Assert.Equal("1|2021-07-01|41|110|2.4|4.8", StoredCartridge("T-INS"))
    End Sub

    <Fact>
    Public Sub DeleteOnlyOnYes()
        StoreCartridge("T-DEL")
        form.txbPV_SN.Text = "T-DEL"

        ' Answering gives No to the confirmation dialog and OK to the dialog that follows it.
        Dim said = Answering(Sub() form.btnDeleteDB.PerformClick(), DialogResult.No, DialogResult.OK)
        Assert.Equal({"정말 삭제하시겠습니까?", "취소 되었습니다."}, said)
        Assert.NotNull(StoredCartridge("T-DEL"))

        said = Answering(Sub() form.btnDeleteDB.PerformClick(), DialogResult.Yes, DialogResult.OK)
        Assert.Equal({"정말 삭제하시겠습니까?", "삭제가 완료되었습니다."}, said)
        Assert.Null(StoredCartridge("T-DEL"))
    End Sub

    <Fact>
    Public Sub SendStoresNewRowsAndKeepsDuplicates()
        StoreCartridge("T-DUP")
        form.DataGridView.Rows.Add("1", "T-NEW", "41", "110", "2.4", "4.8", "")
        form.DataGridView.Rows.Add("2", "T-DUP", "42", "111", "2.5", "4.9", "")
        form.txbPVdate.Text = "2021-06-01"

        ' T-DUP is already stored, so the single dialog reports one duplicate serial.
        Dim said = Answering(Sub() form.Button5.PerformClick(), DialogResult.OK)

        Assert.Equal({"중복 시리얼 넘버가 1 개 존재합니다."}, said)
        Assert.Equal("1|2021-06-01|41|110|2.4|4.8", StoredCartridge("T-NEW"))
        ' T-DUP keeps its stored 2021-05-03 values rather than taking the grid's values.
        Assert.Equal("1|2021-05-03|40.5|120|2.2|5.1", StoredCartridge("T-DUP"))
        ' Only the duplicate row is left in the grid once the new row has been sent.
        Assert.Equal("T-DUP", GridSerials())
    End Sub

    <Fact>
    Public Sub SendEndsAtAnEmptyCell()
        ' The frequency cell of the first row is empty.
        form.DataGridView.Rows.Add("1", "T-GAP", Nothing, "110", "2.4", "4.8", "")
        form.DataGridView.Rows.Add("2", "T-LAST", "42", "111", "2.5", "4.9", "")
        form.txbPVdate.Text = "2021-06-01"

        Dim said = Answering(Sub() form.Button5.PerformClick(), DialogResult.OK)

        ' The only dialog is the error message. T-LAST ends up stored, while T-GAP is not stored
        ' and stays in the grid.
        Assert.StartsWith("Error:", said.Single())
        Assert.NotNull(StoredCartridge("T-LAST"))
        Assert.Null(StoredCartridge("T-GAP"))
        Assert.Equal("T-GAP", GridSerials())
    End Sub

    <Fact>
    Public Sub GridClickFillsTheBoxes()
        form.DataGridView.Rows.Add("1", "T-CLK", "41", "110", "2.4", "4.8", "")
        form.txbPVdate.Text = "2021-06-01"
        ' OnCellClick is protected, so it is called through reflection to raise CellClick. Its
        ' arguments are column 1 and a row index.
        Dim cellClick = GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

        cellClick.Invoke(form.DataGridView, {New DataGridViewCellEventArgs(1, 0)})
        Assert.Equal("T-CLK|2021-06-01|41|110|2.4|4.8", Boxes())

        cellClick.Invoke(form.DataGridView, {New DataGridViewCellEventArgs(1, 1)})
        ' Row 1 is the new-row placeholder, so every box shows "null".
        Assert.Equal("null|null|null|null|null|null", Boxes())
    End Sub

    <Fact>
    Public Sub OpenLoadsTheWorkbookIntoTheGrid()
        form.OpenFileDB.FileName = IO.Path.GetFullPath("cartridges.xlsx")
        ' Cancelling the file dialog makes loadExcelDB exit before it opens the workbook, so the
        ' grid stays empty.
        Answering(Sub() form.Button3.PerformClick(), DialogResult.Cancel)
        Assert.Equal("", GridSerials())

        Answering(Sub() form.Button3.PerformClick(), DialogResult.OK)
        Dim rows = form.DataGridView.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) String.Join("|", r.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value)))
        ' Each row takes columns A to G of the first sheet, and T-XLS2 has an empty G cell.
        Assert.Equal({"1|T-XLS1|40.5|120|2.2|5.1|재검", "2|T-XLS2|41.25|118|2.3|4.9|"}, rows)

        form.txbPVdate.Text = "2021-06-01"
        Dim said = Answering(Sub() form.Button5.PerformClick(), DialogResult.OK)
        Assert.Equal({"트렌스듀서 등록이 완료 되었습니다."}, said)
        ' Frequency 41.25 is stored as it stands, with the date taken from txbPVdate.
        Assert.Equal("1|2021-06-01|41.25|118|2.3|4.9", StoredCartridge("T-XLS2"))
    End Sub
End Class
