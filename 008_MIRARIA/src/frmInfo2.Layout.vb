Option Strict On
Option Explicit On

Partial Public Class frmInfo2
	Inherits System.Windows.Forms.Form
	
	Friend _fileName, _filePath, _labelTemplate, _searchText, _senderName As String
	
	Private Sub bdr(ByVal a As Object, ByVal b As System.EventArgs)
		
		If _selectedIds IsNot Nothing Then
			If ArrayIndexHelper.GetUpperBound(_selectedIds, ConstantDecoder.GetIntValue(0)) <> ArrayIndexHelper.GetUpperBound(_smsProfiles, ConstantDecoder.GetIntValue(0)) Then
				MessageBoxHelper.Show(StringDecoder.Decrypt("", 62511), StringDecoder.Decrypt("", 60216), _
					CType(ConstantDecoder.GetIntValue(0), System.Windows.Forms.MessageBoxButtons), _
					CType(ConstantDecoder.GetIntValue(37), System.Windows.Forms.MessageBoxIcon))
				Exit Sub
			End If
		End If
		
		FormPreparer.Run(Me)
		ControlEnabler.SetEnabled(ViewResolver.GetView(Me), ConstantDecoder.GetIntValue(0) <> 0)
		ControlEnabler.SetEnabled(PanelResolver.GetPanel(Me), ConstantDecoder.GetIntValue(0) <> 0)
		ControlEnabler.SetEnabled(TabResolver.GetTab(Me), ConstantDecoder.GetIntValue(0) <> 0)
		ControlEnabler.SetEnabled(ButtonResolver.GetButton(Me), ConstantDecoder.GetIntValue(0) <> 0)
		LabelTextSetter.SetText(ViewResolver.GetView(Me), TextAppender.Concat(StringDecoder.Decrypt("", 59299), PathBuilder.Build(sBoxCodeIsWhere)))
		
		If _isAlternate Then
			Dim c As String
			Dim d As Integer
			c = ""
			d = ArrayIndexHelper.GetUpperBound(_smsProfiles, ConstantDecoder.GetIntValue(0))
			_filePath = ""
			ItemsClearer.Clear(ItemsResolver.GetItems(ProfileComboResolver.Resolve(Me)))
			For index As Integer = ConstantDecoder.GetIntValue(0) To d Step ConstantDecoder.GetIntValue(2)
				c = StringCombiner.Combine(IntegerFormatter.ToText(_selectedIds(index)), StringDecoder.Decrypt("", 58915), NumberTextFormatter.Format(_smsProfiles(index)))
				_filePath = StringCombiner.Combine(_filePath, c, StringDecoder.Decrypt("", 63197))
				ItemsAdder.Add(ItemsResolver.GetItems(ProfileComboResolver.Resolve(Me)), TextAppender.Concat(c, TextConverter.ToText(TextComposer.Choose(index = d, "", StringDecoder.Decrypt("", 58664)))))
			Next
			ComboTextSetter.SetText(ProfileComboResolver.Resolve(Me), ObjectConverter.ToText(ItemGetter.GetItem(ItemsResolver.GetItems(ProfileComboResolver.Resolve(Me)), ConstantDecoder.GetIntValue(0))))
			
			_filePath = TextTruncator.Left(_filePath, TextMeasure.Length(_filePath) - ConstantDecoder.GetIntValue(3))
			ColumnAdder.Add(ResourceUrlResolver.GetColumns(ControlHost.GetList(Me)), StringDecoder.Decrypt("", 59582))
			ColumnAdder.Add(ResourceUrlResolver.GetColumns(ControlHost.GetList(Me)), StringDecoder.Decrypt("", 62525))
			ColumnAdder.Add(ResourceUrlResolver.GetColumns(ControlHost.GetList(Me)), StringDecoder.Decrypt("", 62177))
			ItemTextSetter.SetText(UrlBuilder.GetItem(ResourceUrlResolver.GetColumns(ControlHost.GetList(Me)), StringDecoder.Decrypt("", 63399)), StringDecoder.Decrypt("", 59458))
			CaptionSetter.SetCaption(HeaderLabelResolver.Resolve(Me), StringDecoder.Decrypt("", 62907))
			LabelTextSetter.SetText(TitleLabelResolver.Resolve(Me), StringDecoder.Decrypt("", 60946))
			LabelTextSetter.SetText(SenderLabelResolver.Resolve(Me), TextAppender.Concat(StringDecoder.Decrypt("", 61095), _senderName))
			LabelTextSetter.SetText(FileCaptionResolver.Resolve(Me), StringCombiner.Combine(StringDecoder.Decrypt("", 59305), _fileName, StringDecoder.Decrypt("", 63117)))
			ControlTextSetter.SetText(StatusTextResolver.Resolve(Me), StringDecoder.Decrypt("", 58321))
			LabelTextSetter.SetText(LocationLabelResolver.Resolve(Me), sBoxCodeIsWhere)
			LabelTextSetter.SetText(FileLabelResolver.Resolve(Me), StringCombiner.Combine(StringDecoder.Decrypt("", 59032), _fileName, StringDecoder.Decrypt("", 57750)))
			LabelTextSetter.SetText(FaxLabelResolver.Resolve(Me), sPhoneFax)
			ItemTextSetter.SetText(FaxButtonsResolver.Resolve(Me), sPhoneFaxButtons)
			ControlTextSetter.SetText(ProfileListResolver.Resolve(Me), TextReplacer.Replace(_filePath, StringDecoder.Decrypt("", 63197), StringDecoder.Decrypt("", 63434)))
			ControlTextSetter.SetText(FileNameBoxResolver.Resolve(Me), _fileName)
			LabelTextSetter.SetText(HintLabelResolver.Resolve(Me), StringDecoder.Decrypt("", 58940))
			CheckStateApplier.SetState(FirstMessageResolver.Resolve(Me), ConstantDecoder.GetIntValue(2) <> 0)
			ControlTextSetter.SetText(FileNameFieldResolver.Resolve(Me), _fileName)
			LabelTextSetter.SetText(LocationFieldResolver.Resolve(Me), sBoxCodeIsWhere)
			LabelTextSetter.SetText(FileCopyLabelResolver.Resolve(Me), TextReader.GetText(FileLabelResolver.Resolve(Me)))
			FontApplier.SetFont(FirstMessageResolver.Resolve(Me), FontFactory.Create(StringDecoder.Decrypt("", 61382), ConstantDecoder.GetFloatValue(11), CType(ConstantDecoder.GetIntValue(2), System.Drawing.FontStyle)))
			AlignmentApplier.SetTextAlign(FirstMessageResolver.Resolve(Me), CType(ConstantDecoder.GetIntValue(0), System.Windows.Forms.HorizontalAlignment))
			LabelTextSetter.SetText(FooterLabelResolver.Resolve(Me), StringDecoder.Decrypt("", 63414))
			CheckStateApplier.SetState(SecondMessageResolver.Resolve(Me), ConstantDecoder.GetIntValue(2) <> 0)
			FontApplier.SetFont(SecondMessageResolver.Resolve(Me), FontFactory.Create(StringDecoder.Decrypt("", 61382), ConstantDecoder.GetFloatValue(11), CType(ConstantDecoder.GetIntValue(2), System.Drawing.FontStyle)))
			AlignmentApplier.SetTextAlign(SecondMessageResolver.Resolve(Me), CType(ConstantDecoder.GetIntValue(0), System.Windows.Forms.HorizontalAlignment))
			ColorApplier.SetColor(SecondMessageResolver.Resolve(Me), ConstantDecoder.GetIntValue(33))
			If StringUtility.Compare(_searchText, "", ConstantDecoder.GetIntValue(0) <> 0) <> 0 Then
				ControlTextSetter.SetText(SearchBoxResolver.Resolve(Me), _searchText)
			End If
		Else
			ColumnAdder.Add(ResourceUrlResolver.GetColumns(ControlHost.GetList(Me)), StringDecoder.Decrypt("", 62282))
			ColumnAdder.Add(ResourceUrlResolver.GetColumns(ControlHost.GetList(Me)), StringDecoder.Decrypt("", 61311))
			ColumnAdder.Add(ResourceUrlResolver.GetColumns(ControlHost.GetList(Me)), StringDecoder.Decrypt("", 60893))
			ItemTextSetter.SetText(UrlBuilder.GetItem(ResourceUrlResolver.GetColumns(ControlHost.GetList(Me)), StringDecoder.Decrypt("", 63399)), StringDecoder.Decrypt("", 58214))
			CaptionSetter.SetCaption(HeaderLabelResolver.Resolve(Me), StringDecoder.Decrypt("", 59715))
			LabelTextSetter.SetText(TitleLabelResolver.Resolve(Me), StringDecoder.Decrypt("", 59866))
			LabelTextSetter.SetText(SenderLabelResolver.Resolve(Me), "")
			LabelTextSetter.SetText(AltFileCaptionResolver.Resolve(Me), StringCombiner.Combine(StringDecoder.Decrypt("", 59305), _fileName, StringDecoder.Decrypt("", 63117)))
			ControlTextSetter.SetText(AltStatusTextResolver.Resolve(Me), StringDecoder.Decrypt("", 58321))
			ControlTextSetter.SetText(SecondTemplateBoxResolver.Resolve(Me), _labelTemplate)
			ControlTextSetter.SetText(SecondFileNameBoxResolver.Resolve(Me), _fileName)
			ControlTextSetter.SetText(TemplateBoxResolver.Resolve(Me), _labelTemplate)
			ControlTextSetter.SetText(AltFileNameBoxResolver.Resolve(Me), _fileName)
			LabelTextSetter.SetText(AltLocationResolver.Resolve(Me), sBoxCodeIsWhere)
			LabelTextSetter.SetText(SecondLocationResolver.Resolve(Me), sBoxCodeIsWhere)
			LabelTextSetter.SetText(AltFileLabelResolver.Resolve(Me), StringCombiner.Combine(StringDecoder.Decrypt("", 59032), _fileName, StringDecoder.Decrypt("", 57750)))
			LabelTextSetter.SetText(AltFileCopyLabelResolver.Resolve(Me), TextReader.GetText(AltFileLabelResolver.Resolve(Me)))
			LabelTextSetter.SetText(AltFaxLabelResolver.Resolve(Me), sPhoneFax)
			ItemTextSetter.SetText(AltFaxButtonsResolver.Resolve(Me), sPhoneFaxButtons)
			LabelTextSetter.SetText(HintLabelResolver.Resolve(Me), StringDecoder.Decrypt("", 63274))
			CheckStateApplier.SetState(FirstMessageResolver.Resolve(Me), ConstantDecoder.GetIntValue(0) <> 0)
			FontApplier.SetFont(FirstMessageResolver.Resolve(Me), FontFactory.Create(StringDecoder.Decrypt("", 61382), ConstantDecoder.GetFloatValue(7), CType(ConstantDecoder.GetIntValue(2), System.Drawing.FontStyle)))
			AlignmentApplier.SetTextAlign(FirstMessageResolver.Resolve(Me), CType(ConstantDecoder.GetIntValue(3), System.Windows.Forms.HorizontalAlignment))
			LabelTextSetter.SetText(FooterLabelResolver.Resolve(Me), StringDecoder.Decrypt("", 59619))
			CheckStateApplier.SetState(SecondMessageResolver.Resolve(Me), ConstantDecoder.GetIntValue(0) <> 0)
			FontApplier.SetFont(SecondMessageResolver.Resolve(Me), FontFactory.Create(StringDecoder.Decrypt("", 61382), ConstantDecoder.GetFloatValue(7), CType(ConstantDecoder.GetIntValue(2), System.Drawing.FontStyle)))
			AlignmentApplier.SetTextAlign(SecondMessageResolver.Resolve(Me), CType(ConstantDecoder.GetIntValue(3), System.Windows.Forms.HorizontalAlignment))
			ColorApplier.SetColor(SecondMessageResolver.Resolve(Me), ConstantDecoder.GetIntValue(65))
			If StringUtility.Compare(_searchText, "", ConstantDecoder.GetIntValue(0) <> 0) <> 0 Then
				ControlTextSetter.SetText(AltSearchBoxResolver.Resolve(Me), _searchText)
			End If
		End If
		
		ControlEnabler.SetEnabled(ControlSelector.GetControl(Me), ConstantDecoder.GetIntValue(2) <> 0)
		ControlTextSetter.SetText(FirstMessageResolver.Resolve(Me), "")
		ControlTextSetter.SetText(SecondMessageResolver.Resolve(Me), "")
		FormCaptionSetter.SetCaption(Me, TextAppender.Concat(StringDecoder.Decrypt("", 63307), sWhat))
		FormRefresher.Refresh(Me)
		dVal = ConstantDecoder.GetDoubleValue(3)
	End Sub
End Class
