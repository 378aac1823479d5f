Partial Class frmInfo2
    Inherits System.Windows.Forms.Form

    Friend WithEvents HeaderTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SubjectTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SubjectLabel As System.Windows.Forms.Label
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents DateTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TimeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AuthorTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TitleTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TitleLabel2 As System.Windows.Forms.Label
    Friend WithEvents DescriptionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DescriptionLabel As System.Windows.Forms.Label
    Friend WithEvents NotesLabel As System.Windows.Forms.Label
    Friend WithEvents NotesGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents NotesHeaderLabel As System.Windows.Forms.Label
    Friend WithEvents NotesTextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents ExtraTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ExtraLabel As System.Windows.Forms.Label
    Friend WithEvents StatusLabel2 As System.Windows.Forms.Label
    Friend WithEvents ReferenceLabel As System.Windows.Forms.Label
    Friend WithEvents ReferenceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ConfirmButton As System.Windows.Forms.Button
    Friend WithEvents FooterTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FooterLabel2 As System.Windows.Forms.Label
    Friend WithEvents VersionLabel2 As System.Windows.Forms.Label
    Friend WithEvents CopyrightLabel2 As System.Windows.Forms.Label
    Friend WithEvents CopyrightTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents BrowseButton As System.Windows.Forms.Button
    Friend WithEvents PathLabel As System.Windows.Forms.Label
    Friend WithEvents OptionsGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents OptionsLabel As System.Windows.Forms.Label
    Friend WithEvents CloseButton2 As System.Windows.Forms.Button
    Friend WithEvents GeneralTab As System.Windows.Forms.TabPage
    Friend WithEvents DetailsTab2 As System.Windows.Forms.TabPage
    Friend WithEvents HistoryTab2 As System.Windows.Forms.TabPage
    Friend WithEvents HistoryLabel As System.Windows.Forms.Label
    Friend WithEvents HistoryDateLabel As System.Windows.Forms.Label
    Friend WithEvents HistoryTimeLabel As System.Windows.Forms.Label
    Friend WithEvents HistoryTextBox As System.Windows.Forms.TextBox
End Class
