Partial Class frmPrintDialog
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents PrinterGroup As System.Windows.Forms.GroupBox
    Friend WithEvents PrinterComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents PageRangeGroup As System.Windows.Forms.GroupBox
    Friend WithEvents PageRangeLabel As System.Windows.Forms.Label
    Friend WithEvents CopiesGroup As System.Windows.Forms.GroupBox
    Friend WithEvents CopiesLabel As System.Windows.Forms.Label
    Friend WithEvents CollateLabel As System.Windows.Forms.Label
    Friend WithEvents AllPagesRadio As System.Windows.Forms.RadioButton
    Friend WithEvents SelectionRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ScaleGroup As System.Windows.Forms.GroupBox
    Friend WithEvents FitToPageRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ActualSizeRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ShrinkRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ScaleLabel As System.Windows.Forms.Label
    Friend WithEvents FromLabel As System.Windows.Forms.Label
    Friend WithEvents FromTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ToTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PreviewDialog As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Friend WithEvents Document As Infragistics.Win.Printing.UltraPrintDocument
    Friend WithEvents PrintButton As Infragistics.Win.Misc.UltraButton
    Friend Shadows WithEvents CancelButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CollateCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents CopiesEditor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents NotesLabel As System.Windows.Forms.Label
    Friend WithEvents SetupButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PreviewPanel As System.Windows.Forms.Panel
    Friend WithEvents NotesBox As System.Windows.Forms.RichTextBox
    Friend WithEvents HelpLink As System.Windows.Forms.LinkLabel
    Friend WithEvents CurrentPageRadio As System.Windows.Forms.RadioButton

End Class
