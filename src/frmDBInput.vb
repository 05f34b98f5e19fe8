' Saves a QC date-time and current from text boxes to the jomtCartridgeTbl row matching the
' entered serial, then clears the boxes.
Imports MySql.Data.MySqlClient

Friend Class frmDBInput
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Each value is escaped before quoting; an unmatched PV_SN changes no rows.
        Dim cmdstr As String = "update jomtCartridgeTbl set QC_DateTime = '" & MySqlHelper.EscapeString(txbDateTime.Text) & "',QC_Current = '" & MySqlHelper.EscapeString(txbCurrent.Text) & "' where PV_SN = '" & MySqlHelper.EscapeString(txbSN.Text) & "';"
        DBCommand(cmdstr)

        txbDateTime.Clear()

        txbCurrent.Clear()
        txbSN.Clear()
    End Sub
End Class
