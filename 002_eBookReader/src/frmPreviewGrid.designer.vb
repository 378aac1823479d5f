<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreviewGrid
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

    Friend WithEvents GridMainPanel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents GridCloseButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GridPrintButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GridTitleLabel As System.Windows.Forms.Label
    Friend WithEvents GridButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents GridExportButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GridFilterButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GridSearchButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GridResetButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GridApplyButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GridFilterPanel As System.Windows.Forms.Panel
    Friend WithEvents GridContentPanel As System.Windows.Forms.Panel
    Friend WithEvents GridDataGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GridStatusPanel As System.Windows.Forms.Panel
    Friend WithEvents GridSortComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents GridSortLabel As System.Windows.Forms.Label
    Friend WithEvents GridCountLabel As System.Windows.Forms.Label
    Friend WithEvents GridSearchPanel As System.Windows.Forms.Panel
    Friend WithEvents GridSearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GridExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridPrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridIncludeCheckEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
