Option Strict On
Option Explicit On

Partial Public Class frmInfo2
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' In the shown code these fields are only read, by BuildLayout, to fill captions and boxes.
	''' Because they are Friend, other code in the assembly can set them before the layout is built.
	''' </summary>
	Friend _fileName, _profileEntries, _labelTemplate, _searchText, _senderName As String
	
	''' <summary>
	''' This handler fills the tabs and controls for one of two modes, chosen by _isAlternate. The
	''' alternate branch builds a profile list from the parallel arrays. The other branch fills the
	''' Alt and Second controls with the template and file name. Both branches then share a common
	''' tail.
	''' </summary>
	Private Sub BuildLayout(ByVal sender As Object, ByVal e As System.EventArgs)
		
		If _selectedIds IsNot Nothing Then
			' The loop below reads _selectedIds and _smsProfiles with the same index, so their
			' upper bounds must match. On a mismatch a message is shown and nothing is laid out.
			If _selectedIds.GetUpperBound(ConstantDecoder.GetIntValue(0)) <> _smsProfiles.GetUpperBound(ConstantDecoder.GetIntValue(0)) Then
				MessageBox.Show(StringDecoder.Decrypt("", 62511), StringDecoder.Decrypt("", 60216), _
					CType(ConstantDecoder.GetIntValue(0), System.Windows.Forms.MessageBoxButtons), _
					CType(ConstantDecoder.GetIntValue(37), System.Windows.Forms.MessageBoxIcon))
				Exit Sub
			End If
		End If
		
		' ApplyControlStates sets one of two control groups depending on which form is active. The
		' next four lines then set the View controls and ActionButton anyway, so these end with
		' the same values in both cases.
		ApplyControlStates()
		ViewLabel.Enabled = ConstantDecoder.GetIntValue(0) <> 0
		Panel1.Enabled = ConstantDecoder.GetIntValue(0) <> 0
		ViewTab.Enabled = ConstantDecoder.GetIntValue(0) <> 0
		ActionButton.Enabled = ConstantDecoder.GetIntValue(0) <> 0
		ViewLabel.Text = StringDecoder.Decrypt("", 59299) & UCase(sBoxCodeIsWhere)
		
		If _isAlternate Then
			Dim entry As String
			Dim lastIndex As Integer
			entry = ""
			lastIndex = _smsProfiles.GetUpperBound(ConstantDecoder.GetIntValue(0))
			_profileEntries = ""
			ProfileCombo.Items.Clear()
			' The start and step come from ConstantDecoder. Each index visited pairs a selected id
			' with that profile's Product.
			For index As Integer = ConstantDecoder.GetIntValue(0) To lastIndex Step ConstantDecoder.GetIntValue(2)
				entry = _selectedIds(index) & StringDecoder.Decrypt("", 58915) & _smsProfiles(index).Product
				_profileEntries = _profileEntries & entry & StringDecoder.Decrypt("", 63197)
				' The last item gets no suffix, and every other item gets one.
				ProfileCombo.Items.Add(entry & CStr(IIf(index = lastIndex, "", StringDecoder.Decrypt("", 58664))))
			Next
			' This reads the first item, so at least one entry must have been added by the loop.
			ProfileCombo.Text = CStr(ProfileCombo.Items(ConstantDecoder.GetIntValue(0)))
			
			' This trims off the separator added after the last entry. The count must match that
			' separator's length, and a shorter string would make the Left length negative.
			_profileEntries = Strings.Left(_profileEntries, Len(_profileEntries) - ConstantDecoder.GetIntValue(3))
			tabInfoMain.TabPages.Add(StringDecoder.Decrypt("", 59582))
			tabInfoMain.TabPages.Add(StringDecoder.Decrypt("", 62525))
			tabInfoMain.TabPages.Add(StringDecoder.Decrypt("", 62177))
			' The page is found by key. If no page has that key, the lookup returns Nothing and
			' setting Text fails.
			tabInfoMain.TabPages(StringDecoder.Decrypt("", 63399)).Text = StringDecoder.Decrypt("", 59458)
			HeaderLabel.Text = StringDecoder.Decrypt("", 62907)
			TitleLabel.Text = StringDecoder.Decrypt("", 60946)
			SenderLabel.Text = StringDecoder.Decrypt("", 61095) & _senderName
			FileCaption.Text = StringDecoder.Decrypt("", 59305) & _fileName & StringDecoder.Decrypt("", 63117)
			StatusText.Text = StringDecoder.Decrypt("", 58321)
			LocationLabel.Text = sBoxCodeIsWhere
			FileLabel.Text = StringDecoder.Decrypt("", 59032) & _fileName & StringDecoder.Decrypt("", 57750)
			FaxLabel.Text = sPhoneFax
			FaxButtons.Text = sPhoneFaxButtons
			' The list box shows the same entries as _profileEntries, with the separator swapped
			' for a different text.
			ProfileList.Text = _profileEntries.Replace(StringDecoder.Decrypt("", 63197), StringDecoder.Decrypt("", 63434))
			FileNameBox.Text = _fileName
			HintLabel.Text = StringDecoder.Decrypt("", 58940)
			FirstMessage.ReadOnly = ConstantDecoder.GetIntValue(2) <> 0
			FileNameField.Text = _fileName
			LocationField.Text = sBoxCodeIsWhere
			FileCopyLabel.Text = FileLabel.Text
			FirstMessage.Font = New Font(StringDecoder.Decrypt("", 61382), ConstantDecoder.GetFloatValue(11), CType(ConstantDecoder.GetIntValue(2), System.Drawing.FontStyle))
			FirstMessage.TextAlign = CType(ConstantDecoder.GetIntValue(0), System.Windows.Forms.HorizontalAlignment)
			FooterLabel.Text = StringDecoder.Decrypt("", 63414)
			SecondMessage.ReadOnly = ConstantDecoder.GetIntValue(2) <> 0
			SecondMessage.Font = New Font(StringDecoder.Decrypt("", 61382), ConstantDecoder.GetFloatValue(11), CType(ConstantDecoder.GetIntValue(2), System.Drawing.FontStyle))
			SecondMessage.TextAlign = CType(ConstantDecoder.GetIntValue(0), System.Windows.Forms.HorizontalAlignment)
			SecondMessage.ForeColor = ColorTranslator.FromOle(ConstantDecoder.GetIntValue(33))
			' The search box is overwritten only when the comparison with an empty string gives a
			' non-zero result. Otherwise it keeps its current text.
			If StringUtility.Compare(_searchText, "", ConstantDecoder.GetIntValue(0) <> 0) <> 0 Then
				SearchBox.Text = _searchText
			End If
		Else
			' The non-alternate mode uses the same tab key below but other page names and
			' captions. SenderLabel is cleared instead of showing _senderName.
			tabInfoMain.TabPages.Add(StringDecoder.Decrypt("", 62282))
			tabInfoMain.TabPages.Add(StringDecoder.Decrypt("", 61311))
			tabInfoMain.TabPages.Add(StringDecoder.Decrypt("", 60893))
			tabInfoMain.TabPages(StringDecoder.Decrypt("", 63399)).Text = StringDecoder.Decrypt("", 58214)
			HeaderLabel.Text = StringDecoder.Decrypt("", 59715)
			TitleLabel.Text = StringDecoder.Decrypt("", 59866)
			SenderLabel.Text = ""
			AltFileCaption.Text = StringDecoder.Decrypt("", 59305) & _fileName & StringDecoder.Decrypt("", 63117)
			AltStatusText.Text = StringDecoder.Decrypt("", 58321)
			SecondTemplateBox.Text = _labelTemplate
			SecondFileNameBox.Text = _fileName
			TemplateBox.Text = _labelTemplate
			AltFileNameBox.Text = _fileName
			AltLocation.Text = sBoxCodeIsWhere
			SecondLocation.Text = sBoxCodeIsWhere
			AltFileLabel.Text = StringDecoder.Decrypt("", 59032) & _fileName & StringDecoder.Decrypt("", 57750)
			AltFileCopyLabel.Text = AltFileLabel.Text
			AltFaxLabel.Text = sPhoneFax
			AltFaxButtons.Text = sPhoneFaxButtons
			HintLabel.Text = StringDecoder.Decrypt("", 63274)
			FirstMessage.ReadOnly = ConstantDecoder.GetIntValue(0) <> 0
			FirstMessage.Font = New Font(StringDecoder.Decrypt("", 61382), ConstantDecoder.GetFloatValue(7), CType(ConstantDecoder.GetIntValue(2), System.Drawing.FontStyle))
			FirstMessage.TextAlign = CType(ConstantDecoder.GetIntValue(3), System.Windows.Forms.HorizontalAlignment)
			FooterLabel.Text = StringDecoder.Decrypt("", 59619)
			SecondMessage.ReadOnly = ConstantDecoder.GetIntValue(0) <> 0
			SecondMessage.Font = New Font(StringDecoder.Decrypt("", 61382), ConstantDecoder.GetFloatValue(7), CType(ConstantDecoder.GetIntValue(2), System.Drawing.FontStyle))
			SecondMessage.TextAlign = CType(ConstantDecoder.GetIntValue(3), System.Windows.Forms.HorizontalAlignment)
			SecondMessage.ForeColor = ColorTranslator.FromOle(ConstantDecoder.GetIntValue(65))
			If StringUtility.Compare(_searchText, "", ConstantDecoder.GetIntValue(0) <> 0) <> 0 Then
				AltSearchBox.Text = _searchText
			End If
		End If
		
		' This tail runs in both modes: it clears both message boxes, builds the window title from
		' sWhat and sets dVal.
		SelectorCheck.Enabled = ConstantDecoder.GetIntValue(2) <> 0
		FirstMessage.Text = ""
		SecondMessage.Text = ""
		Me.Text = StringDecoder.Decrypt("", 63307) & sWhat
		Me.Refresh()
		dVal = ConstantDecoder.GetDoubleValue(3)
	End Sub
End Class
