' Carries a book's title and path plus a DataTable of its bookmarks; callers can read back the
' title and path, but the table can only be set.
Partial Public Class frmBookmarks


    Private mstrBookTitle As String
    Private mstrBookPath As String
    Private mBookmarkTable As DataTable


    Friend WriteOnly Property BookmarkTable() As DataTable
        Set(ByVal value As DataTable)
            ' Only the reference is stored, so rows the caller changes in that table later are
            ' seen through mBookmarkTable.
            mBookmarkTable = value
        End Set
    End Property

    Friend Property BookTitle() As String
        Get
            Return mstrBookTitle
        End Get
        Set(ByVal value As String)
            mstrBookTitle = value
        End Set
    End Property
    Friend Property BookPath() As String
        Get
            Return mstrBookPath
        End Get
        Set(ByVal value As String)
            mstrBookPath = value
        End Set
    End Property

End Class
