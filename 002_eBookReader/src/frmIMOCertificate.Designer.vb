<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIMOCertificate
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TextEditor As TXTextControl.TextControl
    Friend WithEvents PrintDocument As Infragistics.Win.Printing.UltraPrintDocument
    Friend WithEvents PrintPreview As Infragistics.Win.Printing.UltraPrintPreviewControl
    Friend WithEvents PreviewPanel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents CloseButton As Infragistics.Win.Misc.UltraButton
End Class
