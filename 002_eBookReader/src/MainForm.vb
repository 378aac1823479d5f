' Keeps the form's state in private fields that callers set through properties, and works out two
' layout ratios from the panels and the grid. Most properties can only be set, so callers push
' values in and the form holds them. FileList hands back whatever array was last given to
' RecentFiles. ScaleX and ScaleY read the current layout each time they are called.
Imports Infragistics.Win.Misc
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Imports C1.C1Zip

Imports System.ComponentModel

Friend Class MainForm

#Region " Variables "

    Private savedScaleX As Single
    Private savedScaleY As Single
    Private fileListText As String
    Private appInfoValue As ApplicationState
    Private searchTextValue As String
    Private selectedTitleValue As String
    Private isInitialized As Boolean
    Private itemTable As SortedList
    Private isDirty As Boolean
    Private currentIndex As Integer
    Private recentFilesValue As String()
    Private isLoadingValue As Boolean
    Private isClosing As Boolean

    Friend ReadOnly Property ScaleX() As Single
        Get
            ' Usable height is the content panel height minus its top offset, bottom padding and
            ' the top panel height, divided by the row font size in points and rounded up. For
            ' example, (500 - (40 + 10 + 50)) / 10 gives 40.
            Return CSng(Math.Ceiling((Me.ContentPanel.Height - (Me.ContentPanel.Location.Y + Me.ContentPanel.Padding.Bottom + Me.TopPanel.Height)) / Me.BookGrid.DisplayLayout.Override.RowAreaAppearance.FontData.SizeInPoints))
        End Get
    End Property

    Friend ReadOnly Property ScaleY() As Single
        Get
            ' Divides the width from column 0 by the visible region width and rounds up. For
            ' example, 1500 / 1000 gives 2, and equal widths give 1.
            Return CSng(Math.Ceiling(Me.BookGrid.ActiveRowScrollRegion.WidthFromCol(0) / Me.BookGrid.ActiveRowScrollRegion.Width))
        End Get
    End Property

    Friend WriteOnly Property AppInfo() As ApplicationState
        Set(ByVal value As ApplicationState)
            Me.appInfoValue = value
        End Set
    End Property

    Friend WriteOnly Property RecentFiles() As String()
        Set(ByVal value As String())
            Me.recentFilesValue = value
        End Set
    End Property

    Friend WriteOnly Property IsLoading() As Boolean
        Set(ByVal value As Boolean)
            Me.isLoadingValue = value
        End Set
    End Property

    Friend Property SearchText() As String
        Get
            Return Me.searchTextValue
        End Get
        Set(ByVal value As String)
            Me.searchTextValue = value
        End Set
    End Property

    Friend WriteOnly Property SelectedTitle() As String
        Set(ByVal value As String)
            Me.selectedTitleValue = value
        End Set
    End Property

    Friend ReadOnly Property FileList() As String()
        Get
            ' Returns the RecentFiles array itself, not a copy. It is Nothing until RecentFiles
            ' has been set.
            Return Me.recentFilesValue
        End Get
    End Property

#End Region

End Class
