Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports System.Windows.Forms

Public Class clsComboToolCreationFilter
    Implements Infragistics.Win.IUIElementCreationFilter

    Public Const defaultDropDownButtonWidth As Integer = 25

    Public Sub New(ByVal flFontSize As Single)
    End Sub

    ''' <summary>
    ''' Required by IUIElementCreationFilter; with an empty body the child elements the toolbar has
    ''' just created are left exactly as they are.
    ''' </summary>
    Sub AfterCreateChildElements(ByVal parent As Infragistics.Win.UIElement) Implements Infragistics.Win.IUIElementCreationFilter.AfterCreateChildElements

    End Sub

    ''' <summary>
    ''' There is no Return, so the function always yields False and default child creation runs.
    ''' </summary>
    Function BeforeCreateChildElements(ByVal parent As Infragistics.Win.UIElement) As Boolean Implements Infragistics.Win.IUIElementCreationFilter.BeforeCreateChildElements
        Dim myLabelAppearence As New Infragistics.Win.Appearance
        Dim myComboElement As Infragistics.Win.EditorWithComboUIElement

        ' The TypeOf test guards the DirectCast below, which would throw InvalidCastException for
        ' any other element kind; for those parents myComboElement stays Nothing and the filter
        ' has no effect on them.
        If True = TypeOf parent Is Infragistics.Win.EditorWithComboUIElement Then
            myComboElement = DirectCast(parent, Infragistics.Win.EditorWithComboUIElement)
        End If
    End Function
End Class
