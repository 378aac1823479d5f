<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDictionaryDefinition
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TitlePanel As System.Windows.Forms.Panel
    Friend WithEvents BodyPanel As System.Windows.Forms.Panel
    Friend WithEvents DefinitionText As System.Windows.Forms.RichTextBox
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
    Friend WithEvents SourceLink As System.Windows.Forms.LinkLabel
End Class
