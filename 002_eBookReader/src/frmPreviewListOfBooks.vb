' Holds the state of a book-preview form: callers set the preview mode and the selected book,
' which are kept in private fields alongside other flags, a listing path and a DateTime zoom
' value.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports C1.C1Zip
Public Class frmPreviewListOfBooks

    Private _useFolderInZipFile As Boolean
    Private _selectedBook As ReaderItem
    Private _showPreview As Boolean
    Private _publicationListingPath As String
    Private _urlVersionNotValid As Boolean
    Private _hasChanges As Boolean
    Private _zoomValue As DateTime
    Private _zoomEventActive As Boolean

    ''' <summary>
    ''' Write-only, so only this form reads the mode back, through _showPreview.
    ''' </summary>
    Friend WriteOnly Property ShowPreview As Boolean
        Set(value As Boolean)
            _showPreview = value
        End Set
    End Property

    ''' <summary>
    ''' Passes straight through to _selectedBook with no check, so a Nothing value is stored and
    ''' returned as given.
    ''' </summary>
    Friend Property SelectedBook As ReaderItem
        Get
            Return _selectedBook
        End Get
        Set(value As ReaderItem)
            _selectedBook = value
        End Set
    End Property
End Class
