<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreviewLocateSI
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TopPanel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents MessageLabel As System.Windows.Forms.Label
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CancelButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SaveButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GridPanel As System.Windows.Forms.Panel
    Friend WithEvents SelectButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents LocateGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LocationTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents PathLabel As System.Windows.Forms.Label
    Friend WithEvents CountLabel As System.Windows.Forms.Label
    Friend WithEvents RowContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BrowseButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
End Class
