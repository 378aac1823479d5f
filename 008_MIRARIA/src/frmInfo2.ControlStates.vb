Option Strict Off
Option Explicit On
Partial Public Class frmInfo2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Whether this form is the active form decides which group of three controls and which button
    ''' caption are set. ActionButton gets the same value either way, and every value comes from
    ''' ConstantDecoder.
    ''' </summary>
    Private Sub ApplyControlStates()
        If Form.ActiveForm Is Me Then
            SectionGroup.Enabled = ConstantDecoder.GetIntValue(0) <> 0
            SectionLink.Enabled = ConstantDecoder.GetIntValue(0) <> 0
            SectionTab.Enabled = ConstantDecoder.GetIntValue(0) <> 0
            SectionButton.Text = StringDecoder.Decrypt("", 63204)
        Else
            ViewLabel.Enabled = ConstantDecoder.GetIntValue(0) <> 0
            Panel1.Enabled = ConstantDecoder.GetIntValue(0) <> 0
            ViewTab.Enabled = ConstantDecoder.GetIntValue(0) <> 0
            ViewButton.Text = StringDecoder.Decrypt("", 63204)
        End If
        ActionButton.Enabled = ConstantDecoder.GetIntValue(0) <> 0
    End Sub

    ''' <summary>
    ''' Both side click handlers do nothing unless _isAlternate is set.
    ''' </summary>
    Private Sub OnLeftActionClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If _isAlternate Then
            ConfigureLabelFields()
        End If
    End Sub

    Private Sub OnRightActionClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If _isAlternate Then
            ConfigureLabelLayout()
        End If
    End Sub

    ''' <summary>
    ''' FieldBox is placed and coloured from ConstantDecoder values, and the check boxes are set.
    ''' OptionCheck is assigned twice, and the second assignment is the one that stands.
    ''' </summary>
    Private Sub ConfigureLabelFields()
        FieldBox.Left = ConstantDecoder.GetIntValue(93)
        FieldBox.Top = ConstantDecoder.GetIntValue(94)
        FieldBox.Width = ConstantDecoder.GetIntValue(149)
        FieldBox.Height = ConstantDecoder.GetIntValue(12)
        FieldBox.ReadOnly = ConstantDecoder.GetIntValue(0) <> 0
        FieldBox.ForeColor = ColorTranslator.FromOle(ConstantDecoder.GetIntValue(65))
        OptionCheck.Checked = ConstantDecoder.GetIntValue(0) <> 0
        ChoiceCheck.Checked = ConstantDecoder.GetIntValue(2) <> 0
        OptionCheck.Checked = ConstantDecoder.GetIntValue(0) <> 0
    End Sub

    ''' <summary>
    ''' This shares Left and Height with ConfigureLabelFields but uses a different Top, Width,
    ''' colour and ReadOnly. It also swaps which constant each check box gets.
    ''' </summary>
    Private Sub ConfigureLabelLayout()
        FieldBox.Left = ConstantDecoder.GetIntValue(93)
        FieldBox.Top = ConstantDecoder.GetIntValue(227)
        FieldBox.Width = ConstantDecoder.GetIntValue(40)
        FieldBox.Height = ConstantDecoder.GetIntValue(12)
        FieldBox.ForeColor = ColorTranslator.FromOle(ConstantDecoder.GetIntValue(33))
        FieldBox.ReadOnly = ConstantDecoder.GetIntValue(2) <> 0
        ChoiceCheck.Checked = ConstantDecoder.GetIntValue(0) <> 0
        OptionCheck.Checked = ConstantDecoder.GetIntValue(2) <> 0
    End Sub

    ''' <summary>
    ''' The layout is applied first, and then FieldBox follows SelectorCheck. This happens whatever
    ''' the value of _isAlternate.
    ''' </summary>
    Private Sub OnApplyClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ConfigureLabelLayout()
        FieldBox.Enabled = SelectorCheck.Checked
    End Sub

    Private Sub OnCloseClick2(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Me.Close()
    End Sub
End Class
