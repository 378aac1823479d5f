''' <summary>
''' Swatches, buttons, labels and the colour dialog are declared in the designer partial.
''' </summary>
Public Class frmHighlightColour

End Class
