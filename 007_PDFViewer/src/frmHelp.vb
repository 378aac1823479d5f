''' <summary>
''' Declares the frmHelp class, which adds no fields, properties or methods.
''' </summary>
Public Class frmHelp

End Class
