Partial Class frmWaitLicenceNP
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents WaitLabel As System.Windows.Forms.Label
    Friend WithEvents WaitProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents WaitTimer As System.Windows.Forms.Timer
End Class
