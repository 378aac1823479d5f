<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelNormal
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents Thumbnail As System.Windows.Forms.PictureBox
    Friend WithEvents ImageIcons As System.Windows.Forms.ImageList
    Friend WithEvents TipManager As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents OpenButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SaveButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PrintButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TopDock As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents ToolbarsManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents LeftDock As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents RightDock As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents BottomDock As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents SidePanel As System.Windows.Forms.Panel
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel

End Class
