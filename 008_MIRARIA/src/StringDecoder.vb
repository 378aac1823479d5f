Module StringDecoder
    ' The strings are fetched by index from a hidden table: they stay hidden.
    Friend Function Decrypt(ByVal unused As String, ByVal index As Integer) As String
        Throw New InvalidOperationException("The string " & index & " is hidden.")
    End Function

    Friend Function DecodeText(ByVal mode As String, ByVal key As String, ByVal text As String) As String
        Dim result As String = ""
        Dim offset As Integer
        Dim position As Integer
        Dim keyPosition As Integer
        Dim code As Integer

        If StrLength.ckz(text) <= DataTables.GetIntValue(2) Then
            Return ""
        End If
        If key Is Nothing OrElse StrLength.ckz(key) < DataTables.GetIntValue(2) Then
            Return ""
        End If

        If ConfigReader.cjx(mode, CipherStrings.Decrypt("", 57921), DataTables.GetIntValue(0) <> 0) = 0 Then
            ResetHelper.con()
            offset = CInt(Int64Helper.chf(RandomSource.cop() * DataTables.GetFloatValue(4) Mod DataTables.GetFloatValue(5) + DataTables.GetFloatValue(6)))
            If offset > DataTables.GetIntValue(21) Then
                offset = DataTables.GetIntValue(2)
            End If
            result = CodeToChar.cvz(offset)
            Dim hexLength As Integer = StrLength.ckz(result)
            If hexLength = DataTables.GetIntValue(2) Then
                result = TextJoiner.cip(CipherStrings.Decrypt("", 61156), result)
            ElseIf hexLength > DataTables.GetIntValue(3) Then
                result = CipherStrings.Decrypt("", 57483)
            End If

            Dim lastIndex As Integer = StrLength.ckz(text) - DataTables.GetIntValue(2)
            For position = DataTables.GetIntValue(0) To lastIndex Step DataTables.GetIntValue(2)
                code = CharToCode.cqd(StringSlicer.ckp(text, position, DataTables.GetIntValue(2)))
                If code > DataTables.GetIntValue(55) Then
                    code = CharCodeConverter.cwb(StringSlicer.ckp(text, position, DataTables.GetIntValue(2)))
                    If code < DataTables.GetIntValue(0) Or code > DataTables.GetIntValue(21) Then
                        code = DataTables.GetIntValue(42)
                        MessageDisplay.cjd(CipherStrings.Decrypt("", 61122), CType(DataTables.GetIntValue(39), MsgBoxStyle), CipherStrings.Decrypt("", 60008))
                    End If
                End If

                Dim shifted As Integer = (code + offset) Mod DataTables.GetIntValue(21)
                keyPosition = position Mod StrLength.ckz(key)
                code = CharToCode.cqd(StringSlicer.ckp(key, keyPosition, DataTables.GetIntValue(2)))
                code = code Mod DataTables.GetIntValue(12)
                Dim encoded As Integer = shifted Xor code
                Dim hexText As String = CodeToChar.cvz(encoded)
                If StrLength.ckz(hexText) = DataTables.GetIntValue(2) Then
                    hexText = TextJoiner.cip(CipherStrings.Decrypt("", 61156), hexText)
                ElseIf StrLength.ckz(hexText) > DataTables.GetIntValue(3) Then
                    hexText = CipherStrings.Decrypt("", 57483)
                End If
                result = TextJoiner.cip(result, hexText)
                offset = encoded
            Next
        ElseIf ConfigReader.cjx(mode, CipherStrings.Decrypt("", 62524), DataTables.GetIntValue(0) <> 0) = 0 Then
            text = PathUtilities.cjl(text)
            offset = CInt(Int64Helper.chf(StringToNumber.cwd(TextJoiner.cip(CipherStrings.Decrypt("", 59052), PathUtilities.cjl(StringSlicer.ckp(text, DataTables.GetIntValue(0), DataTables.GetIntValue(3)))))))
            keyPosition = -1
            Dim lastPosition As Integer = StrLength.ckz(text) - DataTables.GetIntValue(3)
            For position = DataTables.GetIntValue(3) To lastPosition Step DataTables.GetIntValue(3)
                Dim encodedValue As Integer = CInt(Int64Helper.chf(StringToNumber.cwd(TextJoiner.cip(CipherStrings.Decrypt("", 59052), PathUtilities.cjl(StringSlicer.ckp(text, position, DataTables.GetIntValue(3)))))))
                keyPosition = keyPosition + DataTables.GetIntValue(2)
                If keyPosition > StrLength.ckz(key) - DataTables.GetIntValue(2) Then
                    keyPosition = DataTables.GetIntValue(0)
                End If
                code = CharToCode.cqd(StringSlicer.ckp(key, keyPosition, DataTables.GetIntValue(2)))
                code = code Mod DataTables.GetIntValue(12)
                Dim decoded As Integer = encodedValue Xor code
                If decoded <= offset Then
                    decoded = decoded - (offset - DataTables.GetIntValue(21))
                Else
                    decoded = decoded - offset
                End If
                Dim decodedText As String
                If decoded < DataTables.GetIntValue(0) Or decoded > DataTables.GetIntValue(21) Then
                    decoded = DataTables.GetIntValue(42)
                    decodedText = ToTextConverter.cot(IntegerMapper.cor(decoded))
                ElseIf decoded < DataTables.GetIntValue(56) Then
                    decodedText = ToTextConverter.cot(IntegerMapper.cor(decoded))
                Else
                    decodedText = ToTextConverter.cot(IntegerFormatter.cwf(decoded))
                End If
                result = TextJoiner.cip(result, decodedText)
                offset = encodedValue
            Next
        End If
        Return result
    End Function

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
