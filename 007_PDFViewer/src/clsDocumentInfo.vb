''' <summary>
''' Holds eight independent string values, each in its own private field behind a matching Friend
''' property that stores and returns the value unchanged. No property validates, trims or copies
''' anything, and nothing links one value to another, so any caller in the assembly can set them in
''' any order.
''' </summary>
Public Class clsDocumentInfo
    ''' <summary>
    ''' Each field starts as Nothing and keeps it until its property is assigned, so readers must
    ''' handle Nothing.
    ''' </summary>
    Private _info01 As String
    Private _info02 As String
    Private _info03 As String
    Private _info04 As String
    Private _info05 As String
    Private _info06 As String
    Private _info07 As String
    Private _info08 As String

    ''' <summary>
    ''' Friend access limits these properties to code in the same assembly, and the setter stores
    ''' Nothing as readily as any other value.
    ''' </summary>
    Friend Property Info01() As String
        Get
            Return _info01
        End Get
        Set(ByVal Value As String)
            _info01 = Value
        End Set
    End Property
    Friend Property Info02() As String
        Get
            Return _info02
        End Get
        Set(ByVal Value As String)
            _info02 = Value
        End Set
    End Property
    Friend Property Info03() As String
        Get
            Return _info03
        End Get
        Set(ByVal Value As String)
            _info03 = Value
        End Set
    End Property
    Friend Property Info04() As String
        Get
            Return _info04
        End Get
        Set(ByVal Value As String)
            _info04 = Value
        End Set
    End Property
    Friend Property Info05() As String
        Get
            Return _info05
        End Get
        Set(ByVal Value As String)
            _info05 = Value
        End Set
    End Property
    Friend Property Info06() As String
        Get
            Return _info06
        End Get
        Set(ByVal Value As String)
            _info06 = Value
        End Set
    End Property
    Friend Property Info07() As String
        Get
            Return _info07
        End Get
        Set(ByVal Value As String)
            _info07 = Value
        End Set
    End Property
    Friend Property Info08() As String
        Get
            Return _info08
        End Get
        Set(ByVal Value As String)
            _info08 = Value
        End Set
    End Property
End Class
