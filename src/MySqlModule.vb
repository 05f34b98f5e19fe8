Imports System.Configuration
Imports MySql.Data.MySqlClient

Module MySqlModule
    ' Columns of the first row of the last DBQueryReader, as text in select order.
    Public sqlDataQuery() As String

    ''' <summary>
    ''' Each call opens a new connection from the "telranorTesterDB" connection string, and the
    ''' caller closes it by disposing it; both methods below wrap it in Using.
    ''' </summary>
    Friend Function OpenConnection() As MySqlConnection
        Dim conn As New MySqlConnection(ConfigurationManager.ConnectionStrings("telranorTesterDB").ConnectionString)
        conn.Open()
        Return conn
    End Function

    Public Function DBQueryReader(cmd As String) As Boolean
        Using conn = OpenConnection(), reader = New MySqlCommand(cmd, conn).ExecuteReader()
            ' When no row comes back, sqlDataQuery keeps its values from the previous successful
            ' call, so callers must check the result before reading it.
            If Not reader.Read() Then Return False
            ReDim sqlDataQuery(reader.FieldCount - 1)
            For i As Integer = 0 To reader.FieldCount - 1
                ' A database NULL comes back as DBNull, whose ToString gives an empty string.
                sqlDataQuery(i) = reader.GetValue(i).ToString()
            Next
            Return True
        End Using
    End Function

    Public Sub DBCommand(cmd As String)
        Using conn = OpenConnection()
            Dim command As New MySqlCommand(cmd, conn)
            ' A failing statement throws a MySqlException out to the caller.
            command.ExecuteNonQuery()
        End Using
    End Sub
End Module
