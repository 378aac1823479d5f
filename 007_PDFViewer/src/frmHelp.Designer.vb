Option Strict On
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelp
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

    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents HelpTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents CloseButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents HelpSplitter As System.Windows.Forms.Splitter
End Class
