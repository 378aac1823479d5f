Friend NotInheritable Class StringHasher

    Friend Shared Function ComputeHash(ByVal s As String) As UInteger
        Dim i As Integer
        Dim r As UInteger = CUInt(DataTables.GetIntValue(250))

        If s Is Nothing Then
            Return r
        End If

        i = DataTables.GetIntValue(0)
        Do While i < Len(s)
            r = (CUInt(AscW(s.Chars(i))) Xor r) * CUInt(DataTables.GetIntValue(251))
            i += DataTables.GetIntValue(2)
        Loop
        Return r
    End Function

End Class
