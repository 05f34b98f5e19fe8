''' <summary>
''' Recreates the jomtCartridgeTbl row for T-QC holding only its serial. It then checks that
''' frmDBInput's Button1 stores the typed date-time and current in that row and empties all three
''' boxes.
''' </summary>
Public Class DBInputTests
    <Fact>
    Public Sub InputStoresTheMeasurement()
        Scalar("delete from jomtCartridgeTbl where PV_SN = 'T-QC'")
        Scalar("insert jomtCartridgeTbl(PV_SN) values('T-QC')")
        frmDBInput.Show()
        frmDBInput.txbSN.Text = "T-QC"
        frmDBInput.txbDateTime.Text = "2020-05-26 15:11:11"
        frmDBInput.txbCurrent.Text = "0.35"

        frmDBInput.Button1.PerformClick()

        Assert.Equal("2020-05-26 15:11:11|0.35", Scalar("select concat_ws('|', QC_DateTime, QC_Current) from jomtCartridgeTbl where PV_SN = 'T-QC'"))
        Assert.Equal("", frmDBInput.txbSN.Text & frmDBInput.txbDateTime.Text & frmDBInput.txbCurrent.Text)
        frmDBInput.Close()
    End Sub
End Class
