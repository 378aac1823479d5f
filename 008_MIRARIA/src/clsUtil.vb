' Builds or filters short strings from their inputs: a guarded concatenation, a number with an
' appended suffix, a character filter and a parsed code. Every literal string and most numeric
' constants come at run time from StringDecoder.Decrypt and ConstantDecoder.GetIntValue, so
' thresholds and outputs can't be read from the text. The shared functions run as label-and-GoTo
' state machines. Local gate variables are combined with decoded values and tested in Select Case
' blocks that pick the next label, and the real work sits in a few labels reached from that
' dispatch. No state survives between calls; each function uses only its parameters and locals.
Option Strict Off
Option Explicit On

''' <summary>
''' The class has no fields, so its instance method and its shared functions keep nothing between
''' calls.
''' </summary>
Public Class clsUtil

    '--------------------------------------------------------------------------------
    '    METHODS
    '--------------------------------------------------------------------------------

    Public Function ComposeSafely(ByVal condition As String, ByVal first As String, ByVal second As String, ByVal third As String) As String

        ' Returns first, second and third joined only when condition matches a decoded key; any
        ' other condition, or any exception, yields an empty string.
        Try

            ' A zero result from StringUtility.Compare counts as a match; the Boolean third
            ' argument comes from a decoded constant, so the caller can't choose how the
            ' comparison treats case.
            If StringUtility.Compare(condition, StringDecoder.Decrypt("", 62455), ConstantDecoder.GetIntValue(0) <> 0) = 0 Then

                ' Assigning to the function name sets the return value, which leaves through End
                ' Function; for example "a", "b", "c" gives "abc".
                ComposeSafely = first & second & third

            Else

                Return ""

            End If

        Catch ex As Exception

            Trace.WriteLine(ex.ToString())
            ComposeSafely = ""
            ' Err.Clear resets the VB Err object, so the caught failure isn't left visible to
            ' callers that inspect Err after this returns.
            Err.Clear()

        End Try

    End Function

    ''' <summary>
    ''' Appends one of several decoded suffixes to the decimal text of number. The suffix is chosen
    ''' from two remainders of number, each taken against its own decoded divisor, with a range test
    ''' on the first remainder able to send control back into the dispatch before the second is
    ''' examined.
    ''' </summary>
    Friend Shared Function BuildSegment(ByVal number As Integer) As String

        Dim result As String = Nothing
        ' VB Mod keeps the sign of number, so a negative number gives a remainder that is zero or
        ' negative.
        Dim remainder As Integer = number Mod ConstantDecoder.GetIntValue(40)
        Dim lastDigit As Integer = 0
        Dim state As Integer = 0
        ' The gate variables only decide which label runs next; none of them is ever written into
        ' result.
        Dim gateA As Integer = 0
        Dim gateB As Integer = 0
        Dim gateC As Integer = 0
        Dim gateD As Integer = 0
        Dim gateE As Integer = 0
        Dim gateF As Integer = 0
        Dim gateG As Integer = 0
        Dim gateH As Integer = 0
        Dim gateI As Integer = 0

        ' L19 seeds state from StringDecoder.ComputeSwitchKey before the gate chain runs; the
        ' Select Case on state inside L17 is the only way control reaches L22, L25 or L28.
        GoTo L19
L0:
        state = state Xor ConstantDecoder.GetIntValue(46)
        GoTo L16
L1:
        gateA = gateA Xor ConstantDecoder.GetIntValue(162)
        GoTo L14
L2:
        gateB = gateB Xor ConstantDecoder.GetIntValue(152)
        GoTo L9
L3:
        gateC = gateC Xor ConstantDecoder.GetIntValue(117)
        GoTo L6
L4:
        gateE = gateD Xor ConstantDecoder.GetIntValue(160)
        GoTo L32
L5:
        gateF = gateD - 34
        GoTo L30
L6:
        gateD = ConstantDecoder.GetIntValue(4)
        GoTo L4
L7:
        gateG = gateC - 36
        GoTo L26
L8:
        gateD = 2
        GoTo L4
L9:
        gateH = ConstantDecoder.GetIntValue(4)
        GoTo L23
L10:
        gateD = 5
        GoTo L4
L11:
        GoTo L3
L12:
        gateI = gateB - 20
        GoTo L20
L13:
        gateC = 2
        GoTo L3
L14:
        gateB = ConstantDecoder.GetIntValue(36)
        gateC = 1
        GoTo L3
L15:
        GoTo L2
L16:
        gateA = ConstantDecoder.GetIntValue(7)
        gateB = 10
        GoTo L2
L17:
        Select Case gateA
            Case 27
                Select Case state
                    Case -27
                        GoTo L22
                    Case -26
                        GoTo L25
                    Case -25
                        GoTo L28
                End Select
                gateA = 1
                GoTo L1
            Case 28
                GoTo L19
            Case 29
                GoTo L0
            Case Else
                gateB = 8
                GoTo L2
        End Select
L18:
        GoTo L1
L19:
        state = StringDecoder.ComputeSwitchKey(29)
        GoTo L21
L20:
        Select Case gateI
            Case 0
                GoTo L16
            Case 1
                GoTo L17
            Case 2
                GoTo L18
        End Select
        GoTo L13
L21:
        gateA = 0
        GoTo L1
L22:
        ' This route attaches the same suffix as the Case Else branch of the digit switch, without
        ' looking at either remainder.
        result = number & StringDecoder.Decrypt("", 62365)
        GoTo L24
L23:
        gateC = gateH
        GoTo L10
L24:
        ' Setting state and jumping to L0 re-enters the dispatch, where state is XORed with a
        ' decoded value before the next label is chosen.
        state = -16
        GoTo L0
L25:
        ' Both bounds share one decoded base, so the test is base <= remainder <= base + a second
        ' decoded width. A match sets state to -14 and re-enters the dispatch instead of choosing
        ' a suffix here.
        If remainder >= ConstantDecoder.GetIntValue(41) AndAlso remainder - ConstantDecoder.GetIntValue(41) <= ConstantDecoder.GetIntValue(3) Then
            GoTo L27
        End If
        GoTo L29
L26:
        Select Case gateG
            Case 0
                GoTo L12
            Case 1
                GoTo L14
            Case 2
                GoTo L15
        End Select
        GoTo L8
L27:
        state = -14
        GoTo L0
L28:
        ' L28 returns whatever result holds, which is Nothing if no suffix branch has run.
        GoTo L33
L29:
        ' lastDigit is a second remainder of number, taken against a divisor decoded separately
        ' from the one used for remainder.
        lastDigit = number Mod ConstantDecoder.GetIntValue(28)
        GoTo L31
L30:
        Select Case gateF
            Case 0
                GoTo L7
            Case 1
                GoTo L9
            Case 2
                GoTo L11
        End Select
        GoTo L6
L31:
        ' Subtracting a decoded offset maps lastDigit onto cases 0, 1 and 2, each with its own
        ' suffix; every other value takes the Case Else suffix.
        Select Case lastDigit - ConstantDecoder.GetIntValue(2)
            Case 0
                result = number & StringDecoder.Decrypt("", 58305)
                GoTo L33
            Case 1
                result = number & StringDecoder.Decrypt("", 63340)
                GoTo L33
            Case 2
                result = number & StringDecoder.Decrypt("", 58873)
                GoTo L33
            Case Else
                result = number & StringDecoder.Decrypt("", 62365)
                GoTo L33
        End Select
L32:
        gateD = gateE
        GoTo L5
L33:
        Return result

    End Function

    ''' <summary>
    ''' Builds a string from the characters of text that pass a test against allowed, stepping
    ''' through text by a decoded stride. An empty text returns an empty string, and an empty
    ''' allowed is replaced by a decoded default before scanning starts.
    ''' </summary>
    Friend Shared Function CollectMatches(ByVal text As String, ByVal allowed As String) As String

        Dim index As Integer = 0
        Dim lastIndex As Integer = 0
        Dim result As String = Nothing
        Dim collected As String = Nothing
        Dim character As String = Nothing
        Dim fallback As String = Nothing
        Dim flagA As Integer = 0
        Dim flagB As Integer = 0
        Dim compareB As Integer = 0
        Dim skip As Integer = 0
        Dim gateC As Integer = 0
        Dim gateD As Integer = 0
        Dim gateE As Integer = 0
        Dim gateF As Integer = 0
        Dim gateG As Integer = 0
        Dim mixed As Integer = 0
        Dim shifted As Integer = 0
        ' A zero compare against the empty string means text is empty; that case returns ""
        ' without checking allowed.
        Dim emptyCheck As Integer = StringUtility.Compare(text, "", ConstantDecoder.GetIntValue(0) <> 0)

        GoTo L36
L0:
        flagA = 1
        GoTo L2
L1:
        flagA = 0
L2:
        If flagA = 0 Then
            result = ""
            GoTo L37
        End If
        ' Checked only for non-empty text; a zero result sends a decoded default through fallback
        ' into allowed.
        compareB = StringUtility.Compare(allowed, "", ConstantDecoder.GetIntValue(0) <> 0)
        GoTo L34
L3:
        flagB = 1
        GoTo L5
L4:
        flagB = 0
L5:
        If flagB = 0 Then
            fallback = StringDecoder.Decrypt("", 60002)
            GoTo L32
        End If
L6:
        ' Starting collected as "" means a scan that keeps nothing still returns an empty string
        ' rather than Nothing.
        collected = ""
        GoTo L21
L7:
        gateC = gateC Xor ConstantDecoder.GetIntValue(91)
        GoTo L19
L8:
        gateD = gateD Xor ConstantDecoder.GetIntValue(160)
        GoTo L17
L9:
        gateE = gateE Xor ConstantDecoder.GetIntValue(160)
        GoTo L14
L10:
        gateF = gateF Xor ConstantDecoder.GetIntValue(121)
        GoTo L13
L11:
        mixed = gateG Xor ConstantDecoder.GetIntValue(79)
        GoTo L30
L12:
        shifted = gateG - 30
        GoTo L26
L13:
        gateG = ConstantDecoder.GetIntValue(200)
        GoTo L11
L14:
        gateF = ConstantDecoder.GetIntValue(4)
        gateG = 3
        GoTo L11
L15:
        Select Case gateF
            Case 37
                Select Case gateE
                    Case 33
                        GoTo L18
                    Case 34
                        GoTo L19
                    Case 35
                        GoTo L20
                End Select
                gateF = 0
                GoTo L10
            Case 38
                GoTo L17
            Case 39
                GoTo L9
            Case Else
                gateG = 61
                GoTo L11
        End Select
L16:
        GoTo L10
L17:
        gateE = ConstantDecoder.GetIntValue(0)
        gateF = 1
        GoTo L10
L18:
        Select Case gateD
            Case 39
                Select Case gateC
                    Case 32
                        GoTo L22
                    Case 33
                        GoTo L23
                    Case 34
                        GoTo L24
                End Select
                gateD = 9
                GoTo L8
            Case 40
                GoTo L21
            Case 41
                GoTo L7
            Case Else
                gateE = 3
                GoTo L9
        End Select
L19:
        gateD = ConstantDecoder.GetIntValue(7)
        gateE = 2
        GoTo L9
L20:
        GoTo L8
L21:
        gateC = ConstantDecoder.GetIntValue(4)
        gateD = 8
        GoTo L8
L22:
        ' index starts at a decoded value, and the scan stops once index passes lastIndex, which
        ' is Len(text) less a decoded amount.
        index = ConstantDecoder.GetIntValue(0)
        gateC = 0
        GoTo L7
L23:
        lastIndex = Len(text) - ConstantDecoder.GetIntValue(2)
        gateC = 2
        GoTo L7
L24:
        GoTo L33
L25:
        ' text.Chars is zero-based, so the decoded start and bound decide whether the first and
        ' last characters are visited.
        character = text.Chars(index)
        ' StartsWith tests only the front of allowed. A character is kept when allowed begins with
        ' its upper-case form, so with allowed "AB" an "a" is kept and a "b" is not.
        If allowed.StartsWith(UCase(character)) Then
            GoTo L27
        End If
        GoTo L28
L26:
        Select Case shifted
            Case 0
                GoTo L14
            Case 1
                GoTo L15
            Case 2
                GoTo L16
        End Select
        GoTo L13
L27:
        skip = 0
        GoTo L29
L28:
        skip = 1
L29:
        ' A skipped character bypasses the append but still advances index.
        If skip <> 0 Then
            GoTo L31
        End If
        collected = collected & character
        GoTo L31
L30:
        gateG = mixed
        GoTo L12
L31:
        ' The stride is decoded; a stride of zero or less would keep index from ever passing
        ' lastIndex.
        index = index + ConstantDecoder.GetIntValue(2)
        GoTo L33
L32:
        allowed = fallback
        GoTo L6
L33:
        If index > lastIndex Then
            GoTo L35
        End If
        GoTo L25
L34:
        If compareB = 0 Then
            GoTo L4
        End If
        GoTo L3
L35:
        result = collected
        GoTo L37
L36:
        If emptyCheck = 0 Then
            GoTo L1
        End If
        GoTo L0
L37:
        Return result

    End Function

    ''' <summary>
    ''' Turns a code into one character shifted by a quotient of offset, followed by the formatted
    ''' remainder of that division. A first character outside a decoded inclusive range, before or
    ''' after the shift, yields a decoded fallback string instead.
    ''' </summary>
    Friend Shared Function ParseNumericCode(ByVal code As String, ByVal offset As Integer) As String

        Dim result As String = Nothing
        Dim remainderOut As Integer = 0
        Dim charCode As Integer = 0
        Dim quotient As Integer = 0
        Dim inRange As Integer = 0
        Dim inRangeAfter As Integer = 0
        Dim gateC As Integer = 0
        Dim gateD As Integer = 0
        Dim gateE As Integer = 0
        Dim gateF As Integer = 0
        Dim gateG As Integer = 0
        Dim mixed As Integer = 0
        Dim mapped As Integer = 0
        Dim shiftedA As Integer = 0
        Dim shiftedB As Integer = 0
        Dim shiftedC As Integer = 0
        ' Trimming and upper-casing first means surrounding spaces and letter case don't affect
        ' the length test or the character code.
        Dim normalized As String = UCase(Trim(code))

        GoTo L19
L0:
        gateC = gateC Xor ConstantDecoder.GetIntValue(91)
        GoTo L17
L1:
        gateD = gateD Xor ConstantDecoder.GetIntValue(117)
        GoTo L14
L2:
        gateE = gateE Xor ConstantDecoder.GetIntValue(195)
        GoTo L7
L3:
        gateF = gateF Xor ConstantDecoder.GetIntValue(105)
        GoTo L6
L4:
        mixed = gateG Xor ConstantDecoder.GetIntValue(8)
        GoTo L36
L5:
        shiftedA = gateG - 43
        GoTo L32
L6:
        gateG = ConstantDecoder.GetIntValue(152)
        GoTo L4
L7:
        mapped = StateMapper.MapIndexToValue(44)
        GoTo L30
L8:
        gateG = 29
        GoTo L4
L9:
        shiftedB = gateF + 43
        GoTo L28
L10:
        gateG = 27
        GoTo L4
L11:
        GoTo L3
L12:
        shiftedC = gateE + 47
        GoTo L24
L13:
        gateF = -4
        GoTo L3
L14:
        gateE = StateMapper.MapIndexToValue(42)
        gateF = -3
        GoTo L3
L15:
        GoTo L2
L16:
        Select Case gateD
            Case -31
                GoTo L19
            Case -30
                Select Case gateC
                    Case 35
                        GoTo L20
                    Case 36
                        GoTo L21
                    Case 37
                        GoTo L22
                End Select
                gateD = -58
                GoTo L1
            Case -29
                GoTo L0
            Case Else
                gateE = -5
                GoTo L2
        End Select
L17:
        gateD = StateMapper.MapIndexToValue(36)
        gateE = -6
        GoTo L2
L18:
        GoTo L1
L19:
        gateC = ConstantDecoder.GetIntValue(2)
        gateD = -60
        GoTo L1
L20:
        If Len(normalized) = ConstantDecoder.GetIntValue(2) Then
            GoTo L23
        End If
        gateC = 6
        GoTo L0
L21:
        ' L21 stores the fallback in result and re-enters the dispatch rather than returning at
        ' once.
        result = StringDecoder.Decrypt("", 61702)
        gateC = 7
        GoTo L0
L22:
        GoTo L37
L23:
        ' Asc reads only the first character of normalized.
        charCode = Asc(normalized)
        If charCode < ConstantDecoder.GetIntValue(42) Or charCode > ConstantDecoder.GetIntValue(43) Then
            GoTo L25
        End If
        GoTo L26
L24:
        Select Case shiftedC
            Case 0
                GoTo L16
            Case 1
                GoTo L17
            Case 2
                GoTo L18
        End Select
        GoTo L13
L25:
        inRange = 0
        GoTo L27
L26:
        inRange = 1
L27:
        If inRange = 0 Then
            result = StringDecoder.Decrypt("", 61702)
            GoTo L37
        End If
        ' Math.DivRem returns the quotient and writes the remainder to remainderOut, both
        ' truncated toward zero. Were the divisor 10, offset 23 would give 2 and 3, and offset -23
        ' would give -2 and -3.
        quotient = Math.DivRem(offset, ConstantDecoder.GetIntValue(14), remainderOut)
        GoTo L29
L28:
        Select Case shiftedB
            Case 0
                GoTo L12
            Case 1
                GoTo L14
            Case 2
                GoTo L15
        End Select
        GoTo L10
L29:
        ' The quotient shifts the character code, and the shifted code is checked against the same
        ' bounds, so a shift past either end also returns the fallback.
        charCode = charCode + quotient
        GoTo L31
L30:
        gateF = mapped
        GoTo L8
L31:
        If charCode < ConstantDecoder.GetIntValue(42) Or charCode > ConstantDecoder.GetIntValue(43) Then
            GoTo L33
        End If
        GoTo L34
L32:
        Select Case shiftedA
            Case 0
                GoTo L7
            Case 1
                GoTo L9
            Case 2
                GoTo L11
        End Select
        GoTo L6
L33:
        inRangeAfter = 0
        GoTo L35
L34:
        inRangeAfter = 1
L35:
        If inRangeAfter = 0 Then
            result = StringDecoder.Decrypt("", 61702)
            GoTo L37
        End If
        ' Output is the shifted character followed by remainderOut rendered with a decoded format
        ' pattern.
        result = Chr(charCode) & Format(remainderOut, StringDecoder.Decrypt("", 61384))
        GoTo L37
L36:
        gateG = mixed
        GoTo L5
L37:
        Return result

    End Function

End Class
