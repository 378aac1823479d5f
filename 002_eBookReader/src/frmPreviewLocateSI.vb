Imports Infragistics.Win.UltraWinGrid

Public Class frmPreviewLocateSI

    Private _inputEP As ReaderItem
    Private _blnIsAdvanced As Boolean
    Private _publicationListingPath As String
    Private _urlVersionNotValid As Boolean
    Private _hasChanges As Boolean
    Private _zoomValue As DateTime
    Private _zoomEventActive As Boolean

    ''' <summary>
    ''' Write-only; the flag is stored in _blnIsAdvanced and only this form reads it back.
    ''' </summary>
    Friend WriteOnly Property IsFiltered As Boolean
        Set(value As Boolean)
            _blnIsAdvanced = value
        End Set
    End Property

    ''' <summary>
    ''' Returned as given; Nothing is not rejected.
    ''' </summary>
    Friend Property SelectedBook As ReaderItem
        Get
            Return _inputEP
        End Get
        Set(value As ReaderItem)
            _inputEP = value
        End Set
    End Property

End Class
