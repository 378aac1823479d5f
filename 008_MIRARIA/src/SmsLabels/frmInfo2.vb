' A form that validates a value the user enters, counts the attempts and records the outcome in
' dVal before closing itself, and that also switches tab pages and enables controls from link and
' button handlers. ValidateAndConfirm runs an ordered chain of checks:
' InstanceHolder078.ValidateForm first, then either the page-specific access check
' (InstanceHolder079) or the default one (InstanceHolder080), depending on _pageIndex.
' CheckProviderAccess runs the same first two steps but shows no messages, leaving the text in its
' ByRef message. The link handlers can raise _isLoaded, and RefreshControlStates reads that flag
' and clears it.
Option Strict Off
Option Explicit On
Imports MIRARIA
Namespace Global.SmsLabels
Partial Public Class frmInfo2
	Inherits System.Windows.Forms.Form

	'Business Layer
	Public dVal As Double
	''' <summary>
	''' Passed to both access checks as the provider; the form never creates it, so whoever opens
	''' the form must assign it before validation runs.
	''' </summary>
	Public objBL As clsSMS_Pro

	'Variable to store garbage collector group
	Public sGarbColl As String
	''' <summary>
	''' Set by the website and forum link handlers and cleared by RefreshControlStates, so the
	''' matching control is enabled only once per link click.
	''' </summary>
	Dim _isLoaded As Boolean
	''' <summary>
	''' Kept across calls to ValidateAndConfirm, and never reset in this class, so the attempt limit
	''' applies for the life of the form instance.
	''' </summary>
	Dim _attemptCount As Integer

	Dim _fileName As String
	''' <summary>
	''' Chooses the access check: a value above the decoded zero-index constant selects the
	''' page-specific check, anything else selects the default check.
	''' </summary>
	Dim _pageIndex As Integer
	''' <summary>
	''' Chooses between two tab-page keys in each of the four Show handlers.
	''' </summary>
	Dim _isAlternate As Boolean

	Friend WithEvents ViewLabel As System.Windows.Forms.Label
	Friend WithEvents ActionButton, ViewButton, SectionButton, LocatorButton As System.Windows.Forms.Button
	Friend WithEvents SelectorCheck As System.Windows.Forms.CheckBox
	Friend WithEvents tabInfoMain As System.Windows.Forms.TabControl
	Friend WithEvents ViewTab, SectionTab As System.Windows.Forms.TabPage
	Friend WithEvents SectionGroup, OptionsGroupBox As System.Windows.Forms.GroupBox
	Friend WithEvents SectionLink As System.Windows.Forms.LinkLabel
	Friend WithEvents Panel1 As System.Windows.Forms.Panel

	''' <summary>
	''' The function reports its result through the comparison of a decoded constant with zero. The
	''' branches that close the form after a passed access check use index 2, and every rejection
	''' branch uses index 0.
	''' </summary>
	Private Function ValidateAndConfirm(ByVal value As String) As Boolean
		'For error messages
		Dim message As String
		' The counter is raised before any check, so attempts that fail validation also count
		' toward the limit.
		_attemptCount += ConstantDecoder.GetIntValue(2)
		' Once the counter passes the limit, the form shows a message and closes itself without
		' running any further checks.
		If _attemptCount > ConstantDecoder.GetIntValue(4) Then
			MessageBoxHelper.Show(StringDecoder.Decrypt("", 63685), StringDecoder.Decrypt("", 60592), CType(ConstantDecoder.GetIntValue(0), MessageBoxButtons), CType(ConstantDecoder.GetIntValue(37), MessageBoxIcon))
			FormCloser.CloseForm(Me)
			ValidateAndConfirm = ConstantDecoder.GetIntValue(0) <> 0
			Exit Function
		End If
		' Cleared before each check because the callee fills message ByRef, and the rejection
		' branches display whatever text the callee left there.
		message = ""
		If Not InstanceHolder078.ValidateForm(Me, _fileName, value, sGarbColl, message) Then
			MessageDisplay.ShowMessage(message, CType(ConstantDecoder.GetIntValue(8), MsgBoxStyle), StringDecoder.Decrypt("", 58037))
			ValidateAndConfirm = ConstantDecoder.GetIntValue(0) <> 0
			Exit Function
		End If
		message = ""
		' A positive page index routes to the page-specific check and never falls through to the
		' default check below.
		If _pageIndex > ConstantDecoder.GetIntValue(0) Then
			If InstanceHolder079.CheckAccess(objBL, _pageIndex, value, message) Then
				MessageDisplay.ShowMessage(StringDecoder.Decrypt("", 58508), CType(ConstantDecoder.GetIntValue(39), MsgBoxStyle), StringDecoder.Decrypt("", 62071))
				' On a passed check dVal takes decoded double 6, and on a rejection it takes 5, so
				' callers read the outcome from dVal after the form closes.
				dVal = ConstantDecoder.GetDoubleValue(6)
				FormCloser.CloseForm(Me)
				ValidateAndConfirm = ConstantDecoder.GetIntValue(2) <> 0
				Exit Function
			End If
			MessageDisplay.ShowMessage(message, CType(ConstantDecoder.GetIntValue(37), MsgBoxStyle), StringDecoder.Decrypt("", 58777))
			dVal = ConstantDecoder.GetDoubleValue(5)
			ValidateAndConfirm = ConstantDecoder.GetIntValue(0) <> 0
			Exit Function
		End If
		' Reached only when _pageIndex is not positive, and it follows the same pass and reject
		' handling as the page-specific branch above.
		If InstanceHolder080.CheckDefaultAccess(objBL, value, message) Then
			MessageDisplay.ShowMessage(StringDecoder.Decrypt("", 58508), CType(ConstantDecoder.GetIntValue(39), MsgBoxStyle), StringDecoder.Decrypt("", 62071))
			dVal = ConstantDecoder.GetDoubleValue(6)
			FormCloser.CloseForm(Me)
			ValidateAndConfirm = ConstantDecoder.GetIntValue(2) <> 0
			Exit Function
		End If
		MessageDisplay.ShowMessage(message, CType(ConstantDecoder.GetIntValue(37), MsgBoxStyle), StringDecoder.Decrypt("", 58777))
		dVal = ConstantDecoder.GetDoubleValue(5)
		ValidateAndConfirm = ConstantDecoder.GetIntValue(0) <> 0
	End Function

	'------------------------------------------------------------------------------------------------------------------
	Private Function CheckProviderAccess(ByVal value As String, ByVal pageIndex As Integer, ByRef provider As clsSMS_Pro, ByRef message As String) As Boolean
		' Unlike ValidateAndConfirm, this function touches neither the attempt counter, dVal nor
		' any message box. It works on the provider and pageIndex it is given rather than on objBL
		' and _pageIndex.
		message = ""
		If Not InstanceHolder078.ValidateForm(Me, _fileName, value, sGarbColl, message) Then
			Return ConstantDecoder.GetIntValue(0) <> 0
		End If
		message = ""
		If pageIndex > ConstantDecoder.GetIntValue(0) Then
			CheckProviderAccess = InstanceHolder079.CheckAccess(provider, pageIndex, value, message)
		Else
			' A non-positive page index is rejected here with a decoded message instead of falling
			' back to the default check.
			message = StringDecoder.Decrypt("", 57386)
			CheckProviderAccess = ConstantDecoder.GetIntValue(0) <> 0
		End If
	End Function

	Private Sub ShowHelpTopic(ByVal sender As Object, ByVal e As System.EventArgs)
		' Each of these four Show handlers selects a tab page by its key, choosing between two
		' keys on _isAlternate.
		If _isAlternate Then
			tabInfoMain.SelectedTab = tabInfoMain.TabPages(StringDecoder.Decrypt("", 61393))
		Else
			tabInfoMain.SelectedTab = tabInfoMain.TabPages(StringDecoder.Decrypt("", 59915))
		End If
	End Sub

	Private Sub ShowSupportPage(ByVal sender As Object, ByVal e As System.EventArgs)
		If _isAlternate Then
			tabInfoMain.SelectedTab = tabInfoMain.TabPages(StringDecoder.Decrypt("", 61411))
		Else
			tabInfoMain.SelectedTab = tabInfoMain.TabPages(StringDecoder.Decrypt("", 63560))
		End If
	End Sub

	Private Sub ShowContactPage(ByVal sender As Object, ByVal e As System.EventArgs)
		If _isAlternate Then
			tabInfoMain.SelectedTab = tabInfoMain.TabPages(StringDecoder.Decrypt("", 60734))
		Else
			tabInfoMain.SelectedTab = tabInfoMain.TabPages(StringDecoder.Decrypt("", 57703))
		End If
	End Sub

	Private Sub ShowLicensePage(ByVal sender As Object, ByVal e As System.EventArgs)
		If _isAlternate Then
			tabInfoMain.SelectedTab = tabInfoMain.TabPages(StringDecoder.Decrypt("", 59584))
		Else
			tabInfoMain.SelectedTab = tabInfoMain.TabPages(StringDecoder.Decrypt("", 63008))
		End If
	End Sub

	Private Sub RefreshControlStates(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim selection As String
		' The form is closed first; only after that does the handler read the selected tab's name
		' and set the enabled state of the controls.
		Me.Close()
		selection = tabInfoMain.SelectedTab.Name
		Select Case selection
			Case StringDecoder.Decrypt("", 62362)
				SelectorCheck.Enabled = ConstantDecoder.GetIntValue(0) <> 0
			Case StringDecoder.Decrypt("", 63239)
				' A one-shot use of the flag: the control is enabled only when a link handler has
				' just raised it, and the flag is cleared so that the next tab change disables the
				' control again.
				If _isLoaded Then
					_isLoaded = ConstantDecoder.GetIntValue(0) <> 0
					LocatorButton.Enabled = ConstantDecoder.GetIntValue(2) <> 0
				Else
					LocatorButton.Enabled = ConstantDecoder.GetIntValue(0) <> 0
				End If
				SelectorCheck.Enabled = ConstantDecoder.GetIntValue(2) <> 0
			Case StringDecoder.Decrypt("", 61789)
				SelectorCheck.Enabled = ConstantDecoder.GetIntValue(2) <> 0
			Case StringDecoder.Decrypt("", 58133)
				SelectorCheck.Enabled = ConstantDecoder.GetIntValue(2) <> 0
			Case StringDecoder.Decrypt("", 58462)
				If _isLoaded Then
					_isLoaded = ConstantDecoder.GetIntValue(0) <> 0
					OptionsGroupBox.Enabled = ConstantDecoder.GetIntValue(2) <> 0
				Else
					OptionsGroupBox.Enabled = ConstantDecoder.GetIntValue(0) <> 0
				End If
				SelectorCheck.Enabled = ConstantDecoder.GetIntValue(2) <> 0
			Case StringDecoder.Decrypt("", 59208)
				SelectorCheck.Enabled = ConstantDecoder.GetIntValue(2) <> 0
			Case StringDecoder.Decrypt("", 63446)
				SelectorCheck.Enabled = ConstantDecoder.GetIntValue(2) <> 0
			Case Else
				' Tab names that match no case fall here and take the same index-0 constant as the
				' disabling branches.
				SelectorCheck.Enabled = ConstantDecoder.GetIntValue(0) <> 0
		End Select
	End Sub

	Private Sub OpenWebsiteLink(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
		' Raises the one-shot flag before switching tabs, so the tab-change handling enables the
		' control tied to this page.
		_isLoaded = ConstantDecoder.GetIntValue(2) <> 0
		tabInfoMain.SelectedTab = tabInfoMain.TabPages(StringDecoder.Decrypt("", 61178))
	End Sub

	Private Sub OpenForumLink(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
		_isLoaded = ConstantDecoder.GetIntValue(2) <> 0
		tabInfoMain.SelectedTab = tabInfoMain.TabPages(StringDecoder.Decrypt("", 57969))
	End Sub

	Private Sub OpenDocsLink(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
		' Does not touch _isLoaded, so the page this link opens gets no one-shot enabling.
		tabInfoMain.SelectedTab = tabInfoMain.TabPages(StringDecoder.Decrypt("", 62639))
	End Sub

	Private Sub OpenReleaseNotesLink(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
		tabInfoMain.SelectedTab = tabInfoMain.TabPages(StringDecoder.Decrypt("", 61956))
	End Sub

	Private Sub HandleFirstButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)
		' The button caption acts as state. On the first click the view controls are enabled and
		' the caption is changed, so the next click falls to the else branch and closes the form.
		If ViewButton.Text = StringDecoder.Decrypt("", 60997) Then
			ViewLabel.Enabled = ConstantDecoder.GetIntValue(2) <> 0
			Panel1.Enabled = ConstantDecoder.GetIntValue(2) <> 0
			ViewTab.Enabled = ConstantDecoder.GetIntValue(2) <> 0
			ActionButton.Enabled = ConstantDecoder.GetIntValue(2) <> 0
			ViewButton.Text = StringDecoder.Decrypt("", 62791)
		Else
			Me.Close()
		End If
	End Sub

	Private Sub HandleSecondButtonClick(ByVal sender As Object, ByVal e As System.EventArgs)
		' Works the same caption-as-state toggle as HandleFirstButtonClick, for the section
		' controls.
		If SectionButton.Text = StringDecoder.Decrypt("", 63734) Then
			SectionGroup.Enabled = ConstantDecoder.GetIntValue(2) <> 0
			SectionLink.Enabled = ConstantDecoder.GetIntValue(2) <> 0
			SectionTab.Enabled = ConstantDecoder.GetIntValue(2) <> 0
			ActionButton.Enabled = ConstantDecoder.GetIntValue(2) <> 0
			SectionButton.Text = StringDecoder.Decrypt("", 62957)
		Else
			Me.Close()
		End If
	End Sub

	''' <summary>
	''' The cancel and close handlers both just close the form without changing dVal.
	''' </summary>
	Private Sub OnCancelClicked(ByVal sender As Object, ByVal e As System.EventArgs)
		Me.Close()
	End Sub

	Private Sub OnCloseClicked(ByVal sender As Object, ByVal e As System.EventArgs)
		Me.Close()
	End Sub
End Class
End Namespace
