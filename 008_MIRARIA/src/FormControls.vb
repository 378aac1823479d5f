' The controls that the forms' code reaches through a getter, one getter for each control.
Friend NotInheritable Class ViewResolver
    Friend Shared Function GetView(ByVal f As frmInfo2) As Label
        Return f.ViewLabel
    End Function
    Friend Shared Function GetView(ByVal f As Global.SmsLabels.frmInfo2) As Label
        Return f.ViewLabel
    End Function
    Friend Shared Function Resolve(ByVal f As frmInfo2) As Label
        Return GetView(f)
    End Function
End Class

Friend NotInheritable Class PanelResolver
    Friend Shared Function GetPanel(ByVal f As frmInfo2) As Panel
        Return f.Panel1
    End Function
    Friend Shared Function GetPanel(ByVal f As Global.SmsLabels.frmInfo2) As Panel
        Return f.Panel1
    End Function
    Friend Shared Function Resolve(ByVal f As frmInfo2) As Panel
        Return GetPanel(f)
    End Function
End Class

Friend NotInheritable Class TabResolver
    Friend Shared Function GetTab(ByVal f As frmInfo2) As TabPage
        Return f.ViewTab
    End Function
    Friend Shared Function GetTab(ByVal f As Global.SmsLabels.frmInfo2) As TabPage
        Return f.ViewTab
    End Function
    Friend Shared Function Resolve(ByVal f As frmInfo2) As TabPage
        Return GetTab(f)
    End Function
End Class

Friend NotInheritable Class ButtonResolver
    Friend Shared Function GetButton(ByVal f As frmInfo2) As Button
        Return f.ActionButton
    End Function
    Friend Shared Function GetButton(ByVal f As Global.SmsLabels.frmInfo2) As Button
        Return f.ActionButton
    End Function
    Friend Shared Function Resolve(ByVal f As frmInfo2) As Button
        Return GetButton(f)
    End Function
End Class

Friend NotInheritable Class SectionResolver
    Friend Shared Function GetSection(ByVal f As frmInfo2) As GroupBox
        Return f.SectionGroup
    End Function
    Friend Shared Function GetSection(ByVal f As Global.SmsLabels.frmInfo2) As GroupBox
        Return f.SectionGroup
    End Function
    Friend Shared Function Resolve(ByVal f As frmInfo2) As GroupBox
        Return GetSection(f)
    End Function
End Class

Friend NotInheritable Class LinkResolver
    Friend Shared Function GetLink(ByVal f As frmInfo2) As LinkLabel
        Return f.SectionLink
    End Function
    Friend Shared Function GetLink(ByVal f As Global.SmsLabels.frmInfo2) As LinkLabel
        Return f.SectionLink
    End Function
    Friend Shared Function Resolve(ByVal f As frmInfo2) As LinkLabel
        Return GetLink(f)
    End Function
End Class

Friend NotInheritable Class PageResolver
    Friend Shared Function GetPage(ByVal f As frmInfo2) As TabPage
        Return f.SectionTab
    End Function
    Friend Shared Function GetPage(ByVal f As Global.SmsLabels.frmInfo2) As TabPage
        Return f.SectionTab
    End Function
    Friend Shared Function Resolve(ByVal f As frmInfo2) As TabPage
        Return GetPage(f)
    End Function
End Class

Friend NotInheritable Class ControlResolver
    Friend Shared Function GetControl(ByVal f As frmInfo2) As Button
        Return f.ViewButton
    End Function
    Friend Shared Function GetControl(ByVal f As Global.SmsLabels.frmInfo2) As Button
        Return f.ViewButton
    End Function
    Friend Shared Function Resolve(ByVal f As frmInfo2) As Button
        Return GetControl(f)
    End Function
End Class

Friend NotInheritable Class ParentHost
    Friend Shared Function GetControl(ByVal f As frmInfo2) As Button
        Return f.SectionButton
    End Function
    Friend Shared Function GetControl(ByVal f As Global.SmsLabels.frmInfo2) As Button
        Return f.SectionButton
    End Function
    Friend Shared Function Resolve(ByVal f As frmInfo2) As Button
        Return GetControl(f)
    End Function
End Class

Friend NotInheritable Class ControlSelector
    Friend Shared Function GetControl(ByVal f As frmInfo2) As CheckBox
        Return f.SelectorCheck
    End Function
    Friend Shared Function GetControl(ByVal f As Global.SmsLabels.frmInfo2) As CheckBox
        Return f.SelectorCheck
    End Function
    Friend Shared Function Resolve(ByVal f As frmInfo2) As CheckBox
        Return GetControl(f)
    End Function
End Class

Friend NotInheritable Class ControlLocator
    Friend Shared Function GetControl(ByVal f As Global.SmsLabels.frmInfo2) As Button
        Return f.LocatorButton
    End Function
End Class

Friend NotInheritable Class GroupResolver
    Friend Shared Function GetGroup(ByVal f As Global.SmsLabels.frmInfo2) As GroupBox
        Return f.OptionsGroupBox
    End Function
End Class

Friend NotInheritable Class ControlHost
    Friend Shared Function GetList(ByVal f As frmInfo2) As TabControl
        Return f.tabInfoMain
    End Function
    Friend Shared Function GetHost(ByVal f As Global.SmsLabels.frmInfo2) As TabControl
        Return f.tabInfoMain
    End Function
End Class

Friend NotInheritable Class FieldResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As TextBox
        Return f.FieldBox
    End Function
End Class

Friend NotInheritable Class OptionResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As CheckBox
        Return f.OptionCheck
    End Function
End Class

Friend NotInheritable Class CheckResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As CheckBox
        Return f.ChoiceCheck
    End Function
End Class

Friend NotInheritable Class ProfileComboResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As ComboBox
        Return f.ProfileCombo
    End Function
End Class

Friend NotInheritable Class HeaderLabelResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As Label
        Return f.HeaderLabel
    End Function
End Class

Friend NotInheritable Class TitleLabelResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As Label
        Return f.TitleLabel
    End Function
End Class

Friend NotInheritable Class FooterLabelResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As Label
        Return f.FooterLabel
    End Function
End Class

Friend NotInheritable Class HintLabelResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As Label
        Return f.HintLabel
    End Function
End Class

Friend NotInheritable Class SenderLabelResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As Label
        Return f.SenderLabel
    End Function
End Class

Friend NotInheritable Class FileCaptionResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As Label
        Return f.FileCaption
    End Function
End Class

Friend NotInheritable Class StatusTextResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As TextBox
        Return f.StatusText
    End Function
End Class

Friend NotInheritable Class LocationLabelResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As Label
        Return f.LocationLabel
    End Function
End Class

Friend NotInheritable Class FileLabelResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As Label
        Return f.FileLabel
    End Function
End Class

Friend NotInheritable Class FaxLabelResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As Label
        Return f.FaxLabel
    End Function
End Class

Friend NotInheritable Class FaxButtonsResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As Button
        Return f.FaxButtons
    End Function
End Class

Friend NotInheritable Class ProfileListResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As TextBox
        Return f.ProfileList
    End Function
End Class

Friend NotInheritable Class FileNameBoxResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As TextBox
        Return f.FileNameBox
    End Function
End Class

Friend NotInheritable Class FirstMessageResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As TextBox
        Return f.FirstMessage
    End Function
End Class

Friend NotInheritable Class FileNameFieldResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As TextBox
        Return f.FileNameField
    End Function
End Class

Friend NotInheritable Class LocationFieldResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As Label
        Return f.LocationField
    End Function
End Class

Friend NotInheritable Class FileCopyLabelResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As Label
        Return f.FileCopyLabel
    End Function
End Class

Friend NotInheritable Class SecondMessageResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As TextBox
        Return f.SecondMessage
    End Function
End Class

Friend NotInheritable Class SearchBoxResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As TextBox
        Return f.SearchBox
    End Function
End Class

Friend NotInheritable Class AltFileCaptionResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As Label
        Return f.AltFileCaption
    End Function
End Class

Friend NotInheritable Class AltStatusTextResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As TextBox
        Return f.AltStatusText
    End Function
End Class

Friend NotInheritable Class SecondTemplateBoxResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As TextBox
        Return f.SecondTemplateBox
    End Function
End Class

Friend NotInheritable Class SecondFileNameBoxResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As TextBox
        Return f.SecondFileNameBox
    End Function
End Class

Friend NotInheritable Class TemplateBoxResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As TextBox
        Return f.TemplateBox
    End Function
End Class

Friend NotInheritable Class AltFileNameBoxResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As TextBox
        Return f.AltFileNameBox
    End Function
End Class

Friend NotInheritable Class AltLocationResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As Label
        Return f.AltLocation
    End Function
End Class

Friend NotInheritable Class SecondLocationResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As Label
        Return f.SecondLocation
    End Function
End Class

Friend NotInheritable Class AltFileLabelResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As Label
        Return f.AltFileLabel
    End Function
End Class

Friend NotInheritable Class AltFileCopyLabelResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As Label
        Return f.AltFileCopyLabel
    End Function
End Class

Friend NotInheritable Class AltFaxLabelResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As Label
        Return f.AltFaxLabel
    End Function
End Class

Friend NotInheritable Class AltFaxButtonsResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As Button
        Return f.AltFaxButtons
    End Function
End Class

Friend NotInheritable Class AltSearchBoxResolver
    Friend Shared Function Resolve(ByVal f As frmInfo2) As TextBox
        Return f.AltSearchBox
    End Function
End Class

