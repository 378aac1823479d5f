''' <summary>
''' A dialog that shows two blocks of text, success and failure, which the caller sets through the
''' properties before showing it; on load each text goes into its own text box, scrolled to its end,
''' and the close button returns OK.
''' </summary>
Public Class frmDisplayResults

#Region "Properties"
    Private _successText As String = ""
    Private _failureText As String = ""

    ''' <summary>
    ''' These values are copied into the text boxes only in the Load handler, so changes made after
    ''' the form loads are not shown.
    ''' </summary>
    Public Property SuccessText() As String
        Get
            Return _successText
        End Get
        Set(ByVal Value As String)
            _successText = Value
        End Set
    End Property

    Public Property FailureText() As String
        Get
            Return _failureText
        End Get
        Set(ByVal Value As String)
            _failureText = Value
        End Set
    End Property
#End Region

#Region "Private methods"
    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CloseButton.Click
        ' Setting DialogResult lets a ShowDialog caller receive OK.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub DisplayResults_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Sets the text contained in the textboxes
        SuccessTextBox.Text = _successText
        FailureTextBox.Text = _failureText
        ' Putting the caret after the last character with no selection makes ScrollToCaret show
        ' the final lines rather than the top.
        SuccessTextBox.SelectionStart = Len(SuccessTextBox.Text)
        SuccessTextBox.SelectionLength = 0
        SuccessTextBox.ScrollToCaret()
        SuccessTextBox.Refresh()
        FailureTextBox.SelectionStart = Len(FailureTextBox.Text)
        FailureTextBox.SelectionLength = 0
        FailureTextBox.ScrollToCaret()
        FailureTextBox.Refresh()
    End Sub
#End Region

End Class 'End of DisplayResults
