<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PanelNormal
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("tlbMain")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("lbLine")
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.Thumbnail = New System.Windows.Forms.PictureBox()
        Me.OpenButton = New Infragistics.Win.Misc.UltraButton()
        Me.SaveButton = New Infragistics.Win.Misc.UltraButton()
        Me.PrintButton = New Infragistics.Win.Misc.UltraButton()
        Me.ToolbarsManager = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager()
        CType(Me.Thumbnail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusLabel
        '
        Me.StatusLabel.Location = New System.Drawing.Point(3, 3)
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusLabel.Size = New System.Drawing.Size(144, 23)
        Me.StatusLabel.TabIndex = 0
        '
        'Thumbnail
        '
        Me.Thumbnail.Location = New System.Drawing.Point(3, 29)
        Me.Thumbnail.Name = "Thumbnail"
        Me.Thumbnail.Size = New System.Drawing.Size(144, 60)
        Me.Thumbnail.TabIndex = 1
        Me.Thumbnail.TabStop = False
        '
        'OpenButton
        '
        Me.OpenButton.Location = New System.Drawing.Point(3, 95)
        Me.OpenButton.Name = "OpenButton"
        Me.OpenButton.Size = New System.Drawing.Size(44, 23)
        Me.OpenButton.TabIndex = 2
        Me.OpenButton.Text = "Open"
        '
        'SaveButton
        '
        Me.SaveButton.Location = New System.Drawing.Point(53, 95)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(44, 23)
        Me.SaveButton.TabIndex = 3
        Me.SaveButton.Text = "Save"
        '
        'PrintButton
        '
        Me.PrintButton.Location = New System.Drawing.Point(103, 95)
        Me.PrintButton.Name = "PrintButton"
        Me.PrintButton.Size = New System.Drawing.Size(44, 23)
        Me.PrintButton.TabIndex = 4
        Me.PrintButton.Text = "Print"
        '
        'ToolbarsManager
        '
        UltraToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2})
        Me.ToolbarsManager.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        LabelTool1.SharedProps.Width = 24
        Me.ToolbarsManager.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LabelTool1})
        '
        'PanelNormal
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PrintButton)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.OpenButton)
        Me.Controls.Add(Me.Thumbnail)
        Me.Controls.Add(Me.StatusLabel)
        Me.Name = "PanelNormal"
        Me.Size = New System.Drawing.Size(150, 121)
        CType(Me.Thumbnail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents Thumbnail As System.Windows.Forms.PictureBox
    Friend WithEvents ImageIcons As System.Windows.Forms.ImageList
    Friend WithEvents TipManager As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents MainPanel As System.Windows.Forms.Panel
    Friend WithEvents OpenButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SaveButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PrintButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TopDock As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents ToolbarsManager As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents LeftDock As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents RightDock As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents BottomDock As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents SidePanel As System.Windows.Forms.Panel
    Friend WithEvents FooterPanel As System.Windows.Forms.Panel

End Class
