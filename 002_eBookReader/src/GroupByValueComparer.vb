Partial Public Class GroupByValueComparer
    Implements System.Collections.IComparer

    ''' <summary>
    ''' Boolean field, so it starts as False until it is set.
    ''' </summary>
    Private m_blnDescending As Boolean

    ''' <summary>
    ''' Orders two group-by rows by the values they group on, descending when m_blnDescending is set.
    ''' </summary>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        Dim intResult As Integer = System.Collections.Comparer.Default.Compare(x.Value, y.Value)
        If m_blnDescending Then
            Return -intResult
        End If
        Return intResult
    End Function
End Class
