<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDictionary
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents HeaderPanel As System.Windows.Forms.Panel
    Friend WithEvents SearchPanel As System.Windows.Forms.Panel
    Friend WithEvents WordPanel As System.Windows.Forms.Panel
    Friend WithEvents WordLabel As System.Windows.Forms.Label
    Friend WithEvents CloseButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents ExactRadio As System.Windows.Forms.RadioButton
    Friend WithEvents PrefixRadio As System.Windows.Forms.RadioButton
    Friend WithEvents RadioPanel As System.Windows.Forms.Panel
    Friend WithEvents DocumentView As TXTextControl.TextControl
    Friend WithEvents ResultsGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents SearchBox As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents SearchLabel As System.Windows.Forms.Label
    Friend WithEvents GridPanel As System.Windows.Forms.Panel
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents SourceLabel As System.Windows.Forms.Label
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents NoResultsLabel As System.Windows.Forms.Label
    Friend WithEvents MoreLink As System.Windows.Forms.LinkLabel
    Friend WithEvents HintLabel As System.Windows.Forms.Label
End Class
