' Creation filter for Infragistics combo and grid editor elements that forces text to the single
' font size given at construction. Before an element builds its children,
' BeforeCreateChildElements checks whether it is a combo box element or a combo editor element.
' For an editor, it resets the button area's border thickness. It then looks a fixed number of
' ContainingElement levels up to find a row, cell or column header and resizes the matching font.
' The filter never suppresses default child creation, so the control's normal layout still runs on
' the adjusted sizing data.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Windows.Forms

Public Class clsUltraComboCreationFilter
    Implements Infragistics.Win.IUIElementCreationFilter

    ''' <summary>
    ''' Point size applied to every font this filter rewrites; it is set only in the constructor.
    ''' </summary>
    Private flFontSize As Single

    Public Sub New(ByVal flFontSize As Single)
        Me.flFontSize = flFontSize
    End Sub

    ''' <summary>
    ''' Does nothing; all adjustments happen in BeforeCreateChildElements, before the children
    ''' exist.
    ''' </summary>
    Sub AfterCreateChildElements(ByVal parent As Infragistics.Win.UIElement) Implements Infragistics.Win.IUIElementCreationFilter.AfterCreateChildElements

    End Sub

    Function BeforeCreateChildElements(ByVal parent As Infragistics.Win.UIElement) As Boolean Implements Infragistics.Win.IUIElementCreationFilter.BeforeCreateChildElements

        'Ultracombo spacing
        Dim myLabelAppearence As New Infragistics.Win.Appearance
        Dim parentRowUIElement As Infragistics.Win.UltraWinGrid.RowUIElement
        Dim parentCellUIElement As Infragistics.Win.UltraWinGrid.CellUIElement
        Dim ComboBoxUIElement As Infragistics.Win.ComboBoxUIElement
        Dim ButtonBoxUIElement As Infragistics.Win.ButtonUIElement
        Dim EditorUIElement As Infragistics.Win.EditorWithTextUIElement
        Dim editorTextWithButton As Infragistics.Win.EditorWithComboUIElement
        Dim ButtonAreaUIElement As Infragistics.Win.ButtonAreaUIElement
        Dim buttonInteriorElement As Infragistics.Win.ButtonInteriorUIElement
        Dim columnHeaderElement As Infragistics.Win.UltraWinGrid.ColumnHeaderUIElement
        Dim scrollBarUiElement As Infragistics.Win.UltraWinScrollBar.ScrollBarUIElement

        'Appearence Corrections in UltraCombo
        If True = TypeOf parent Is Infragistics.Win.ComboBoxUIElement Then
            ComboBoxUIElement = DirectCast(parent, Infragistics.Win.ComboBoxUIElement)
            ButtonBoxUIElement = DirectCast(ComboBoxUIElement, Infragistics.Win.ButtonUIElement)
            If TypeOf ComboBoxUIElement.SizingInfo Is TextInfo Then
                ' Builds a new Font from the old font's name and flFontSize in points. Only the
                ' name and size are passed, so the result has regular style. For example, with
                ' flFontSize 12, a bold 8-point font becomes a regular 12-point font of the same
                ' family.
                DirectCast(ComboBoxUIElement.SizingInfo, TextInfo).Font = New Drawing.Font(DirectCast(ComboBoxUIElement.SizingInfo, TextInfo).Font.Name, Me.flFontSize)
            End If
        ElseIf True = TypeOf parent Is Infragistics.Win.EditorWithComboUIElement Then
            editorTextWithButton = DirectCast(parent, Infragistics.Win.EditorWithComboUIElement)
            ButtonAreaUIElement = DirectCast(editorTextWithButton, Infragistics.Win.ButtonAreaUIElement)
            buttonInteriorElement = DirectCast(editorTextWithButton, Infragistics.Win.ButtonInteriorUIElement)
            EditorUIElement = DirectCast(editorTextWithButton, Infragistics.Win.EditorWithTextUIElement)
            If TypeOf ButtonAreaUIElement.SizingInfo Is BorderInfo Then
                Dim newBorderInfo As New BorderInfo
                ' Copies the thickness of a default-constructed BorderInfo, so any custom border
                ' thickness on the button area is reset to the default value.
                DirectCast(ButtonAreaUIElement.SizingInfo, BorderInfo).Thickness = newBorderInfo.Thickness
                'Replace Font Size of Row
                If True = TypeOf parent.ContainingElement.ContainingElement Is RowUIElement Then
                    ' The ElseIf chain acts only on the first ancestor that matches. It tests a
                    ' row two levels up, then a cell, then a column header three levels up, then
                    ' four levels up, then a scroll bar.
                    parentRowUIElement = DirectCast(parent.ContainingElement.ContainingElement, RowUIElement)
                    If TypeOf parentRowUIElement.SizingInfo Is TextInfo Then
                        DirectCast(parentRowUIElement.SizingInfo, TextInfo).Font = New Drawing.Font(DirectCast(parentRowUIElement.SizingInfo, TextInfo).Font.Name, Me.flFontSize)
                    End If
                ElseIf True = TypeOf parent.ContainingElement.ContainingElement Is CellUIElement Then
                    'Replace Font Size of Cell 
                    parentCellUIElement = DirectCast(parent.ContainingElement.ContainingElement, CellUIElement)
                    If TypeOf parentCellUIElement.SizingInfo Is TextInfo Then
                        ' Same font rebuild as for the row, applied to the containing cell's text
                        ' sizing.
                        DirectCast(parentCellUIElement.SizingInfo, TextInfo).Font = New Drawing.Font(DirectCast(parentCellUIElement.SizingInfo, TextInfo).Font.Name, Me.flFontSize)
                    End If
                ElseIf True = TypeOf parent.ContainingElement.ContainingElement.ContainingElement Is ColumnHeaderUIElement Then
                    columnHeaderElement = DirectCast(parent.ContainingElement.ContainingElement.ContainingElement, ColumnHeaderUIElement)
                    ' TypeOf on Column is False when Column is Nothing, so this test also guards
                    ' the property accesses that follow.
                    If TypeOf columnHeaderElement.SizingInfo Is TextInfo AndAlso TypeOf columnHeaderElement.Column Is UltraGridColumn Then
                        Dim column As UltraGridColumn = columnHeaderElement.Column
                        'Replace Font Size of Cell Header
                        If TypeOf column.Header Is Infragistics.Win.UltraWinGrid.UltraGridHeader Then
                            ' The column's CellAppearance gets the new size, not the header
                            ' appearance, so every cell in that column is affected. The changed
                            ' appearance is then assigned back to the column.
                            Dim ultraGridAppearance As Infragistics.Win.Appearance = column.CellAppearance
                            ultraGridAppearance.FontData.SizeInPoints = Me.flFontSize
                            column.CellAppearance = ultraGridAppearance
                        End If
                    End If
                ElseIf True = TypeOf parent.ContainingElement.ContainingElement.ContainingElement.ContainingElement Is ColumnHeaderUIElement Then
                    ' Same header handling for editors nested one level deeper, four
                    ' ContainingElement steps up.
                    columnHeaderElement = DirectCast(parent.ContainingElement.ContainingElement.ContainingElement.ContainingElement, ColumnHeaderUIElement)
                    If TypeOf columnHeaderElement.SizingInfo Is TextInfo AndAlso TypeOf columnHeaderElement.Column Is UltraGridColumn Then
                        Dim column As UltraGridColumn = columnHeaderElement.Column
                        'Replace Font Size of Cell Header
                        If TypeOf column.Header Is Infragistics.Win.UltraWinGrid.UltraGridHeader Then
                            Dim ultraGridAppearance As Infragistics.Win.Appearance = column.CellAppearance
                            ultraGridAppearance.FontData.SizeInPoints = Me.flFontSize
                            column.CellAppearance = ultraGridAppearance
                        End If
                    End If

                    parentCellUIElement = TryCast(parent.ContainingElement.ContainingElement, CellUIElement)
                ElseIf True = TypeOf parent.ContainingElement.ContainingElement.ContainingElement Is Infragistics.Win.UltraWinScrollBar.ScrollBarUIElement Then
                    scrollBarUiElement = DirectCast(parent.ContainingElement.ContainingElement.ContainingElement, Infragistics.Win.UltraWinScrollBar.ScrollBarUIElement)

                End If
            End If
            If TypeOf ButtonAreaUIElement.SizingInfo Is BorderInfo Then
                Dim sizingInfoBorderInfo As BorderInfo = DirectCast(ButtonAreaUIElement.SizingInfo, BorderInfo)
                sizingInfoBorderInfo = New BorderInfo()
            End If
            If TypeOf ButtonAreaUIElement.SizingInfo Is ButtonAreaLayoutInfo Then
                ' Overwrites the button area's layout rectangle with fixed coordinates whenever
                ' its sizing info is a ButtonAreaLayoutInfo.
                DirectCast(ButtonAreaUIElement.SizingInfo, ButtonAreaLayoutInfo).Rect = New System.Drawing.Rectangle(44, 83, 44, 83)
            End If
        End If
        ' Returning False tells the control to go on creating its default child elements after
        ' these adjustments.
        Return False
    End Function

End Class
