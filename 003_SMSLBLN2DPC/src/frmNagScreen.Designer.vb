<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNagScreen
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents SubtitleLabel As System.Windows.Forms.Label
    Friend WithEvents KeyBox1 As System.Windows.Forms.TextBox
    Friend WithEvents KeyBox2 As System.Windows.Forms.TextBox
    Friend WithEvents KeyBox3 As System.Windows.Forms.TextBox
    Friend WithEvents KeyBox4 As System.Windows.Forms.TextBox
    Friend WithEvents KeyBox5 As System.Windows.Forms.TextBox
    Friend WithEvents KeyBox6 As System.Windows.Forms.TextBox
    Friend WithEvents KeyBox7 As System.Windows.Forms.TextBox
    Friend WithEvents KeyBox8 As System.Windows.Forms.TextBox
    Friend WithEvents KeyBox9 As System.Windows.Forms.TextBox
    Friend WithEvents KeyBox10 As System.Windows.Forms.TextBox
    Friend WithEvents KeyBox11 As System.Windows.Forms.TextBox
    Friend WithEvents KeyBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Caption1Label As System.Windows.Forms.Label
    Friend WithEvents Caption2Label As System.Windows.Forms.Label
    Friend WithEvents Caption3Label As System.Windows.Forms.Label
    Friend WithEvents Caption4Label As System.Windows.Forms.Label
    Friend WithEvents Caption5Label As System.Windows.Forms.Label
    Friend WithEvents Caption6Label As System.Windows.Forms.Label
    Friend WithEvents Caption7Label As System.Windows.Forms.Label
    Friend WithEvents Caption8Label As System.Windows.Forms.Label
    Friend WithEvents ValueBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ValueBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ValueBox3 As System.Windows.Forms.TextBox
    Friend WithEvents ValueBox4 As System.Windows.Forms.TextBox
    Friend WithEvents ValueBox5 As System.Windows.Forms.TextBox
    Friend WithEvents ValueBox6 As System.Windows.Forms.TextBox
    Friend WithEvents ValueBox7 As System.Windows.Forms.TextBox
    Friend WithEvents ValueBox8 As System.Windows.Forms.TextBox
    Friend WithEvents ValueBox9 As System.Windows.Forms.TextBox
    Friend WithEvents ValueBox10 As System.Windows.Forms.TextBox
    Friend WithEvents ValueBox11 As System.Windows.Forms.TextBox
    Friend WithEvents ValueBox12 As System.Windows.Forms.TextBox
    Friend WithEvents NagTimer As System.Windows.Forms.Timer
    Friend WithEvents Caption9Label As System.Windows.Forms.Label
    Friend WithEvents Caption10Label As System.Windows.Forms.Label
    Friend WithEvents Caption11Label As System.Windows.Forms.Label
    Friend WithEvents Caption12Label As System.Windows.Forms.Label
    Friend WithEvents ExpiryBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ExpiryBox2 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CountdownTimer As System.Windows.Forms.Timer
End Class
