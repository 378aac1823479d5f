<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreviewCatalogue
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

    Friend WithEvents CatalogueMainPanel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents CatalogueCloseButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CatalogueTitleLabel As System.Windows.Forms.Label
    Friend WithEvents CatalogueButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents CataloguePrintButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CatalogueSaveButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CatalogueDetailPanel As System.Windows.Forms.Panel
    Friend WithEvents CatalogueAuthorLabel As System.Windows.Forms.Label
    Friend WithEvents CataloguePriceLabel As System.Windows.Forms.Label
    Friend WithEvents CatalogueCoverPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents CatalogueContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CataloguePrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CatalogueSaveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CatalogueToolTip As System.Windows.Forms.ToolTip
End Class
