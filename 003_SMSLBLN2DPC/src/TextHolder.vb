''' <summary>
''' Wraps one mutable string, set by the constructor and replaced through Text without checks, so
''' Nothing passes through unchanged.
''' </summary>
Friend Class TextHolder

    Private mText As String

    Public Property Text() As String
        Get
            Return mText
        End Get
        Set(ByVal value As String)
            mText = value
        End Set
    End Property

    Public Sub New(ByVal initialText As String)
        mText = initialText
    End Sub

End Class
