''' <summary>
''' Runs Program.Main, and 100 ms into the message loop a timer tick records the grid's column
''' names, whether frmDBInput is visible, its icon, and the dialog raised by
''' Application.OnThreadException. The tick then closes both forms so that Application.Run returns
''' and the assertions check what was recorded.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartOpensBothWindowsAndShowsErrors()
        Dim columns As String = Nothing
        Dim inputShown As Boolean
        Dim inputIcon As Drawing.Icon = Nothing
        Dim said As List(Of String) = Nothing
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                timer.Stop()
                columns = String.Join(",", frmMySqlTest.DataGridView.Columns.Cast(Of DataGridViewColumn)().Select(Function(c) c.Name))
                inputShown = frmDBInput.Visible
                inputIcon = frmDBInput.Icon
                said = Answering(Sub() Application.OnThreadException(New Exception("refused")), DialogResult.OK)
                frmDBInput.Close()
                frmMySqlTest.Close()
            End Sub
        timer.Start()

        Program.Main()

        Assert.Equal("번호,시리얼번호,주파수,임피던스,캐패시턴스,레지스턴스,비고", columns)
        Assert.True(inputShown)
        Assert.Equal(16, inputIcon.Width)
        Assert.Equal("Error:" & vbCrLf & "refused", said.Single())
    End Sub
End Class
