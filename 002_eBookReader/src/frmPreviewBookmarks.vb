' Form class that exposes a ReaderItem property and keeps private state: a ReaderItem, a String, a
' DateTime and Boolean flags.
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree
Public Class frmPreviewBookmarks
    Dim objBook As ReaderItem
    Dim TextChanged As Boolean = False
    Dim StrInitialValue As String
    Dim IsOpen As Boolean = False
    Dim IsBusy As Boolean = False
    Dim timeLastKey As DateTime
    Dim IsReset As Boolean = False

    ''' <summary>
    ''' Auto-implemented property, so it is Nothing until assigned, and Friend limits access to the
    ''' same assembly.
    ''' </summary>
    Friend Property BookmarksController As ReaderItem
End Class
