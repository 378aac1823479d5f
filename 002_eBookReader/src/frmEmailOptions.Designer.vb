<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmailOptions
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents RecipientLabel As System.Windows.Forms.Label
    Friend WithEvents SubjectLabel As System.Windows.Forms.Label
    Friend WithEvents FormatLabel As System.Windows.Forms.Label
    Friend WithEvents FontSizeTrackBar As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents SizeLabel As System.Windows.Forms.Label
    Friend WithEvents PreviewLabel As System.Windows.Forms.Label
    Friend WithEvents PreviewControl As TXTextControl.TextControl
    Friend WithEvents OptionsPanel As System.Windows.Forms.Panel
    Friend WithEvents MainSplit As System.Windows.Forms.SplitContainer
    Friend WithEvents SendButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CancelButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
End Class
