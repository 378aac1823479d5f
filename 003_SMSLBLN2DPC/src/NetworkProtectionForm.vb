' Holds the state of a partial form class: assembly-visible fields and auto-properties, plus
' private fields that three write-only setters fill and one read-only getter exposes.
Partial Friend Class NetworkProtectionForm

    Friend _scaleValue As Double
    Friend _textValue01 As String
    Friend _textValue02 As String
    Friend _textValue03 As String
    Friend _textValue04 As String
    Friend _textValue05 As String
    Friend _textValue06 As String
    Friend _textValue07 As String
    ''' <summary>
    ''' A non-generic SortedList keeps its entries ordered by key, and adding a key that is already
    ''' present throws an ArgumentException.
    ''' </summary>
    Friend _sortedItems As SortedList

    Private _textValue08 As String
    Private _number02 As Integer
    Private _stringReader As System.IO.StringReader
    Private _textValue09 As String
    Private _textValue10 As String
    Private _number03 As Integer
    Private _numbers01() As Integer
    Private _texts01() As String
    Private _numbers02() As Integer
    Private _textValue11 As String
    Private _textValue12 As String
    Private _flag02 As Boolean
    Private _textValue13 As String
    Private _textValue14 As String
    Private _optionalNumber As System.Nullable(Of Integer)
    Private _textValue15 As String
    Private _textValue16 As String
    Private _textValue17 As String

    Friend _clsNetworkProtection As clsNetworkProtection

    Friend Property Text01 As String
    Friend Property Text02 As String
    Friend Property Number01 As Integer
    Friend Property Text03 As String
    Friend Property Text04 As String
    Friend Property Text05 As String
    Friend Property Flag01 As Boolean

    ''' <summary>
    ''' Returns the array reference itself, so callers share and can change its elements; it is
    ''' Nothing until the array is assigned.
    ''' </summary>
    Friend ReadOnly Property Values01() As Integer()
    Get
        Return _numbers02
    End Get
    End Property
    ''' <summary>
    ''' This property is write-only, so only the class itself can read back _textValue09.
    ''' </summary>
    Friend WriteOnly Property Text06() As String
    Set(value As String)
        _textValue09 = value
    End Set
    End Property
    Friend WriteOnly Property Text07() As String
    Set(value As String)
        _textValue10 = value
    End Set
    End Property
    ''' <summary>
    ''' Passing Nothing leaves _optionalNumber with HasValue set to False.
    ''' </summary>
    Friend WriteOnly Property OptionalNumber01() As System.Nullable(Of Integer)
    Set(value As System.Nullable(Of Integer))
        _optionalNumber = value
    End Set
    End Property

End Class
