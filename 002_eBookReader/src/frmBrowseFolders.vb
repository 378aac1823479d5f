''' <summary>
''' Reports the chosen folder as PathTextBox's current text, alongside a public clicked flag.
''' </summary>
Public Class frmBrowseFolders

    Private mblnInactive As Boolean

    Public _ReturnValueClicked As Boolean

    Public ReadOnly Property _sReturnPath() As String
        Get
            Return Me.PathTextBox.Text
        End Get
    End Property

End Class
