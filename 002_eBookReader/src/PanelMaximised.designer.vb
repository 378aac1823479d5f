<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelMaximised
    Inherits System.Windows.Forms.UserControl

    'Required by the Window Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.HeaderPanel = New System.Windows.Forms.Panel()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.RestoreButton = New Infragistics.Win.Misc.UltraButton()
        Me.MinimiseButton = New Infragistics.Win.Misc.UltraButton()
        Me.LeftPanel = New System.Windows.Forms.Panel()
        Me.GridPanel = New System.Windows.Forms.Panel()
        Me.OverlayPanel = New System.Windows.Forms.Panel()
        Me.FileList = New Infragistics.Win.UltraWinListView.UltraListView()
        Me.CoverImage = New System.Windows.Forms.PictureBox()
        Me.LogoImage = New System.Windows.Forms.PictureBox()
        Me.BodyText = New System.Windows.Forms.RichTextBox()
        Me.FontButton = New Infragistics.Win.Misc.UltraButton()
        Me.ShareButton = New Infragistics.Win.Misc.UltraButton()
        Me.OpenMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HeaderPanel.SuspendLayout()
        CType(Me.CoverImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'HeaderPanel
        '
        Me.HeaderPanel.Controls.Add(Me.TitleLabel)
        Me.HeaderPanel.Controls.Add(Me.RestoreButton)
        Me.HeaderPanel.Controls.Add(Me.MinimiseButton)
        Me.HeaderPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.HeaderPanel.Location = New System.Drawing.Point(0, 0)
        Me.HeaderPanel.Name = "HeaderPanel"
        Me.HeaderPanel.Size = New System.Drawing.Size(400, 30)
        Me.HeaderPanel.TabIndex = 0
        '
        'TitleLabel
        '
        Me.TitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(200, 30)
        Me.TitleLabel.TabIndex = 0
        '
        'RestoreButton
        '
        Me.RestoreButton.Location = New System.Drawing.Point(340, 0)
        Me.RestoreButton.Name = "RestoreButton"
        Me.RestoreButton.Size = New System.Drawing.Size(30, 30)
        Me.RestoreButton.TabIndex = 1
        '
        'MinimiseButton
        '
        Me.MinimiseButton.Location = New System.Drawing.Point(370, 0)
        Me.MinimiseButton.Name = "MinimiseButton"
        Me.MinimiseButton.Size = New System.Drawing.Size(30, 30)
        Me.MinimiseButton.TabIndex = 2
        '
        'LeftPanel
        '
        Me.LeftPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftPanel.Location = New System.Drawing.Point(0, 30)
        Me.LeftPanel.Name = "LeftPanel"
        Me.LeftPanel.Size = New System.Drawing.Size(20, 270)
        Me.LeftPanel.TabIndex = 1
        '
        'GridPanel
        '
        Me.GridPanel.Location = New System.Drawing.Point(20, 30)
        Me.GridPanel.Name = "GridPanel"
        Me.GridPanel.Size = New System.Drawing.Size(180, 20)
        Me.GridPanel.TabIndex = 2
        '
        'OverlayPanel
        '
        Me.OverlayPanel.Location = New System.Drawing.Point(200, 30)
        Me.OverlayPanel.Name = "OverlayPanel"
        Me.OverlayPanel.Size = New System.Drawing.Size(200, 20)
        Me.OverlayPanel.TabIndex = 3
        '
        'FileList
        '
        Me.FileList.Location = New System.Drawing.Point(20, 50)
        Me.FileList.Name = "FileList"
        Me.FileList.Size = New System.Drawing.Size(180, 150)
        Me.FileList.TabIndex = 4
        '
        'CoverImage
        '
        Me.CoverImage.Location = New System.Drawing.Point(200, 50)
        Me.CoverImage.Name = "CoverImage"
        Me.CoverImage.Size = New System.Drawing.Size(100, 150)
        Me.CoverImage.TabIndex = 5
        Me.CoverImage.TabStop = False
        '
        'LogoImage
        '
        Me.LogoImage.Location = New System.Drawing.Point(300, 50)
        Me.LogoImage.Name = "LogoImage"
        Me.LogoImage.Size = New System.Drawing.Size(100, 50)
        Me.LogoImage.TabIndex = 6
        Me.LogoImage.TabStop = False
        '
        'BodyText
        '
        Me.BodyText.Location = New System.Drawing.Point(20, 200)
        Me.BodyText.Name = "BodyText"
        Me.BodyText.Size = New System.Drawing.Size(380, 70)
        Me.BodyText.TabIndex = 7
        '
        'FontButton
        '
        Me.FontButton.Location = New System.Drawing.Point(20, 270)
        Me.FontButton.Name = "FontButton"
        Me.FontButton.Size = New System.Drawing.Size(75, 30)
        Me.FontButton.TabIndex = 8
        Me.FontButton.Text = "Font"
        '
        'ShareButton
        '
        Me.ShareButton.Location = New System.Drawing.Point(325, 270)
        Me.ShareButton.Name = "ShareButton"
        Me.ShareButton.Size = New System.Drawing.Size(75, 30)
        Me.ShareButton.TabIndex = 9
        Me.ShareButton.Text = "Share"
        '
        'OpenMenuItem
        '
        Me.OpenMenuItem.Name = "OpenMenuItem"
        Me.OpenMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.OpenMenuItem.Text = "Open"
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Name = "DeleteMenuItem"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.DeleteMenuItem.Text = "Delete"
        '
        'PanelMaximised
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ShareButton)
        Me.Controls.Add(Me.FontButton)
        Me.Controls.Add(Me.BodyText)
        Me.Controls.Add(Me.LogoImage)
        Me.Controls.Add(Me.CoverImage)
        Me.Controls.Add(Me.FileList)
        Me.Controls.Add(Me.OverlayPanel)
        Me.Controls.Add(Me.GridPanel)
        Me.Controls.Add(Me.LeftPanel)
        Me.Controls.Add(Me.HeaderPanel)
        Me.Name = "PanelMaximised"
        Me.Size = New System.Drawing.Size(400, 300)
        Me.HeaderPanel.ResumeLayout(False)
        CType(Me.CoverImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents RestoreButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents MinimiseButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents HeaderPanel As System.Windows.Forms.Panel
    Friend WithEvents ContentPanel As System.Windows.Forms.Panel
    Friend WithEvents FileList As Infragistics.Win.UltraWinListView.UltraListView
    Friend WithEvents CoverImage As System.Windows.Forms.PictureBox
    Friend WithEvents AuthorLabel As System.Windows.Forms.Label
    Friend WithEvents BookTitleLabel As System.Windows.Forms.Label
    Friend WithEvents PageLabel As System.Windows.Forms.Label
    Friend WithEvents LogoImage As System.Windows.Forms.PictureBox
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents PreviousButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents NextButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ZoomInButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ZoomOutButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents FontButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BodyText As System.Windows.Forms.RichTextBox
    Friend WithEvents ShareButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents IconList As System.Windows.Forms.ImageList
    Friend WithEvents ToolTips As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents ItemMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LeftPanel As System.Windows.Forms.Panel
    Friend WithEvents RightPanel As System.Windows.Forms.Panel
    Friend WithEvents TopPanel As System.Windows.Forms.Panel
    Friend WithEvents BottomPanel As System.Windows.Forms.Panel
    Friend WithEvents SidebarPanel As System.Windows.Forms.Panel
    Friend WithEvents ToolbarPanel As System.Windows.Forms.Panel
    Friend WithEvents OverlayPanel As System.Windows.Forms.Panel
    Friend WithEvents GridPanel As System.Windows.Forms.Panel
    Friend WithEvents ShadowPanel As System.Windows.Forms.Panel

End Class
