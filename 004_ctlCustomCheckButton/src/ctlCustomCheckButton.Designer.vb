<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlCustomCheckButton
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlCustomCheckButton))
        Me.chkEditor = New System.Windows.Forms.CheckBox()
        Me.cmdButton = New Infragistics.Win.Misc.UltraButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkEditor
        '
        Me.chkEditor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkEditor.AutoCheck = False
        Me.chkEditor.Location = New System.Drawing.Point(3, 34)
        Me.chkEditor.Name = "chkEditor"
        Me.chkEditor.Size = New System.Drawing.Size(13, 13)
        Me.chkEditor.TabIndex = 1
        Me.chkEditor.UseVisualStyleBackColor = True
        '
        'cmdButton
        '
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Centered
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Top"
        Me.cmdButton.Appearance = Appearance2
        Me.cmdButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmdButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdButton.Location = New System.Drawing.Point(0, 0)
        Me.cmdButton.Name = "cmdButton"
        Me.cmdButton.Size = New System.Drawing.Size(70, 50)
        Me.cmdButton.TabIndex = 2
        Me.cmdButton.Text = "Unlocked Books"
        Me.cmdButton.UseAppStyling = False
        Me.cmdButton.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 15)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(26, 26)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'ctlCustomCheckButton
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.chkEditor)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmdButton)
        Me.Name = "ctlCustomCheckButton"
        Me.Size = New System.Drawing.Size(70, 50)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkEditor As System.Windows.Forms.CheckBox
    Friend WithEvents cmdButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

End Class
