<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlCustomCheckButton
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CheckEditor = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.ButtonControl = New Infragistics.Win.Misc.UltraButton()
        Me.SuspendLayout()
        '
        'CheckEditor
        '
        Me.CheckEditor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckEditor.Location = New System.Drawing.Point(3, 34)
        Me.CheckEditor.Name = "CheckEditor"
        Me.CheckEditor.Size = New System.Drawing.Size(13, 13)
        Me.CheckEditor.TabIndex = 1
        '
        'ButtonControl
        '
        Me.ButtonControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonControl.Location = New System.Drawing.Point(0, 0)
        Me.ButtonControl.Name = "ButtonControl"
        Me.ButtonControl.Size = New System.Drawing.Size(70, 50)
        Me.ButtonControl.TabIndex = 2
        '
        'ctlCustomCheckButton
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.CheckEditor)
        Me.Controls.Add(Me.ButtonControl)
        Me.Name = "ctlCustomCheckButton"
        Me.Size = New System.Drawing.Size(70, 50)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ButtonControl As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ImageBox As System.Windows.Forms.PictureBox
    Friend WithEvents CheckEditor As Infragistics.Win.UltraWinEditors.UltraCheckEditor

End Class
