Module Program
    Sub Main()
        ' A database error that a button leaves is shown, and the program goes on.
        AddHandler Application.ThreadException, Sub(sender, e) MsgBox("Error:" & vbCrLf & e.Exception.Message)
        frmDBInput.Show()
        Application.Run(frmMySqlTest)
    End Sub
End Module
