<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LibraryCatalogForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ResultsGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents OpenButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CloseButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SearchLabel As System.Windows.Forms.Label
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents DetailsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DetailsPanel As System.Windows.Forms.Panel
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents CoverPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents HelpToolTip As System.Windows.Forms.ToolTip
End Class
