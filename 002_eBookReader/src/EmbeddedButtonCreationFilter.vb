Partial Public Class EmbeddedButtonCreationFilter
    Implements Infragistics.Win.IUIElementCreationFilter

    Private mfrmOwner As System.Windows.Forms.Form

    ''' <summary>
    ''' Event raised when an embedded button has been clicked
    ''' </summary>
    Public Event EmbeddedButtonClicked As Infragistics.Win.UIElementEventHandler

    Partial Friend Class EmbeddedToolTipItem
        Implements Infragistics.Win.IToolTipItem

        ''' <summary>
        ''' Title and text are read-only, so an item keeps its content for its whole life. Create a
        ''' new item to show different text.
        ''' </summary>
        Private ReadOnly mstrTitle As String
        Private ReadOnly mstrText As String

    End Class

End Class
