Imports System.Configuration
Imports Npgsql

Namespace Cylaza.Mediware.CAS.Domain

    ''' <summary>
    ''' Runs parameterised SQL against the EMR database named by the "EMR" connection string.
    ''' </summary>
    Friend NotInheritable Class Db

        ''' <summary>
        ''' Opens a new connection; the caller disposes it.
        ''' </summary>
        Public Shared Function OpenConnection() As NpgsqlConnection
            Dim con As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("EMR").ConnectionString)
            con.Open()
            Return con
        End Function

        ''' <summary>
        ''' A parameter for @name; Nothing is sent as NULL.
        ''' </summary>
        Public Shared Function Param(ByVal name As String, ByVal value As Object) As NpgsqlParameter
            Return New NpgsqlParameter(name, If(value, DBNull.Value))
        End Function

        ''' <summary>
        ''' Runs a query and returns its rows.
        ''' </summary>
        Public Shared Function FillTable(ByVal sql As String, ByVal ParamArray parameters() As NpgsqlParameter) As DataTable
            Dim dt As New DataTable()
            Using con As NpgsqlConnection = OpenConnection(), cmd As New NpgsqlCommand(sql, con)
                cmd.Parameters.AddRange(parameters)
                Using da As New NpgsqlDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            End Using
            Return dt
        End Function

        ''' <summary>
        ''' Runs one or more statements and returns the number of rows they changed. Statements
        ''' separated by ";" in one call run in one transaction.
        ''' </summary>
        Public Shared Function Execute(ByVal sql As String, ByVal ParamArray parameters() As NpgsqlParameter) As Integer
            Using con As NpgsqlConnection = OpenConnection(), cmd As New NpgsqlCommand(sql, con)
                cmd.Parameters.AddRange(parameters)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

    End Class

End Namespace
