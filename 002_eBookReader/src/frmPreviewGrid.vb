' Form class with an auto-implemented Friend ReaderItem property and the same private fields, with
' every Boolean initialised to False.
Imports Infragistics.Win.UltraWinGrid
Public Class frmPreviewGrid
    Dim objBook As ReaderItem
    Dim TextChanged As Boolean = False
    Dim StrInitialValue As String
    Dim IsOpen As Boolean = False
    Dim IsBusy As Boolean = False
    Dim timeLastKey As DateTime
    Dim IsReset As Boolean = False

    Friend Property GridController As ReaderItem
End Class
