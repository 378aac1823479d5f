<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreviewBookmarks
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BookmarksMainPanel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents BookmarksCloseButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BookmarksTitleLabel As System.Windows.Forms.Label
    Friend WithEvents BookmarksButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents BookmarksDeleteButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BookmarksGoToButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BookmarksRenameButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BookmarksExportButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BookmarksListPanel As System.Windows.Forms.Panel
    Friend WithEvents BookmarksGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents BookmarksOpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents BookmarksSaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents BookmarksGridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BookmarksCopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BookmarksDeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
