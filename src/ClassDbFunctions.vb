''' <summary>
''' Gives the hospital connection string from the application's configuration and runs parameterised
''' queries into a one-table DataSet. Callers always get back a table with the name they asked for,
''' empty when the query fails, and they learn of the error only through erString.
''' </summary>
Public Class ClassDbFunctions
    Public Shared ReadOnly Property ConnectionString As String
        Get
            Return Configuration.ConfigurationManager.ConnectionStrings("hospital").ConnectionString
        End Get
    End Property

    ' Runs sql with values bound to @p0, @p1, ...; on failure the table is empty and erString holds the error.
    Public Function DatasetFill(ByVal tableName As String, ByVal sql As String, ByRef erString As String, ByVal ParamArray values() As Object) As DataSet
        Dim ds As New DataSet
        Dim table As DataTable = ds.Tables.Add(tableName)
        Try
            Using con As New MySqlConnection(ConnectionString), cmd As New MySqlCommand(sql, con)
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, values(i))
                Next
                Using da As New MySqlDataAdapter(cmd)
                    da.Fill(table)
                End Using
            End Using
        Catch ex As Exception
            ' Clear drops any rows filled before the failure, so a failed query always returns an
            ' empty table rather than a partial one.
            table.Clear()
            erString = ex.Message
        End Try
        Return ds
    End Function
End Class
