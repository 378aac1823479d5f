Partial Public Class frmBookmarks


    Private mstrBookmarkID As String
    Private mstrOldBookmarkName As String
    Private mDataTableFillcbSelect As DataTable


    ''' <summary>
    ''' The table is kept by reference, so rows changed by the caller later also show up here.
    ''' </summary>
    Friend WriteOnly Property BookmarkTable() As DataTable
        Set(ByVal value As DataTable)
            mDataTableFillcbSelect = value
        End Set
    End Property

    Friend Property BookTitle() As String
        Get
            Return mstrBookmarkID
        End Get
        Set(ByVal value As String)
            mstrBookmarkID = value
        End Set
    End Property
    Friend Property BookPath() As String
        Get
            Return mstrOldBookmarkName
        End Get
        Set(ByVal value As String)
            mstrOldBookmarkName = value
        End Set
    End Property

End Class
