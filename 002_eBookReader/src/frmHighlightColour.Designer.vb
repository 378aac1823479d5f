Partial Class frmHighlightColour
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents HintLabel As System.Windows.Forms.Label
    Friend WithEvents ColourSwatch1 As System.Windows.Forms.PictureBox
    Friend WithEvents ColourSwatch2 As System.Windows.Forms.PictureBox
    Friend WithEvents ColourSwatch3 As System.Windows.Forms.PictureBox
    Friend WithEvents ColourSwatch4 As System.Windows.Forms.PictureBox
    Friend WithEvents ColourSwatch5 As System.Windows.Forms.PictureBox
    Friend WithEvents ColourSwatch6 As System.Windows.Forms.PictureBox
    Friend WithEvents ColourSwatch7 As System.Windows.Forms.PictureBox
    Friend WithEvents SwatchGroup1 As System.Windows.Forms.GroupBox
    Friend WithEvents SwatchGroup2 As System.Windows.Forms.GroupBox
    Friend WithEvents ColourSwatch8 As System.Windows.Forms.PictureBox
    Friend WithEvents ColourSwatch9 As System.Windows.Forms.PictureBox
    Friend WithEvents ColourSwatch10 As System.Windows.Forms.PictureBox
    Friend WithEvents ColourSwatch11 As System.Windows.Forms.PictureBox
    Friend WithEvents ColourSwatch12 As System.Windows.Forms.PictureBox
    Friend WithEvents ColourSwatch13 As System.Windows.Forms.PictureBox
    Friend WithEvents ColourSwatch14 As System.Windows.Forms.PictureBox
    Friend WithEvents ColourSwatch15 As System.Windows.Forms.PictureBox
    Friend WithEvents OkButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents CancelButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents SwatchGroup3 As System.Windows.Forms.GroupBox
    Friend WithEvents ColourSwatch16 As System.Windows.Forms.PictureBox
    Friend WithEvents ColourSwatch17 As System.Windows.Forms.PictureBox
    Friend WithEvents ColourSwatch18 As System.Windows.Forms.PictureBox
    Friend WithEvents ColourSwatch19 As System.Windows.Forms.PictureBox
    Friend WithEvents ColourSwatch20 As System.Windows.Forms.PictureBox
    Friend WithEvents ColourSwatch21 As System.Windows.Forms.PictureBox
    Friend WithEvents ColourSwatch22 As System.Windows.Forms.PictureBox
    Friend WithEvents ColourSwatch23 As System.Windows.Forms.PictureBox
    Friend WithEvents PreviewLabel As System.Windows.Forms.Label
    Friend WithEvents SwatchGroup4 As System.Windows.Forms.GroupBox
    Friend WithEvents ColourSwatch24 As System.Windows.Forms.PictureBox
    Friend WithEvents ColourSwatch25 As System.Windows.Forms.PictureBox
    Friend WithEvents ColourSwatch26 As System.Windows.Forms.PictureBox
    Friend WithEvents ColourSwatch27 As System.Windows.Forms.PictureBox
    Friend WithEvents ColourSwatch28 As System.Windows.Forms.PictureBox
    Friend WithEvents ColourSwatch29 As System.Windows.Forms.PictureBox
    Friend WithEvents ColourSwatch30 As System.Windows.Forms.PictureBox
    Friend WithEvents ColourSwatch31 As System.Windows.Forms.PictureBox
    Friend WithEvents SelectedLabel As System.Windows.Forms.Label
    Friend WithEvents ColourDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents ColourSwatch32 As System.Windows.Forms.PictureBox
End Class
