<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreviewInternetUpdates
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents HeaderPanel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents CloseButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents BackButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents NextButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SkipButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents RetryButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CancelButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents UpdateTabs As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents SharedTabPage As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents PreviewTab As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UpdateGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridPanel As System.Windows.Forms.Panel
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents OptionsGroup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents SelectAllButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents DeselectButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents AutoCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DetailsTab As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents DetailsGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents DetailsPanel As System.Windows.Forms.Panel
    Friend WithEvents DetailsLabel As System.Windows.Forms.Label
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ShowDetailsItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyLinkItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenDialog As System.Windows.Forms.OpenFileDialog
End Class
