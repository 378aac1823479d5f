<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelMaximised
    Inherits System.Windows.Forms.UserControl

    'Required by the Window Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents RestoreButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents MinimiseButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents HeaderPanel As System.Windows.Forms.Panel
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents FileList As Infragistics.Win.UltraWinListView.UltraListView
    Friend WithEvents CoverImage As System.Windows.Forms.PictureBox
    Friend WithEvents AuthorLabel As System.Windows.Forms.Label
    Friend WithEvents BookTitleLabel As System.Windows.Forms.Label
    Friend WithEvents PageLabel As System.Windows.Forms.Label
    Friend WithEvents LogoImage As System.Windows.Forms.PictureBox
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents PreviousButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents NextButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ZoomInButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ZoomOutButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents FontButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BodyText As System.Windows.Forms.RichTextBox
    Friend WithEvents ShareButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents IconList As System.Windows.Forms.ImageList
    Friend WithEvents ToolTips As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents ItemMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LeftPanel As System.Windows.Forms.Panel
    Friend WithEvents RightPanel As System.Windows.Forms.Panel
    Friend WithEvents TopPanel As System.Windows.Forms.Panel
    Friend WithEvents BottomPanel As System.Windows.Forms.Panel
    Friend WithEvents SidebarPanel As System.Windows.Forms.Panel
    Friend WithEvents ToolbarPanel As System.Windows.Forms.Panel
    Friend WithEvents OverlayPanel As System.Windows.Forms.Panel
    Friend WithEvents GridPanel As System.Windows.Forms.Panel
    Friend WithEvents ShadowPanel As System.Windows.Forms.Panel

End Class
