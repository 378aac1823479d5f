<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ContentPanel = New Infragistics.Win.Misc.UltraPanel()
        Me.TopPanel = New System.Windows.Forms.Panel()
        Me.BookGrid = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.ContentPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContentPanel
        '
        Me.ContentPanel.Controls.Add(Me.BookGrid)
        Me.ContentPanel.Controls.Add(Me.TopPanel)
        Me.ContentPanel.Name = "ContentPanel"
        '
        'TopPanel
        '
        Me.TopPanel.Name = "TopPanel"
        '
        'BookGrid
        '
        Me.BookGrid.Name = "BookGrid"
        '
        'MainForm
        '
        Me.Controls.Add(Me.ContentPanel)
        Me.Name = "MainForm"
        Me.ContentPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


    Friend WithEvents LogoBox As System.Windows.Forms.PictureBox
    Friend WithEvents CloseButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents AuthorLabel As System.Windows.Forms.Label
    Friend WithEvents SubtitleLabel As System.Windows.Forms.Label
    Friend WithEvents CoverPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents SidebarPanel As System.Windows.Forms.Panel
    Friend WithEvents OpenButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PageLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents ToolbarPanel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents ContentPanel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents BookGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents FooterPanel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents LeftPanel As System.Windows.Forms.Panel
    Friend WithEvents RightPanel As System.Windows.Forms.Panel
    Friend WithEvents TopPanel As System.Windows.Forms.Panel
    Friend WithEvents BottomPanel As System.Windows.Forms.Panel
End Class
