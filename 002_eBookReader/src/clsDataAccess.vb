Imports MySqlConnector

''' <summary>
''' Runs the program's stored procedures on the database that the ConnectionString setting names.
''' </summary>
Public Class clsDataAccess

    ''' <summary>
    ''' Runs spName with each value bound to the name at the same index, and fills one DataSet with
    ''' every result set it returns (Table, Table1, Table2, Table3 for the export procedures).
    ''' </summary>
    Public Shared Function GetDatasetFromStoredProc_FourTables(ByVal spName As String, ByVal arrParameterValue As Object(), ByVal arrParameterName As String()) As DataSet
        Dim ds As New DataSet
        Using cn As New MySqlConnection(My.Settings.ConnectionString)
            Using cmd As New MySqlCommand(spName, cn)
                cmd.CommandType = CommandType.StoredProcedure
                For i As Integer = 0 To arrParameterName.Length - 1
                    cmd.Parameters.AddWithValue(arrParameterName(i), arrParameterValue(i))
                Next
                Using da As New MySqlDataAdapter(cmd)
                    da.Fill(ds)
                End Using
            End Using
        End Using
        Return ds
    End Function

End Class
