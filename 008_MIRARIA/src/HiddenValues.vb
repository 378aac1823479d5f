' The library fetches its strings and numbers by index from tables that these sources do not hold.
' They stay hidden: every accessor says so instead of answering with a guess.
Friend NotInheritable Class CipherStrings
    Friend Shared Function Decrypt(ByVal unused As String, ByVal index As Integer) As String
        Throw New InvalidOperationException("The string " & index & " is hidden.")
    End Function
End Class

Friend NotInheritable Class ConstantDecoder
    Friend Shared Function GetIntValue(ByVal index As Integer) As Integer
        Throw New InvalidOperationException("The constant " & index & " is hidden.")
    End Function
    Friend Shared Function GetFloatValue(ByVal index As Integer) As Single
        Throw New InvalidOperationException("The constant " & index & " is hidden.")
    End Function
    Friend Shared Function GetDoubleValue(ByVal index As Integer) As Double
        Throw New InvalidOperationException("The constant " & index & " is hidden.")
    End Function
End Class

Friend NotInheritable Class DataTables
    Friend Shared Function GetIntValue(ByVal index As Integer) As Integer
        Throw New InvalidOperationException("The table value " & index & " is hidden.")
    End Function
    Friend Shared Function GetFloatValue(ByVal index As Integer) As Single
        Throw New InvalidOperationException("The table value " & index & " is hidden.")
    End Function
    Friend Shared Function GetDoubleValue(ByVal index As Integer) As Double
        Throw New InvalidOperationException("The table value " & index & " is hidden.")
    End Function
End Class

Friend NotInheritable Class StateMapper
    Friend Shared Function MapIndexToValue(ByVal index As Integer) As Integer
        Throw New InvalidOperationException("The state value " & index & " is hidden.")
    End Function
End Class

' Unpacks the hidden tables' image: part of their decoder, which stays hidden too.
Friend NotInheritable Class ReaderFactory
    Friend Shared Function UnWrapStream(ByVal p_stream As IO.Stream) As IO.Stream
        Throw New InvalidOperationException("The table image is hidden.")
    End Function
End Class

' Steps of the licence check and of the sending that these sources do not hold.
Friend NotInheritable Class MissingCode
    Friend Shared Function Fail(ByVal name As String) As Exception
        Return New InvalidOperationException(name & " is not in these sources.")
    End Function
End Class
