Imports ZBobb
Partial Class frmAnnotationEditor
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

    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents TopPanel As System.Windows.Forms.Panel
    Friend WithEvents BottomPanel As System.Windows.Forms.Panel
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents PageLabel As System.Windows.Forms.Label
    Friend WithEvents NoteLabel As System.Windows.Forms.Label
    Friend WithEvents StyleDropDown As Infragistics.Win.Misc.UltraDropDownButton
    Friend WithEvents ToolbarManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents TopDockArea As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents BottomDockArea As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents LeftDockArea As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents RightDockArea As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents NoteTextBox As ZBobb.AlphaBlendTextBox
End Class
