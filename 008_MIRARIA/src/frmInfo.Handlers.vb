Partial Public Class frmInfo
    Inherits Form

    ''' <summary>
    ''' Passed to CheckFileNames as its group, and copied to frmInfo2 in OpenDetails.
    ''' </summary>
    Public sGarbColl As String
    Public sBoxCodeForXUnlock As String
    Public sWebServiceAddressForTest As String
    Public sPhoneFax As String
    Public sPhoneFaxButtons As String
    ''' <summary>
    ''' Counts calls to ValidateInput, successful or not, and is compared with the limit at the
    ''' start of each call.
    ''' </summary>
    Private _retryCount As Integer
    Private _boxCode As String
    ''' <summary>
    ''' Key given to CheckFileNames and passed on to frmInfo2 as _fileName.
    ''' </summary>
    Private _serviceKey As String
    Private _statusText As String
    ''' <summary>
    ''' When above zero, ValidateInput loads this single record; when zero or below, it loads all
    ''' records.
    ''' </summary>
    Private _currentNumber As Integer
    Private _targetPath As String
    ''' <summary>
    ''' Copied to frmInfo2 only together with _targetPath; Nothing means no sort is passed on.
    ''' </summary>
    Private _optionalNumber As Integer?
    ''' <summary>
    ''' The licence object the record loaders work on; OpenDetails hands it on only when _isEnabled
    ''' is False.
    ''' </summary>
    Public objBL As clsSMS_Pro

    ''' <summary>
    ''' Checks sNQ in stages and shows each outcome to the user itself. The attempt count grows
    ''' before anything else, so a rejected name still uses up a try. Once the count passes the
    ''' limit, the form closes and returns False without checking. After the name check, a positive
    ''' _currentNumber selects LoadRecord, and any other value selects LoadAll. On success dVal
    ''' takes one table value and the form closes; on failure it takes another and the form stays
    ''' open for a retry.
    ''' </summary>
    Private Function ValidateInput(ByVal sNQ As String) As Boolean
        'Procedure controle les Noms fichiers
        Dim sMessErr As String
        _retryCount += 1
        If _retryCount > ConstantDecoder.GetIntValue(4) Then
            MessageBoxHelper.ShowMessage(StringDecoder.Decrypt("", 63447), StringDecoder.Decrypt("", 58074), MessageBoxButtons.OK, CType(ConstantDecoder.GetIntValue(37), MessageBoxIcon))
            FormCloser.CloseForm(Me)
            Return False
        End If
        ' Cleared before each step, so text left by an earlier step is not shown for a later one.
        sMessErr = ""
        If Not InstanceHolder194.CheckFileNames(Me, _serviceKey, sNQ, sGarbColl, sMessErr) Then
            MessageDisplay.ShowMessage(sMessErr, CType(ConstantDecoder.GetIntValue(8), MsgBoxStyle), StringDecoder.Decrypt("", 62511))
            Return False
        End If
        sMessErr = ""
        If _currentNumber > 0 Then
            If InstanceHolder079.LoadRecord(objBL, _currentNumber, sNQ, sMessErr) Then
                MessageDisplay.ShowMessage(StringDecoder.Decrypt("", 59644), CType(ConstantDecoder.GetIntValue(39), MsgBoxStyle), StringDecoder.Decrypt("", 59718))
                dVal = ConstantDecoder.GetDoubleValue(6)
                FormCloser.CloseForm(Me)
                Return True
            End If
            ' Only a False from LoadRecord reaches here; the form stays open so the user can try
            ' again.
            MessageDisplay.ShowMessage(sMessErr, CType(ConstantDecoder.GetIntValue(37), MsgBoxStyle), StringDecoder.Decrypt("", 59095))
            dVal = ConstantDecoder.GetDoubleValue(5)
            Return False
        End If
        ' With no positive record number, all records are loaded through LoadAll.
        If InstanceHolder080.LoadAll(objBL, sNQ, sMessErr) Then
            MessageDisplay.ShowMessage(StringDecoder.Decrypt("", 59644), CType(ConstantDecoder.GetIntValue(39), MsgBoxStyle), StringDecoder.Decrypt("", 59718))
            dVal = ConstantDecoder.GetDoubleValue(6)
            FormCloser.CloseForm(Me)
            Return True
        End If
        MessageDisplay.ShowMessage(sMessErr, CType(ConstantDecoder.GetIntValue(37), MsgBoxStyle), StringDecoder.Decrypt("", 59095))
        dVal = ConstantDecoder.GetDoubleValue(5)
        Return False
    End Function

    ''' <summary>
    ''' A quiet variant of ValidateInput's checks: it shows no messages, counts no attempts and
    ''' never closes the form, leaving sMessErr for the caller. The objBL parameter hides the field
    ''' of the same name, so the caller's object is the one loaded. It has no all-records fallback,
    ''' so a record number of zero or below fails with a fixed message.
    ''' </summary>
    Private Function TryLoadBox(ByVal sNQ As String, ByVal lINpDataRecord2 As Integer, ByRef objBL As clsSMS_Pro, ByRef sMessErr As String) As Boolean
        'Procedure controle les Noms fichiers MULTI données
        sMessErr = ""
        If Not InstanceHolder194.CheckFileNames(Me, _serviceKey, sNQ, sGarbColl, sMessErr) Then
            Return False
        End If
        sMessErr = ""
        If lINpDataRecord2 > 0 Then
            Return InstanceHolder079.LoadRecord(objBL, lINpDataRecord2, sNQ, sMessErr)
        End If
        sMessErr = StringDecoder.Decrypt("", 63732)
        Return False
    End Function

    ''' <summary>
    ''' Cancel and Close both just close the form, with no checking or saving.
    ''' </summary>
    Private Sub HandleCancelClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub HandleCloseClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only disables SendButton and changes nothing else.
    ''' </summary>
    Private Sub RefreshLayout()
        SendButton.Enabled = False
    End Sub

    ''' <summary>
    ''' Set-up on show, like the reset on hide, happens only while _isEnabled is True.
    ''' </summary>
    Private Sub HandleShown(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _isEnabled Then
            InitializeLabels()
        End If
    End Sub

    Private Sub HandleHidden(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _isEnabled Then
            ResetControls()
        End If
    End Sub

    ''' <summary>
    ''' Puts FieldBox into its editable state, the counterpart of ResetControls. It keeps the same
    ''' left and height, uses another top and width, and swaps the check boxes.
    ''' ColorTranslator.FromOle reads the number as an OLE colour, which has red in its lowest byte.
    ''' </summary>
    Private Sub InitializeLabels()
        FieldBox.Left = ConstantDecoder.GetIntValue(93)
        FieldBox.Top = ConstantDecoder.GetIntValue(94)
        FieldBox.Width = ConstantDecoder.GetIntValue(149)
        FieldBox.Height = ConstantDecoder.GetIntValue(12)
        FieldBox.ReadOnly = False
        FieldBox.ForeColor = ColorTranslator.FromOle(ConstantDecoder.GetIntValue(65))
        OptionCheck.Checked = False
        ChoiceCheck.Checked = True
        OptionCheck.Checked = False
    End Sub

    ''' <summary>
    ''' Puts FieldBox into its read-only state, clearing ChoiceCheck and setting OptionCheck.
    ''' </summary>
    Private Sub ResetControls()
        FieldBox.Left = ConstantDecoder.GetIntValue(93)
        FieldBox.Top = ConstantDecoder.GetIntValue(227)
        FieldBox.Width = ConstantDecoder.GetIntValue(40)
        FieldBox.Height = ConstantDecoder.GetIntValue(12)
        FieldBox.ForeColor = ColorTranslator.FromOle(ConstantDecoder.GetIntValue(33))
        FieldBox.ReadOnly = True
        ChoiceCheck.Checked = False
        OptionCheck.Checked = True
    End Sub

    ''' <summary>
    ''' ResetControls does not touch Enabled, so SelectorCheck alone decides whether the now
    ''' read-only field stays enabled.
    ''' </summary>
    Private Sub HandleSaveClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ResetControls()
        FieldBox.Enabled = SelectorCheck.Checked
    End Sub

    Private Sub HandleHelpLinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        OpenDetails()
    End Sub

    ''' <summary>
    ''' Hands this form's state to a new frmInfo2 and shows it modally in this form's place.
    ''' _isEnabled decides what is copied: the selected indexes and profiles, or the single record
    ''' number, box code and objBL. This form hides first, and ShowDialog blocks until frmInfo2
    ''' closes. This method does not show this form again. An exception raised while setting up or
    ''' showing the dialog is reported in a message box and goes no further.
    ''' </summary>
    Private Sub OpenDetails()
        Dim objForm As frmInfo2
        Try
            objForm = New frmInfo2()
            If _pageSource IsNot Nothing AndAlso _pageSource <> "" Then
                objForm._sourceText = _pageSource
            End If
            ' Search text and sort travel together: both _targetPath and _optionalNumber must be
            ' set, or neither is copied.
            If _targetPath IsNot Nothing Then
                If _optionalNumber.HasValue Then
                    objForm._searchText = _targetPath
                    objForm.m_intCurrentSort = _optionalNumber
                End If
            End If
            objForm._isAlternate = _isEnabled
            objForm._senderName = _statusText
            If _isEnabled Then
                objForm._selectedIds = _boxIndexes
                objForm._smsProfiles = _proBoxes
            Else
                objForm._pageIndex = _currentNumber
                objForm._labelTemplate = _boxCode
                objForm.objBL = objBL
            End If
            ' The test address is always passed empty, whatever this form holds.
            objForm.sWebServiceAddressForTest = ""
            objForm._fileName = _serviceKey
            objForm.sGarbColl = sGarbColl
            objForm.sWhat = sWhat
            objForm.sBoxCodeForXUnlock = sBoxCodeForXUnlock
            objForm.sBoxCodeIsWhere = sBoxCodeIsWhere
            objForm.sPhoneFaxButtons = sPhoneFaxButtons
            objForm.sPhoneFax = sPhoneFax
            objForm._profileEntries = ""
            ' The dialog is owned by this form's Owner, not by this hidden form, so it stays tied
            ' to a visible window.
            Me.Hide()
            objForm.ShowDialog(Me.Owner)
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
