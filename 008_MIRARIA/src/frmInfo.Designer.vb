Partial Class frmInfo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (_components Is Nothing) Then
                _components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private _components As System.ComponentModel.IContainer

    Friend WithEvents HelpToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents DetailsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents LogoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents DetailLabel As System.Windows.Forms.Label
    Friend WithEvents Label8, lblHeading, lblCaption1, lblCaption2, lblCaption3, lblCaption4, lblCaption5, lblCaption6, lblCaption7, lblCaption8 As System.Windows.Forms.Label
    Friend WithEvents lblValue1, lblValue2, lblValue3, ModeLabel, PrefixLabel, LocationLabel As System.Windows.Forms.Label
    Friend WithEvents txtLoginName, txtPassword, txtResultMsg, txtLabelFile, txtEntry, txtValue1, txtValue2, txtValue3, FieldBox, SourceBox As System.Windows.Forms.TextBox
    Friend WithEvents cmdCancel, OpenButton, SendButton As System.Windows.Forms.Button
    Friend WithEvents SelectorCheck, OptionCheck, ChoiceCheck As System.Windows.Forms.CheckBox
    Friend WithEvents pnlInfo As System.Windows.Forms.Panel

End Class
