Partial Public Class frmInfo
    Inherits Form

    Public sGarbColl As String
    Public sBoxCodeForXUnlock As String
    Public sWebServiceAddressForTest As String
    Public sPhoneFax As String
    Public sPhoneFaxButtons As String
    Private _retryCount As Integer
    Private _boxCode As String
    Private _serviceKey As String
    Private _statusText As String
    Private _currentNumber As Integer
    Private _targetPath As String
    Private _optionalNumber As Integer?
    Public objBL As clsSMS_Pro

    Private Function ValidateInput(ByVal sNQ As String) As Boolean
        'Procedure controle les Noms fichiers
        Dim sMessErr As String
        _retryCount += 1
        If _retryCount > ConstantDecoder.GetIntValue(4) Then
            MessageBoxHelper.ShowMessage(StringDecoder.Decrypt("", 63447), StringDecoder.Decrypt("", 58074), MessageBoxButtons.OK, CType(ConstantDecoder.GetIntValue(37), MessageBoxIcon))
            FormCloser.CloseForm(Me)
            Return False
        End If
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
            MessageDisplay.ShowMessage(sMessErr, CType(ConstantDecoder.GetIntValue(37), MsgBoxStyle), StringDecoder.Decrypt("", 59095))
            dVal = ConstantDecoder.GetDoubleValue(5)
            Return False
        End If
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

    Private Sub HandleCancelClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        InstanceHolder195.Run(Me)
    End Sub

    Private Sub HandleCloseClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        InstanceHolder195.Run(Me)
    End Sub

    Private Sub RefreshLayout()
        ControlEnabler.SetEnabled(InstanceHolder156.GetControl(Me), False)
    End Sub

    Private Sub HandleShown(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _isEnabled Then
            InstanceHolder196.Run(Me)
        End If
    End Sub

    Private Sub HandleHidden(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If _isEnabled Then
            InstanceHolder175.Run(Me)
        End If
    End Sub

    Friend Sub InitializeLabels()
        InstanceHolder087.SetValue(InstanceHolder147.GetControl(Me), ConstantDecoder.GetIntValue(93))
        InstanceHolder088.SetValue(InstanceHolder147.GetControl(Me), ConstantDecoder.GetIntValue(94))
        InstanceHolder089.SetValue(InstanceHolder147.GetControl(Me), ConstantDecoder.GetIntValue(149))
        InstanceHolder090.SetValue(InstanceHolder147.GetControl(Me), ConstantDecoder.GetIntValue(12))
        CheckStateApplier.ApplyCheckState(InstanceHolder147.GetControl(Me), False)
        ColorApplier.ApplyColor(InstanceHolder147.GetControl(Me), ConstantDecoder.GetIntValue(65))
        InstanceHolder091.SetValue(InstanceHolder148.GetControl(Me), False)
        InstanceHolder091.SetValue(InstanceHolder144.GetControl(Me), True)
        InstanceHolder091.SetValue(InstanceHolder148.GetControl(Me), False)
    End Sub

    Friend Sub ResetControls()
        InstanceHolder087.SetValue(InstanceHolder147.GetControl(Me), ConstantDecoder.GetIntValue(93))
        InstanceHolder088.SetValue(InstanceHolder147.GetControl(Me), ConstantDecoder.GetIntValue(227))
        InstanceHolder089.SetValue(InstanceHolder147.GetControl(Me), ConstantDecoder.GetIntValue(40))
        InstanceHolder090.SetValue(InstanceHolder147.GetControl(Me), ConstantDecoder.GetIntValue(12))
        ColorApplier.ApplyColor(InstanceHolder147.GetControl(Me), ConstantDecoder.GetIntValue(33))
        CheckStateApplier.ApplyCheckState(InstanceHolder147.GetControl(Me), True)
        InstanceHolder091.SetValue(InstanceHolder144.GetControl(Me), False)
        InstanceHolder091.SetValue(InstanceHolder148.GetControl(Me), True)
    End Sub

    Private Sub HandleSaveClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        InstanceHolder175.Run(Me)
        ControlEnabler.SetEnabled(InstanceHolder147.GetControl(Me), InstanceHolder092.GetValue(InstanceHolder132.GetControl(Me)))
    End Sub

    Private Sub HandleHelpLinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        InstanceHolder197.Run(Me)
    End Sub

    Friend Sub OpenDetails()
        Dim objForm As frmInfo2
        Try
            objForm = InstanceHolder198.Create()
            If _pageSource IsNot Nothing AndAlso _pageSource <> "" Then
                InstanceHolder199.Apply(objForm, _pageSource)
            End If
            If _targetPath IsNot Nothing Then
                If InstanceHolder047.HasValue(_optionalNumber) Then
                    InstanceHolder200.SetValue(objForm, _targetPath)
                    InstanceHolder201.SetValue(objForm, _optionalNumber)
                End If
            End If
            InstanceHolder202.SetValue(objForm, _isEnabled)
            InstanceHolder203.SetValue(objForm, _statusText)
            If _isEnabled Then
                InstanceHolder204.SetValue(objForm, _boxIndexes)
                InstanceHolder205.SetValue(objForm, _proBoxes)
            Else
                InstanceHolder206.SetValue(objForm, _currentNumber)
                InstanceHolder207.SetValue(objForm, _boxCode)
                objForm.objBL = objBL
            End If
            objForm.sWebServiceAddressForTest = ""
            InstanceHolder208.SetValue(objForm, _serviceKey)
            objForm.sGarbColl = sGarbColl
            objForm.sWhat = sWhat
            objForm.sBoxCodeForXUnlock = sBoxCodeForXUnlock
            objForm.sBoxCodeIsWhere = sBoxCodeIsWhere
            objForm.sPhoneFaxButtons = sPhoneFaxButtons
            objForm.sPhoneFax = sPhoneFax
            InstanceHolder209.SetValue(objForm, "")
            InstanceHolder210.Run(Me)
            ResultsOwnerSetter.SetOwner(objForm, InstanceHolder211.GetValue(Me))
        Catch ex As Exception
            MessageBox.Show(Me, ex.Message, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

End Class
