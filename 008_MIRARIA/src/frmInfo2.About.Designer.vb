Partial Class frmInfo2
    Inherits System.Windows.Forms.Form

    Friend WithEvents TitleLabel3 As System.Windows.Forms.Label
    Friend WithEvents SubtitleLabel3 As System.Windows.Forms.Label
    Friend WithEvents ValueTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CaptionLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionLabel2 As System.Windows.Forms.Label
    Friend WithEvents WebsiteLink2 As System.Windows.Forms.LinkLabel
    Friend WithEvents SupportLink As System.Windows.Forms.LinkLabel
    Friend WithEvents VersionLabel3 As System.Windows.Forms.Label
    Friend WithEvents CopyrightLabel3 As System.Windows.Forms.Label
    Friend WithEvents ProductLabel2 As System.Windows.Forms.Label
    Friend WithEvents CloseButton3 As System.Windows.Forms.Button
    Friend WithEvents StatusLabel3 As System.Windows.Forms.Label
    Friend WithEvents HintLabel As System.Windows.Forms.Label
    Friend WithEvents FooterLabel3 As System.Windows.Forms.Label
    Friend WithEvents NoticeLabel As System.Windows.Forms.Label

End Class
