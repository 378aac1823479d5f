Imports Microsoft.VisualBasic.CompilerServices

' The single calls behind the library's string, number and message helpers.
Friend NotInheritable Class TextAppender
    ''' <summary>
    ''' String.Concat treats Nothing as empty, so Append(Nothing, "ab") is "ab". Join forwards here.
    ''' </summary>
    Friend Shared Function Append(ByVal first As String, ByVal second As String) As String
        Return String.Concat(first, second)
    End Function
    Friend Shared Function Join(ByVal first As String, ByVal second As String) As String
        Return Append(first, second)
    End Function
End Class

Friend NotInheritable Class StringCombiner
    ''' <summary>
    ''' Nothing parts count as empty: Combine("a", Nothing, "c") is "ac".
    ''' </summary>
    Friend Shared Function Combine(ByVal first As String, ByVal second As String, ByVal third As String) As String
        Return String.Concat(first, second, third)
    End Function
End Class

Friend NotInheritable Class ArrayJoiner
    ''' <summary>
    ''' Nothing elements count as empty, but a Nothing array throws ArgumentNullException.
    ''' </summary>
    Friend Shared Function Join(ByVal parts() As String) As String
        Return String.Concat(parts)
    End Function
End Class

Friend NotInheritable Class gp
    ''' <summary>
    ''' Fills {0} and {1} in format. For example, ckv("{0}-{1}", 3, "x") is "3-x". A {2} placeholder
    ''' throws FormatException, and a Nothing format throws ArgumentNullException.
    ''' </summary>
    Friend Shared Function ckv(ByVal format As String, ByVal first As Object, ByVal second As Object) As String
        Return String.Format(format, first, second)
    End Function
End Class

Friend NotInheritable Class gw
    ''' <summary>
    ''' Joins the two values' text rather than adding them, so clj(1, 2) is "12", not 3.
    ''' </summary>
    Friend Shared Function clj(ByVal first As Object, ByVal second As Object) As String
        Return String.Concat(first, second)
    End Function
End Class

Friend NotInheritable Class TextMeasure
    ''' <summary>
    ''' Len gives 0 for Nothing, where s.Length would throw.
    ''' </summary>
    Friend Shared Function Measure(ByVal s As String) As Integer
        Return Len(s)
    End Function
End Class

Friend NotInheritable Class StringHelper
    ''' <summary>
    ''' Same result as TextMeasure.Measure: Len, which is 0 for Nothing.
    ''' </summary>
    Friend Shared Function cjb(ByVal s As String) As Integer
        Return Len(s)
    End Function
End Class

Friend NotInheritable Class StringSlicer
    ''' <summary>
    ''' start is zero-based, unlike Mid. Slice("abcdef", 2, 3) is "cde". A start or length that runs
    ''' past the end throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend Shared Function Slice(ByVal s As String, ByVal start As Integer, ByVal length As Integer) As String
        Return s.Substring(start, length)
    End Function
End Class

Friend NotInheritable Class StringPadder
    ''' <summary>
    ''' Everything from the zero-based start: Tail("abc", 1) is "bc". A start equal to the length
    ''' gives "", and anything beyond it throws.
    ''' </summary>
    Friend Shared Function Tail(ByVal s As String, ByVal start As Integer) As String
        Return s.Substring(start)
    End Function
    Friend Shared Function cmv(ByVal s As String, ByVal start As Integer) As String
        Return Tail(s, start)
    End Function
End Class

Friend NotInheritable Class TextPadder
    ''' <summary>
    ''' Adds c on the left until the text is width long, so Pad("7", 3, "0"c) is "007". Text already
    ''' width long or longer comes back unchanged.
    ''' </summary>
    Friend Shared Function Pad(ByVal s As String, ByVal width As Integer, ByVal c As Char) As String
        Return s.PadLeft(width, c)
    End Function
End Class

Friend NotInheritable Class TextCodecB
    Friend Shared Function Apply(ByVal s As String, ByVal length As Integer) As String
        ' Strings.Left gives the whole string when length exceeds it and "" for Nothing. A
        ' negative length throws ArgumentException.
        Return Strings.Left(s, length)
    End Function
End Class

Friend NotInheritable Class TextCodecA
    Friend Shared Function Apply(ByVal s As String) As String
        ' Trim strips spaces at both ends but not tabs or line breaks. It turns Nothing into "".
        ' cjf forwards here.
        Return Trim(s)
    End Function
    Friend Shared Function cjf(ByVal s As String) As String
        Return Apply(s)
    End Function
End Class

Friend NotInheritable Class TextCodecC
    Friend Shared Function Apply(ByVal s As String) As String
        ' Upper-cases the whole string; cjj forwards here.
        Return UCase(s)
    End Function
    Friend Shared Function cjj(ByVal s As String) As String
        Return Apply(s)
    End Function
End Class

Friend NotInheritable Class StringConverter
    Friend Shared Function Apply(ByVal s As String) As String
        ' Gives the same result as TextCodecA: Trim at both ends, with Nothing becoming "".
        Return Trim(s)
    End Function
    Friend Shared Function cjl(ByVal s As String) As String
        Return Apply(s)
    End Function
End Class

Friend NotInheritable Class PathBuilder
    ''' <summary>
    ''' Upper-cases the text; Apply and cjn both forward here.
    ''' </summary>
    Friend Shared Function Build(ByVal s As String) As String
        Return UCase(s)
    End Function
    Friend Shared Function Apply(ByVal s As String) As String
        Return Build(s)
    End Function
    Friend Shared Function cjn(ByVal s As String) As String
        Return Build(s)
    End Function
End Class

Friend NotInheritable Class TextSearch
    ''' <summary>
    ''' Gives a zero-based position, or -1 when value is absent. For example, Find("abc", "c") is 2.
    ''' An empty value gives 0.
    ''' </summary>
    Friend Shared Function Find(ByVal s As String, ByVal value As String) As Integer
        Return s.IndexOf(value)
    End Function
End Class

Friend NotInheritable Class StringStartsChecker
    Friend Shared Function Check(ByVal s As String, ByVal value As String) As Boolean
        ' An empty value always gives True. cpz forwards here.
        Return s.StartsWith(value)
    End Function
    Friend Shared Function cpz(ByVal s As String, ByVal value As String) As Boolean
        Return Check(s, value)
    End Function
End Class

Friend NotInheritable Class StringEqualityChecker
    Friend Shared Function cnf(ByVal s As String, ByVal value As String) As Boolean
        ' An ordinal, case-sensitive test in which Nothing equals only Nothing. Visual Basic's =
        ' operator, by contrast, treats Nothing as "".
        Return String.Equals(s, value)
    End Function
End Class

' Visual Basic's own comparison of two strings, as = and <> use it.
Friend NotInheritable Class StringUtility
    ''' <summary>
    ''' The result is below, at or above zero. Nothing counts as "". With textCompare True, case is
    ''' ignored, so Compare("a", "A", True) is 0.
    ''' </summary>
    Friend Shared Function Compare(ByVal left As String, ByVal right As String, ByVal textCompare As Boolean) As Integer
        Return Operators.CompareString(left, right, textCompare)
    End Function
End Class

Friend NotInheritable Class Normalizer
    Friend Shared Function ToText(ByVal value As Object) As String
        ' Converts by Visual Basic's CStr rules, so 12 becomes "12".
        Return CStr(value)
    End Function
End Class

Friend NotInheritable Class NumberTextFormatter
    ''' <summary>
    ''' Gives the profile's Product unchanged; cft forwards here. A Nothing profile throws
    ''' NullReferenceException.
    ''' </summary>
    Friend Shared Function Format(ByVal profile As clsSMS_Pro) As String
        Return profile.Product
    End Function
    Friend Shared Function cft(ByVal profile As clsSMS_Pro) As String
        Return Format(profile)
    End Function
End Class

Friend NotInheritable Class TextComposer
    Friend Shared Function Choose(ByVal condition As Boolean, ByVal whenTrue As Object, ByVal whenFalse As Object) As Object
        ' Both branch values are computed before the call, whichever one is chosen. The result is
        ' Object, so callers must convert it.
        Return IIf(condition, whenTrue, whenFalse)
    End Function
End Class

Friend NotInheritable Class PhoneValidator
    Friend Shared Function cmz(ByVal s As String) As Boolean
        ' IsNumeric accepts signs, decimal points and exponents, not only digits, so "-4.5" gives
        ' True.
        Return IsNumeric(s)
    End Function
End Class

Friend NotInheritable Class StateGate
    Friend Shared Function IsSet(ByVal flag As Boolean?) As Boolean
        ' False for Nothing, which is the guard to check before calling FlagReader.Read.
        Return flag.HasValue
    End Function
End Class

Friend NotInheritable Class FlagReader
    Friend Shared Function Read(ByVal flag As Boolean?) As Boolean
        ' Throws InvalidOperationException when the flag is Nothing.
        Return flag.Value
    End Function
End Class

Friend NotInheritable Class MessageBoxHelper
    Friend Shared Function Show(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
        ' Shown with no owner window; it returns the button the user clicked. ShowMessage forwards
        ' here.
        Return MessageBox.Show(text, caption, buttons, icon)
    End Function
    Friend Shared Function ShowMessage(ByVal text As String, ByVal caption As String, ByVal buttons As MessageBoxButtons, ByVal icon As MessageBoxIcon) As DialogResult
        Return Show(text, caption, buttons, icon)
    End Function
End Class

Friend NotInheritable Class MessageDisplay
    Friend Shared Function Show(ByVal prompt As String, ByVal style As MsgBoxStyle, ByVal title As String) As MsgBoxResult
        ' style combines the button and icon flags into one value. ShowMessage forwards here.
        Return MsgBox(prompt, style, title)
    End Function
    Friend Shared Function ShowMessage(ByVal prompt As String, ByVal style As MsgBoxStyle, ByVal title As String) As MsgBoxResult
        Return Show(prompt, style, title)
    End Function
End Class

