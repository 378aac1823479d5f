Module StringDecoder
    ' The strings are fetched by index from a hidden table: they stay hidden.
    Friend Function Decrypt(ByVal unused As String, ByVal index As Integer) As String
        Throw New InvalidOperationException("The string " & index & " is hidden.")
    End Function

    ''' <summary>
    ''' Runs in one of two modes picked by comparing mode with two table strings. Encoding emits a
    ''' hex random seed and then one hex chunk per input character. Decoding reads those fixed-width
    ''' chunks back. In both directions each chunk is chained to the previous encoded value, so
    ''' every character depends on all earlier ones.
    ''' </summary>
    Friend Function DecodeText(ByVal mode As String, ByVal key As String, ByVal text As String) As String
        Dim result As String = ""
        Dim offset As Integer
        Dim position As Integer
        Dim keyPosition As Integer
        Dim code As Integer

        ' Input that is too short, or a missing or too-short key, yields an empty string rather
        ' than an error.
        If Len(text) <= DataTables.GetIntValue(2) Then
            Return ""
        End If
        If key Is Nothing OrElse Len(key) < DataTables.GetIntValue(2) Then
            Return ""
        End If

        If StringUtility.Compare(mode, CipherStrings.Decrypt("", 57921), DataTables.GetIntValue(0) <> 0) = 0 Then
            Randomize()
            ' The seed comes from Rnd, scaled, wrapped and offset by table values. If it still
            ' exceeds the table limit, it is replaced by a fixed small value so it fits the same
            ' range as the character codes.
            offset = CInt(Int(Rnd() * DataTables.GetFloatValue(4) Mod DataTables.GetFloatValue(5) + DataTables.GetFloatValue(6)))
            If offset > DataTables.GetIntValue(21) Then
                offset = DataTables.GetIntValue(2)
            End If
            ' The seed is written first, padded on the left or replaced so that it has the same
            ' chunk width as every encoded character; decoding reads it back from that first
            ' chunk.
            result = Hex(offset)
            Dim hexLength As Integer = Len(result)
            If hexLength = DataTables.GetIntValue(2) Then
                result = CipherStrings.Decrypt("", 61156) & result
            ElseIf hexLength > DataTables.GetIntValue(3) Then
                result = CipherStrings.Decrypt("", 57483)
            End If

            Dim lastIndex As Integer = Len(text) - DataTables.GetIntValue(2)
            For position = DataTables.GetIntValue(0) To lastIndex Step DataTables.GetIntValue(2)
                code = Asc(text.Substring(position, DataTables.GetIntValue(2)))
                ' Codes above the table threshold are re-read as Unicode. Any still out of range
                ' are replaced by a fixed code and reported with a message box instead of failing.
                If code > DataTables.GetIntValue(55) Then
                    code = AscW(text.Substring(position, DataTables.GetIntValue(2)))
                    If code < DataTables.GetIntValue(0) Or code > DataTables.GetIntValue(21) Then
                        code = DataTables.GetIntValue(42)
                        MsgBox(CipherStrings.Decrypt("", 61122), CType(DataTables.GetIntValue(39), MsgBoxStyle), CipherStrings.Decrypt("", 60008))
                    End If
                End If

                Dim shifted As Integer = (code + offset) Mod DataTables.GetIntValue(21)
                ' The key is reused cyclically, so its character is chosen by the position modulo
                ' the key length.
                keyPosition = position Mod Len(key)
                code = Asc(key.Substring(keyPosition, DataTables.GetIntValue(2)))
                code = code Mod DataTables.GetIntValue(12)
                Dim encoded As Integer = shifted Xor code
                Dim hexText As String = Hex(encoded)
                If Len(hexText) = DataTables.GetIntValue(2) Then
                    hexText = CipherStrings.Decrypt("", 61156) & hexText
                ElseIf Len(hexText) > DataTables.GetIntValue(3) Then
                    hexText = CipherStrings.Decrypt("", 57483)
                End If
                result = result & hexText
                ' Chaining: the next character is shifted by this encoded value, not by the seed.
                offset = encoded
            Next
        ElseIf StringUtility.Compare(mode, CipherStrings.Decrypt("", 62524), DataTables.GetIntValue(0) <> 0) = 0 Then
            text = Trim(text)
            ' The first chunk is parsed as hex to recover the seed.
            offset = CInt(Int(Val(CipherStrings.Decrypt("", 59052) & Trim(text.Substring(DataTables.GetIntValue(0), DataTables.GetIntValue(3))))))
            keyPosition = -1
            Dim lastPosition As Integer = Len(text) - DataTables.GetIntValue(3)
            For position = DataTables.GetIntValue(3) To lastPosition Step DataTables.GetIntValue(3)
                Dim encodedValue As Integer = CInt(Int(Val(CipherStrings.Decrypt("", 59052) & Trim(text.Substring(position, DataTables.GetIntValue(3))))))
                keyPosition = keyPosition + DataTables.GetIntValue(2)
                If keyPosition > Len(key) - DataTables.GetIntValue(2) Then
                    keyPosition = DataTables.GetIntValue(0)
                End If
                code = Asc(key.Substring(keyPosition, DataTables.GetIntValue(2)))
                code = code Mod DataTables.GetIntValue(12)
                Dim decoded As Integer = encodedValue Xor code
                ' Reverses the wrapped addition. When the XOR result is not above the previous
                ' value, the wrap constant is added back before subtracting.
                If decoded <= offset Then
                    decoded = decoded - (offset - DataTables.GetIntValue(21))
                Else
                    decoded = decoded - offset
                End If
                Dim decodedText As String
                If decoded < DataTables.GetIntValue(0) Or decoded > DataTables.GetIntValue(21) Then
                    decoded = DataTables.GetIntValue(42)
                    decodedText = Chr(decoded)
                ElseIf decoded < DataTables.GetIntValue(56) Then
                    decodedText = Chr(decoded)
                Else
                    decodedText = CStr(decoded)
                End If
                result = result & decodedText
                offset = encodedValue
            Next
        End If
        Return result
    End Function

    ''' <summary>
    ''' Maps eight specific inputs to fixed negative results and every other input to -1. For
    ''' example, 27 gives -16 and 30 gives -1.
    ''' </summary>
    Friend Function ComputeSwitchKey(ByVal value As Integer) As Integer
        Select Case value
            Case 21
                Return -4
            Case 22
                Return -14
            Case 27
                Return -16
            Case 28
                Return -11
            Case 29
                Return -15
            Case 31
                Return -3
            Case 33
                Return -2
            Case 37
                Return -6
        End Select
        Return -1
    End Function
End Module
