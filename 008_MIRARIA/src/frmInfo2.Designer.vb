Partial Class frmInfo2
    Inherits System.Windows.Forms.Form

    Friend WithEvents HeaderLabel As System.Windows.Forms.Label
    Friend WithEvents SubtitleLabel2 As System.Windows.Forms.Label
    Friend WithEvents VersionLabel As System.Windows.Forms.Label
    Friend WithEvents HelpToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents StatusLabel As System.Windows.Forms.Label
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents WebsiteLink As System.Windows.Forms.LinkLabel
    Friend WithEvents CopyrightLabel As System.Windows.Forms.Label
    Friend WithEvents DetailsGroup As System.Windows.Forms.GroupBox
    Friend WithEvents ProductLabel As System.Windows.Forms.Label
    Friend WithEvents CompanyLabel As System.Windows.Forms.Label
    Friend WithEvents LicenseLabel As System.Windows.Forms.Label
    Friend WithEvents AuthorLabel As System.Windows.Forms.Label
    Friend WithEvents NameTextBox As System.Windows.Forms.TextBox
    Friend WithEvents KeyTextBox As System.Windows.Forms.TextBox
    Friend WithEvents SerialTextBox As System.Windows.Forms.TextBox
    Friend WithEvents OwnerTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PhoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents AddressTextBox As System.Windows.Forms.TextBox
    Friend WithEvents CityTextBox As System.Windows.Forms.TextBox
    Friend WithEvents RegionTextBox As System.Windows.Forms.TextBox
    Friend WithEvents PostcodeTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NotesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents DetailLabel1 As System.Windows.Forms.Label
    Friend WithEvents DetailLabel2 As System.Windows.Forms.Label
    Friend WithEvents DetailLabel3 As System.Windows.Forms.Label
    Friend WithEvents DetailLabel4 As System.Windows.Forms.Label
    Friend WithEvents DetailLabel5 As System.Windows.Forms.Label
    Friend WithEvents DetailLabel6 As System.Windows.Forms.Label
    Friend WithEvents DetailLabel7 As System.Windows.Forms.Label
    Friend WithEvents DetailLabel8 As System.Windows.Forms.Label
    Friend WithEvents DetailLabel9 As System.Windows.Forms.Label
    Friend WithEvents DetailLabel10 As System.Windows.Forms.Label
    Friend WithEvents DetailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents FooterLabel As System.Windows.Forms.Label
    Friend WithEvents ViewLabel, SenderLabel, FileCaption, LocationLabel, FileLabel, FaxLabel, LocationField, FileCopyLabel As System.Windows.Forms.Label
    Friend WithEvents AltFileCaption, AltLocation, SecondLocation, AltFileLabel, AltFileCopyLabel, AltFaxLabel As System.Windows.Forms.Label
    Friend WithEvents txtblgno, FieldBox, StatusText, ProfileList, FileNameBox, FirstMessage, FileNameField, SecondMessage, SearchBox As System.Windows.Forms.TextBox
    Friend WithEvents AltStatusText, SecondTemplateBox, SecondFileNameBox, TemplateBox, AltFileNameBox, AltSearchBox As System.Windows.Forms.TextBox
    Friend WithEvents ActionButton, ViewButton, SectionButton, FaxButtons, AltFaxButtons As System.Windows.Forms.Button
    Friend WithEvents SelectorCheck, OptionCheck, ChoiceCheck As System.Windows.Forms.CheckBox
    Friend WithEvents ViewTab, SectionTab As System.Windows.Forms.TabPage
    Friend WithEvents SectionGroup As System.Windows.Forms.GroupBox
    Friend WithEvents SectionLink As System.Windows.Forms.LinkLabel
    Friend WithEvents ProfileCombo As System.Windows.Forms.ComboBox
End Class
