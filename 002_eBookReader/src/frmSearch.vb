' Holds the state of a search form. Callers pass in the query item and page size through
' write-only properties, and read back the results flag, the focused control and the search text
' through read-only properties, each backed by a private field.
Partial Public Class frmSearch

    Inherits System.Windows.Forms.Form

    Private mQuery As ReaderItem
    Private mPageSize As Integer
    Private mItemCount As Integer
    Private mHasResults As Boolean
    Private mFocusedControl As Control
    Private mCurrentIndex As Integer
    Private mStartTime As System.DateTime
    Private mIsBusy As Boolean
    Private mSearchText As String

    Friend ReadOnly Property HasResults() As Boolean
        Get
            Return mHasResults
        End Get
    End Property

    Friend ReadOnly Property FocusedControl() As Control
        Get
            Return mFocusedControl
        End Get
    End Property

    ''' <summary>
    ''' Write-only, so callers can supply the query but cannot read it back through this property.
    ''' </summary>
    Friend WriteOnly Property Query() As ReaderItem
        Set(ByVal value As ReaderItem)
            mQuery = value
        End Set
    End Property

    ''' <summary>
    ''' No range check: zero, negative or very large values are stored exactly as given.
    ''' </summary>
    Friend WriteOnly Property PageSize() As Integer
        Set(ByVal value As Integer)
            mPageSize = value
        End Set
    End Property

    Friend ReadOnly Property SearchText() As String
        Get
            Return mSearchText
        End Get
    End Property

End Class
