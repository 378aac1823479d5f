''' <summary>
''' Form class that exposes a ReaderItem property and holds a String, a DateTime and Boolean flags
''' that start False.
''' </summary>
Public Class frmPreviewCatalogue
    Dim objBook As ReaderItem
    Dim TextChanged As Boolean = False
    Dim StrInitialValue As String
    Dim IsOpen As Boolean = False
    Dim IsBusy As Boolean = False
    Dim timeLastKey As DateTime
    Dim IsReset As Boolean = False

    Friend Property CatalogueController As ReaderItem
End Class
