Imports Infragistics.Win.UltraWinGrid

Public Class frmPreviewLocateSI

    Private _selectedBook As ReaderItem
    Private _isFiltered As Boolean
    Private _publicationListingPath As String
    Private _urlVersionNotValid As Boolean
    Private _hasChanges As Boolean
    Private _zoomValue As DateTime
    Private _zoomEventActive As Boolean

    ''' <summary>
    ''' Write-only; the flag is stored in _isFiltered and only this form reads it back.
    ''' </summary>
    Friend WriteOnly Property IsFiltered As Boolean
        Set(value As Boolean)
            _isFiltered = value
        End Set
    End Property

    ''' <summary>
    ''' Returned as given; Nothing is not rejected.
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
