Partial Public Class GroupByValueComparer
    Implements System.Collections.IComparer

    ''' <summary>
    ''' Boolean field, so it starts as False until it is set.
    ''' </summary>
    Private m_blnDescending As Boolean
End Class
