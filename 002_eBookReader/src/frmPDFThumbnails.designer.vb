<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPDFThumbnails
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ThumbnailPanel As System.Windows.Forms.Panel
    Friend WithEvents PageNumberTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ZoomTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NextButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PreviousButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents FirstPageButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LastPageButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ThumbSearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ViewerPanel As System.Windows.Forms.Panel
    Friend WithEvents ScrollPanel As System.Windows.Forms.Panel
    Friend WithEvents HelpToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents PdfViewer As AxXpdfViewer.AxXpdfViewer
    Friend WithEvents ZoomTrackBar As Infragistics.Win.UltraWinEditors.UltraTrackBar
End Class
