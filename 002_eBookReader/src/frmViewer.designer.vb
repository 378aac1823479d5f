<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewer
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ToolbarPanel As Panel
    Friend WithEvents NavigationPanel As Panel
    Friend WithEvents ContentPanel As Panel
    Friend WithEvents FooterPanel As Panel
    Friend WithEvents StatusPanel As Panel
    Friend WithEvents SearchTextBox As TextBox
    Friend WithEvents PreviousButton As Button
    Friend WithEvents NextButton As Button
    Friend WithEvents ChapterTree As Infragistics.Win.UltraWinTree.UltraTree
    Friend WithEvents TreePanel As Windows.Forms.Panel
    Friend WithEvents SearchPanel As Windows.Forms.Panel
    Friend WithEvents ViewerPanel As Windows.Forms.Panel
    Friend WithEvents ChapterSplitter As Windows.Forms.Splitter
    Friend WithEvents PageLabel As Windows.Forms.Label
    Friend WithEvents CloseButton As Windows.Forms.Button
    Friend WithEvents ContextMenu As Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenFileMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolButtonPanel As Panel
    Friend WithEvents ZoomInButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ZoomOutButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents FitWidthButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents FitPageButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents RotateLeftButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents RotateRightButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ContinuousCheckBox As Windows.Forms.CheckBox
    Friend WithEvents MainSplitContainer As SplitContainer
    Friend WithEvents BookmarkButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BookmarksMenuItem As ToolStripMenuItem
    Friend WithEvents FindMenuItem As ToolStripMenuItem
    Friend WithEvents NextPageMenuItem As ToolStripMenuItem
    Friend WithEvents PreviousPageMenuItem As ToolStripMenuItem
    Friend WithEvents FirstPageMenuItem As ToolStripMenuItem
    Friend WithEvents LastPageMenuItem As ToolStripMenuItem
    Friend WithEvents FullScreenMenuItem As ToolStripMenuItem
    Friend WithEvents ExitMenuItem As ToolStripMenuItem
    Friend WithEvents PageGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents HighlightButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents NoteButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ToolPanel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents TitleTextBox As TextBox
    Friend WithEvents AuthorTextBox As TextBox
    Friend WithEvents PublisherTextBox As TextBox
    Friend WithEvents SaveButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ExportButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PrintButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents StatusLabel As Windows.Forms.Label
    Friend WithEvents ViewMenuItem As ToolStripMenuItem
    Friend WithEvents ThumbnailMenu As ContextMenuStrip
    Friend WithEvents ThumbnailMenuItem As ToolStripMenuItem
    Friend WithEvents OutlineMenuItem As ToolStripMenuItem
    Friend WithEvents PdfViewer As AxXpdfViewer.AxXpdfViewer
    Friend WithEvents PdfHostPanel As Panel
    Friend WithEvents PdfMenuItem As ToolStripMenuItem
    Friend WithEvents PdfCloseButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PdfNextButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PdfPrevButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ToolbarSeparator As ToolStripSeparator
    Friend WithEvents MenuSeparator As ToolStripSeparator
    Friend WithEvents BottomPanel As Panel
    Friend WithEvents HelpMenuItem As ToolStripMenuItem
    Friend WithEvents TooltipManager As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents HelpButton As Infragistics.Win.Misc.UltraButton
End Class
