<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBookmarks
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

    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents SearchTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PageLabel As System.Windows.Forms.Label
    Friend WithEvents PageNumberLabel As System.Windows.Forms.Label
    Friend WithEvents SearchLabel As System.Windows.Forms.Label
    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CancelButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BookmarkComboBox As System.Windows.Forms.ComboBox
End Class
