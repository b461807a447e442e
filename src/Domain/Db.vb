Imports System.Configuration
Imports System.Data
Imports Npgsql

Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>
    ''' Opens connections to the database named by the connection string "CAS" and runs queries
    ''' whose values are passed as the parameters @p0, @p1, ...
    ''' </summary>
    Friend Module Db
        ''' <summary>
        ''' Opens a new connection on each call; the caller owns it and must dispose of it, as Fill
        ''' does with Using.
        ''' </summary>
        Friend Function Connect() As NpgsqlConnection
            Dim connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("CAS").ConnectionString)
            connection.Open()
            Return connection
        End Function

        Friend Function NewCommand(ByVal sql As String, ByVal connection As NpgsqlConnection, ByVal ParamArray values() As Object) As NpgsqlCommand
            Dim command As New NpgsqlCommand(sql, connection)
            For i As Integer = 0 To values.Length - 1
                ' Names follow position, so values(0) binds @p0 and values(1) binds @p1; Nothing
                ' is sent as DBNull, so Fill(sql, "R", Nothing) binds @p1 to NULL.
                command.Parameters.AddWithValue("p" & i, If(values(i), DBNull.Value))
            Next
            Return command
        End Function

        Friend Function Fill(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
            Dim table As New DataTable
            ' Both are disposed when the block ends, even if Fill throws, so the connection is
            ' closed before the table is returned.
            Using connection As NpgsqlConnection = Connect(),
                  adapter As New NpgsqlDataAdapter(NewCommand(sql, connection, values))
                adapter.Fill(table)
            End Using
            Return table
        End Function
    End Module
End Namespace
