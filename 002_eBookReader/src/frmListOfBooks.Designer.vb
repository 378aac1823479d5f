<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListOfBooks
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents CoverPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents BookListView As Infragistics.Win.UltraWinListView.UltraListView
    Friend WithEvents AuthorLabel As System.Windows.Forms.Label
    Friend WithEvents PageCountLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents OpenButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CloseButton As Infragistics.Win.Misc.UltraButton
End Class
