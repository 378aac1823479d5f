''' <summary>
''' Stores a ReaderItem that a caller supplies through the set-only CurrentItem property.
''' </summary>
Public Class frmUpdateNag

#Region " Variables"

    Private itemValue As ReaderItem

    Friend WriteOnly Property CurrentItem() As ReaderItem
        Set(ByVal value As ReaderItem)
            Me.itemValue = value
        End Set
    End Property

#End Region

End Class
