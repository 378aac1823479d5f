' Creation filter that sets each label text element's orientation to the one passed at
' construction, just before that element creates its children.
Imports Infragistics.Win

Public Class clsUltraLabelCreationFilter
    Implements Infragistics.Win.IUIElementCreationFilter
    ''' <summary>
    ''' Orientation applied to every label text element this filter handles.
    ''' </summary>
    Dim ltoi As Infragistics.Win.TextOrientationInfo
    Public Sub New(ByVal ltoi As Infragistics.Win.TextOrientationInfo)
        Me.ltoi = ltoi
    End Sub

    ''' <summary>
    ''' The function has no Return statement, so it yields the Boolean default False and normal
    ''' child creation still follows.
    ''' </summary>
    Public Function BeforeCreateChildElements(ByVal parent As Infragistics.Win.UIElement) As Boolean Implements Infragistics.Win.IUIElementCreationFilter.BeforeCreateChildElements
        Dim textElement As Infragistics.Win.UltraWinLabel.TextUIElement

        If True = TypeOf parent Is Infragistics.Win.UltraWinLabel.TextUIElement Then
            textElement = DirectCast(parent, Infragistics.Win.UltraWinLabel.TextUIElement)
            textElement.TextOrientation = Me.ltoi

        End If


    End Function

    Public Sub AfterCreateChildElements(ByVal parent As Infragistics.Win.UIElement) Implements Infragistics.Win.IUIElementCreationFilter.AfterCreateChildElements

    End Sub

End Class
