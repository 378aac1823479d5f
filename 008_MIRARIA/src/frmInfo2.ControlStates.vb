Option Strict Off
Option Explicit On
Partial Public Class frmInfo2
    Inherits System.Windows.Forms.Form

    Friend Sub ApplyControlStates()
        If InstanceHolder015.IsActive(Me) Then
            ControlEnabler.SetEnabled(SectionResolver.Resolve(Me), ConstantDecoder.GetIntValue(0) <> 0)
            ControlEnabler.SetEnabled(LinkResolver.Resolve(Me), ConstantDecoder.GetIntValue(0) <> 0)
            ControlEnabler.SetEnabled(PageResolver.Resolve(Me), ConstantDecoder.GetIntValue(0) <> 0)
            TextWriter.SetText(ParentHost.Resolve(Me), StringDecoder.Decrypt("", 63204))
        Else
            ControlEnabler.SetEnabled(ViewResolver.Resolve(Me), ConstantDecoder.GetIntValue(0) <> 0)
            ControlEnabler.SetEnabled(PanelResolver.Resolve(Me), ConstantDecoder.GetIntValue(0) <> 0)
            ControlEnabler.SetEnabled(TabResolver.Resolve(Me), ConstantDecoder.GetIntValue(0) <> 0)
            TextWriter.SetText(ControlResolver.Resolve(Me), StringDecoder.Decrypt("", 63204))
        End If
        ControlEnabler.SetEnabled(ButtonResolver.Resolve(Me), ConstantDecoder.GetIntValue(0) <> 0)
    End Sub

    Private Sub OnLeftActionClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If _isAlternate Then
            InstanceHolder086.Execute(Me)
        End If
    End Sub

    Private Sub OnRightActionClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        If _isAlternate Then
            ActionRunner.Execute(Me)
        End If
    End Sub

    Friend Sub ConfigureLabelFields()
        InstanceHolder087.Apply(FieldResolver.Resolve(Me), ConstantDecoder.GetIntValue(93))
        InstanceHolder088.Apply(FieldResolver.Resolve(Me), ConstantDecoder.GetIntValue(94))
        InstanceHolder089.Apply(FieldResolver.Resolve(Me), ConstantDecoder.GetIntValue(149))
        InstanceHolder090.Apply(FieldResolver.Resolve(Me), ConstantDecoder.GetIntValue(12))
        CheckStateApplier.Apply(FieldResolver.Resolve(Me), ConstantDecoder.GetIntValue(0) <> 0)
        ColorApplier.Apply(FieldResolver.Resolve(Me), ConstantDecoder.GetIntValue(65))
        InstanceHolder091.Apply(OptionResolver.Resolve(Me), ConstantDecoder.GetIntValue(0) <> 0)
        InstanceHolder091.Apply(CheckResolver.Resolve(Me), ConstantDecoder.GetIntValue(2) <> 0)
        InstanceHolder091.Apply(OptionResolver.Resolve(Me), ConstantDecoder.GetIntValue(0) <> 0)
    End Sub

    Friend Sub ConfigureLabelLayout()
        InstanceHolder087.Apply(FieldResolver.Resolve(Me), ConstantDecoder.GetIntValue(93))
        InstanceHolder088.Apply(FieldResolver.Resolve(Me), ConstantDecoder.GetIntValue(227))
        InstanceHolder089.Apply(FieldResolver.Resolve(Me), ConstantDecoder.GetIntValue(40))
        InstanceHolder090.Apply(FieldResolver.Resolve(Me), ConstantDecoder.GetIntValue(12))
        ColorApplier.Apply(FieldResolver.Resolve(Me), ConstantDecoder.GetIntValue(33))
        CheckStateApplier.Apply(FieldResolver.Resolve(Me), ConstantDecoder.GetIntValue(2) <> 0)
        InstanceHolder091.Apply(CheckResolver.Resolve(Me), ConstantDecoder.GetIntValue(0) <> 0)
        InstanceHolder091.Apply(OptionResolver.Resolve(Me), ConstantDecoder.GetIntValue(2) <> 0)
    End Sub

    Private Sub OnApplyClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        ActionRunner.Execute(Me)
        ControlEnabler.SetEnabled(FieldResolver.Resolve(Me), InstanceHolder092.Evaluate(ControlSelector.Resolve(Me)))
    End Sub

    Private Sub OnCloseClick2(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        FormCloser.CloseForm(Me)
    End Sub
End Class
