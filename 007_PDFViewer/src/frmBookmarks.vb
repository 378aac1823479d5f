''' <summary>
''' Holds a title, a path and a bookmark DataTable for the bookmarks form, each set through a Friend
''' property.
''' </summary>
Public Class frmBookmarks
    Private strTitle As String
    Private strPath As String
    Private tblBookmarks As System.Data.DataTable

    ''' <summary>
    ''' Keeps a reference to the caller's table, so later changes to that table are seen here.
    ''' </summary>
    Friend WriteOnly Property BookmarkTable() As System.Data.DataTable
        Set(ByVal Value As System.Data.DataTable)
            tblBookmarks = Value
        End Set
    End Property
    Friend Property Title() As String
        Get
            Return strTitle
        End Get
        Set(ByVal Value As String)
            strTitle = Value
        End Set
    End Property
    Friend Property Path() As String
        Get
            Return strPath
        End Get
        Set(ByVal Value As String)
            strPath = Value
        End Set
    End Property
End Class
