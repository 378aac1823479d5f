Partial Class frmWait
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents ProgressIndicator As System.Windows.Forms.ProgressBar
    Private WithEvents CancelButton As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PollTimer As System.Windows.Forms.Timer
End Class
