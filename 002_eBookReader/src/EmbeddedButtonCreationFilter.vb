Partial Public Class EmbeddedButtonCreationFilter
    Implements Infragistics.Win.IUIElementCreationFilter

    Private mfrmOwner As System.Windows.Forms.Form

    ''' <summary>
    ''' Event raised when an embedded button has been clicked
    ''' </summary>
    Public Event EmbeddedButtonClicked As Infragistics.Win.UIElementEventHandler

    ''' <summary>
    ''' False lets the control create the child elements itself.
    ''' </summary>
    Public Function BeforeCreateChildElements(ByVal parent As Infragistics.Win.UIElement) As Boolean Implements Infragistics.Win.IUIElementCreationFilter.BeforeCreateChildElements
        Return False
    End Function

    Public Sub AfterCreateChildElements(ByVal parent As Infragistics.Win.UIElement) Implements Infragistics.Win.IUIElementCreationFilter.AfterCreateChildElements

    End Sub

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
