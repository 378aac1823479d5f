' Declares the print dialog form's state as private fields only: chosen printer, paper, margins,
' orientation, copies, page range, magnifier, preview line thickness, logo image, date/time and
' page-count flags, and a loading flag.
Imports System.Drawing.Printing

Public Class frmPrintDialog


    Private PreviewVerticalLineThickness As Single
    Private SelectedPaper As String
    Private PrintCommandButtonChangesDialog As clsPrintDialog
    Private PrintDialogSelectedPrinter As String

    'Page setup amounts
    Private RightAndLeftPageMargin As Integer
    Private TopAndBottomPageMargin As Integer
    Private SelectedLandscape As Integer
    Private SelectedCopies As Integer
    Private SelectedPrintRangeTo As Integer
    Private SelectedPrintRangeFrom As Integer
    Private ShowMagnifier As Integer

    Private ApplyDateTime As Boolean
    Private ApplyPageCount As Boolean
    Private PreviewRightLogo As Image

    Private PrintDialogIsLoading As Boolean

End Class
