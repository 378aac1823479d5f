''' <summary>
''' Two-value State enumeration, Hiding and Filling_With_Zeros, nested in this class.
''' </summary>
Public Class clsImageIO
    Public Enum State
        Hiding
        Filling_With_Zeros
    End Enum
End Class
