<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSupportTools
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents FirstButton As System.Windows.Forms.Button
    Friend WithEvents SecondButton As System.Windows.Forms.Button
    Friend WithEvents FirstTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ThirdButton As System.Windows.Forms.Button
    Friend WithEvents SecondTextBox As System.Windows.Forms.TextBox
End Class
