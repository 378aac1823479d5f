' Stores settings for the book list form through write-only Friend properties, each of which
' copies its value into a private field of this partial class. Code in the same assembly can set
' these values but cannot read them back through the properties, since none of them has a getter.
Imports Microsoft.Win32
Imports System.Xml.XPath
Imports System.Data.SqlServerCe

Partial Public Class frmListOfBooks

#Region " Variable "
    Private lgFormWidth As Single
    Private gXmlPath As String
    Private mySelectedBook As ReaderItem
    ''' <summary>
    ''' Holds whichever SortedList was last assigned through BookEntries, and SortedList keeps its
    ''' entries ordered by key.
    ''' </summary>
    Private dicBookEntries As SortedList
    Private gstrFilePath As String
    Private gSortKey As String
    Private bShowLoadingIndicator As Boolean
    Private bShowSortOptions As Boolean
    Private bShowCover As Boolean
#End Region

    ''' <summary>
    ''' Setting one of these flags only records the value; nothing here reacts to the change when it
    ''' is made.
    ''' </summary>
    Friend WriteOnly Property ShowLoadingIndicator() As Boolean
        Set(ByVal value As Boolean)
            bShowLoadingIndicator = value
        End Set
    End Property
    Friend WriteOnly Property ShowSortOptions() As Boolean
        Set(ByVal value As Boolean)
            bShowSortOptions = value
        End Set
    End Property
    Friend WriteOnly Property ShowCover() As Boolean
        Set(ByVal value As Boolean)
            bShowCover = value
        End Set
    End Property

    Friend WriteOnly Property SelectedBook() As ReaderItem
        Set(ByVal value As ReaderItem)
            mySelectedBook = value
        End Set
    End Property
    Friend WriteOnly Property BookEntries() As SortedList
        Set(ByVal value As SortedList)
            dicBookEntries = value
        End Set
    End Property

    ''' <summary>
    ''' The path is kept in gstrFilePath.
    ''' </summary>
    Friend WriteOnly Property FilePath() As String
        Set(ByVal value As String)
            gstrFilePath = value
        End Set
    End Property

    ''' <summary>
    ''' The sort key is kept in gSortKey.
    ''' </summary>
    Friend WriteOnly Property SortKey() As String
        Set(ByVal value As String)
            gSortKey = value
        End Set
    End Property

End Class
