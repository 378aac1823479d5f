Partial Class frmUpdateNag
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents MessageLabel As System.Windows.Forms.Label
    Friend WithEvents DoNotRemindCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents UpdateButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LaterButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents VersionLabel As System.Windows.Forms.Label
End Class
