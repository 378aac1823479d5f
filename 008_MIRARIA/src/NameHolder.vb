Friend Class NameHolder
    Private _dn As String
    Public Property Value() As String
        Get
            Return _dn
        End Get
        Set(ByVal Value As String)
            _dn = Value
        End Set
    End Property
    Public Sub New(ByVal p_domainname As String)
        _dn = p_domainname
    End Sub
End Class
