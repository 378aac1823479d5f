<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreviewAnnotations
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents AnnotationsPanel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents CloseButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents AddButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents EditButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents DeleteButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GridPanel As System.Windows.Forms.Panel
    Friend WithEvents AnnotationsGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ShowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HideMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents HelpToolTip As System.Windows.Forms.ToolTip
End Class
