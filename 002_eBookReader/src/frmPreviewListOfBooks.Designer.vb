<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreviewListOfBooks
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MainPanel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents CloseButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents HeaderPanel As System.Windows.Forms.Panel
    Friend WithEvents BackButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents NextButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PreviewButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents OpenButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents DeleteButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PrintButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ToolbarPanel As System.Windows.Forms.Panel
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents ListTabPage As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ListPanel As System.Windows.Forms.Panel
    Friend WithEvents ListLabel As System.Windows.Forms.Label
    Friend WithEvents CoverImage As System.Windows.Forms.PictureBox
    Friend WithEvents BookGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents SharedControlsPage As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents DetailTabPage As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents DetailPanel As System.Windows.Forms.Panel
    Friend WithEvents AuthorLabel As System.Windows.Forms.Label
    Friend WithEvents PublisherLabel As System.Windows.Forms.Label
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents ThumbnailImage As System.Windows.Forms.PictureBox
    Friend WithEvents DetailGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents SearchPanel As System.Windows.Forms.Panel
    Friend WithEvents SearchLabel As System.Windows.Forms.Label
    Friend WithEvents SearchEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BookToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents HelpSource As System.Windows.Forms.HelpProvider
End Class
