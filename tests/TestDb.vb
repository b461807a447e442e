Imports System.Configuration
Imports Npgsql

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Puts the tests' own rows into the database that scripts/start-db.sh started.
''' </summary>
Public Module TestDb
    ''' <summary>
    ''' Runs a statement for its side effect and discards whatever Scalar returns.
    ''' </summary>
    Public Sub Execute(ByVal sql As String, ByVal ParamArray values() As Object)
        Scalar(sql, values)
    End Sub

    Public Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        ' Each call opens its own connection from the "CAS" connection string, so no connection
        ' state carries from one statement to the next.
        Using connection As New NpgsqlConnection(ConfigurationManager.ConnectionStrings("CAS").ConnectionString)
            connection.Open()
            Using command As New NpgsqlCommand(sql, connection)
                For i As Integer = 0 To values.Length - 1
                    ' Values bind by position as p0, p1 and so on, so the SQL must refer to them
                    ' as @p0, @p1. Nothing becomes DBNull.
                    command.Parameters.AddWithValue("p" & i, If(values(i), DBNull.Value))
                Next
                ' Yields the first column of the first row, if any.
                Return command.ExecuteScalar()
            End Using
        End Using
    End Function

    Public Sub Reset()
        ' Empties these tables so a test sees only the rows it adds itself.
        Execute("TRUNCATE PATSURREQMAST, APPSETTINGS, PATINFECTION, DOCTORMAST, CONTRASTMAST, FILMMAST, ITEMMAST, EQUIPMENTMAST, ANAESTHESIAMAST")
    End Sub

    ''' <summary>
    ''' Inserts one requested procedure; columns and values follow in pairs after the required ones.
    ''' </summary>
    Public Sub AddRequest(ByVal slnoUq As String, ByVal slno As String, ByVal surgeryDate As DateTime, ByVal status As String, ByVal ParamArray pairs() As Object)
        Dim columns As New List(Of String) From {"SR_SLNOUQ", "SR_SLNO", "RQ_SURDATE", "RQ_STATUS", "PT_NO", "RQ_DATE"}
        ' The defaults give RQ_DATE midnight of the day before the surgery; for a surgery at day D
        ' 14:00, that is day D-1 00:00.
        Dim values As New List(Of Object) From {slnoUq, slno, surgeryDate, status, "MH00000001", surgeryDate.Date.AddDays(-1)}
        For i As Integer = 0 To pairs.Length - 1 Step 2
            ' A pair naming an existing column replaces its value. For example, ("PT_NO", "X")
            ' overwrites index 4. Other names are appended.
            Dim at As Integer = columns.IndexOf(CStr(pairs(i)))
            If at < 0 Then
                columns.Add(CStr(pairs(i)))
                values.Add(pairs(i + 1))
            Else
                values(at) = pairs(i + 1)
            End If
        Next
        ' Placeholder @pN lines up with values(N), matching the names Scalar binds.
        Execute("INSERT INTO PATSURREQMAST (" & String.Join(", ", columns) & ") VALUES (" &
                String.Join(", ", Enumerable.Range(0, columns.Count).Select(Function(i) "@p" & i)) & ")", values.ToArray())
    End Sub
End Module
