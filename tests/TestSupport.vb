Imports MySql.Data.MySqlClient

' The forms share one display and one database, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module TestSupport
    ' Runs action, answering each dialog it opens with the next of answers (OK clicks the dialog's
    ' accept button), and returns the dialogs' texts.
    Public Function Answering(action As Action, ParamArray answers() As DialogResult) As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                If dialog Is Nothing Then Return
                Dim message = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                texts.Add(If(message Is Nothing, dialog.Text, message.GetValue(dialog)))
                If answers(texts.Count - 1) = DialogResult.OK Then
                    CType(dialog.AcceptButton, Button).PerformClick()
                Else
                    dialog.DialogResult = answers(texts.Count - 1)
                End If
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
        End Try
        Return texts
    End Function

    ' Runs sql with values as @p0, @p1, ... and returns the first column of the first row.
    Public Function Scalar(sql As String, ParamArray values() As Object) As Object
        Using conn = OpenConnection()
            Dim command As New MySqlCommand(sql, conn)
            For i As Integer = 0 To values.Length - 1
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return command.ExecuteScalar()
        End Using
    End Function

    Public Function StoredCartridge(serial As String) As Object
        Return Scalar("select concat_ws('|', TestStep, PV_Date, PV_Frequency, PV_Impedance, PV_Capacitance, PV_Resistance) from telranorCartridgeTbl where PV_SN = @p0", serial)
    End Function

    Public Sub StoreCartridge(serial As String)
        Scalar("insert telranorCartridgeTbl values('1', @p0, '2021-05-03', '40.5', '120', '2.2', '5.1')", serial)
    End Sub
End Module
