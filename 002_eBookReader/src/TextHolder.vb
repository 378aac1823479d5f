''' <summary>
''' Holds one replaceable string; every caller sharing the instance sees each change, and the
''' constructor sets its starting value.
''' </summary>
Friend Class TextHolder
    Private _text As String
    Public Property Text() As String
        Get
            Return _text
        End Get
        Set(ByVal value As String)
            _text = value
        End Set
    End Property

    Public Sub New(ByVal initialText As String)
        _text = initialText
    End Sub
End Class
