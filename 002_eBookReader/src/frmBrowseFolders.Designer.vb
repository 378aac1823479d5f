<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBrowseFolders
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

    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CancelButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PathTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PromptLabel As System.Windows.Forms.Label
    Friend WithEvents CreateFolderButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ClearButton As Infragistics.Win.Misc.UltraButton
End Class
