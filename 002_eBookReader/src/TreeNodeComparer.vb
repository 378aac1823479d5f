' Sorts tree nodes by their text, ignoring case under the current culture; a stored direction
' flips the sign of every result, so one comparer serves both orders.
Imports eBookTreeClass

Partial Friend Class TreeNodeComparer
    Implements System.Collections.IComparer

    Private mstrName As String
    Private mobjTree As clsEbookTree
    Private mblnAscendingOrder As Boolean
    ''' <summary>
    ''' Ascending is 0, the default for this field, so a new comparer sorts A to Z until
    ''' CurrentSortOrder is set.
    ''' </summary>
    Private menmSortOrder As SortDirection

    Public Enum SortDirection
        Ascending = 0
        Descending = 1
    End Enum

    Public Delegate Sub SortChangedHandler(ByVal direction As SortDirection)

    Public Event SortChanged As SortChangedHandler

    Public Property CurrentSortOrder() As SortDirection
        Get
            Return menmSortOrder
        End Get
        Set(ByVal value As SortDirection)
            menmSortOrder = value
        End Set
    End Property

    ''' <summary>
    ''' Orders two tree nodes by their text, ignoring case; Descending reverses the order.
    ''' </summary>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        ' Text is read late-bound, so any object with a Text member is accepted; for example
        ' "apple" against "Banana" gives a negative result.
        Dim intResult As Integer = String.Compare(CStr(x.Text), CStr(y.Text), StringComparison.CurrentCultureIgnoreCase)
        If menmSortOrder = SortDirection.Descending Then
            ' Negating reverses every pair, so the same "apple"/"Banana" example gives a positive
            ' result under Descending.
            Return -intResult
        End If
        Return intResult
    End Function

End Class
