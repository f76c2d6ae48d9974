Imports Npgsql

''' <summary>
''' The test database, to set up stored rows before a test and read what a save stored.
''' </summary>
Public Module TestDb
    Private Const Connection As String = "Host=127.0.0.1;Database=emr;Username=emr;Password=emr"

    Public Sub Execute(ByVal sql As String)
        Using con As New NpgsqlConnection(Connection), cmd As New NpgsqlCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Function Scalar(ByVal sql As String) As Object
        Using con As New NpgsqlConnection(Connection), cmd As New NpgsqlCommand(sql, con)
            con.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function
End Module
