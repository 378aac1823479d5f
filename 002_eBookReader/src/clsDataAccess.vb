Public Class clsDataAccess
    ''' <summary>
    ''' Runs a stored procedure whose parameters are paired by index (arrParameterName(i) takes
    ''' arrParameterValue(i)) and returns the four tables it selects.
    ''' </summary>
    Public Shared Function GetDatasetFromStoredProc_FourTables(ByVal spName As String, ByVal arrParameterValue As Object(), ByVal arrParameterName As String()) As DataSet
        Throw New NotImplementedException("GetDatasetFromStoredProc_FourTables: " & spName)
    End Function
End Class
