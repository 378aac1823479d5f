Partial Public Class frmInfo2
    Inherits Form

    ''' <summary>
    ''' Used only by TryExtractValue: when it holds exactly one character and _pageIndex is above
    ''' zero, gw.clj(_sourceText, _pageIndex) supplies the text the code's prefix must match,
    ''' instead of sExpected. Len of Nothing is 0, so a Nothing value also falls back to sExpected.
    ''' </summary>
    Friend _sourceText As String
    ''' <summary>
    ''' Must be greater than zero for _sourceText to be used in TryExtractValue; zero or below means
    ''' sExpected is used.
    ''' </summary>
    Friend _pageIndex As Integer

    ''' <summary>
    ''' Walks the control tree depth first and scales the font only of controls with no children, so
    ''' a container keeps its own font size. For example, a scale of 1.25 turns a 9 pt label inside
    ''' a panel into 11.25 pt. A failure on one control is swallowed by the inner Try and the loop
    ''' goes on. An exception from the loop itself is swallowed by the outer Try and ends this level
    ''' early.
    ''' </summary>
    Private Sub ScaleChildControls(ByRef ctlParent As Control, ByVal sScale As Single)
        Try

            For Each ctl As Control In ctlParent.Controls
                'scale the children of containers, the font of everything else
                If ctl.Controls.Count > 0 Then
                    ' A container with zero children takes the Else branch, so an empty panel has
                    ' its own font scaled like any leaf.
                    ScaleChildControls(ctl, sScale)
                Else
                    Try
                        If ctl.Font IsNot Nothing Then
                            ' Family and style are kept and only the size is multiplied. A scale
                            ' of zero or below gives a size that Font rejects with an
                            ' ArgumentException; the empty Catch leaves the old font in place.
                            ctl.Font = New Font(ctl.Font.FontFamily, ctl.Font.Size * sScale, ctl.Font.Style)
                        End If

                    Catch ex As Exception
                    End Try
                End If
            Next
        Catch ex As Exception
        End Try

    End Sub


    ''' <summary>
    ''' Clears OSinfo first, then picks a name from Environment.OSVersion by platform, then major
    ''' and minor version, with each name coming from CipherStrings.Decrypt. Any platform or version
    ''' with no case leaves OSinfo empty, and the result is False. An exception also returns False.
    ''' </summary>
    Private Function TryGetOsName(ByRef OSinfo As String) As Boolean

        OSinfo = ""

        '## Get OS information
        Dim OSver As OperatingSystem

        Try
            OSver = Environment.OSVersion

            Select Case (OSver.Platform)
                Case PlatformID.Win32Windows

                    ' On the Win32Windows platform only minors 0, 10 and 90 give a name; any other
                    ' minor leaves OSinfo empty.
                    Select Case OSver.Version.Minor
                        Case 0
                            OSinfo = CipherStrings.Decrypt("", 61512)
                        Case 10
                            ' Minor 10 is split further by comparing the revision number, as text,
                            ' with a decrypted value.
                            If OSver.Version.Revision.ToString() = CipherStrings.Decrypt("", 61216) Then
                                OSinfo = CipherStrings.Decrypt("", 62449)
                            Else
                                OSinfo = CipherStrings.Decrypt("", 57361)
                            End If
                        Case 90
                            OSinfo = CipherStrings.Decrypt("", 60254)
                    End Select

                Case PlatformID.Win32NT

                    ' On Win32NT, majors other than 3, 4, 5, 6 and 10 leave OSinfo empty, so the
                    ' function returns False.
                    Select Case (OSver.Version.Major)
                        Case 3
                            OSinfo = CipherStrings.Decrypt("", 60863)

                        Case 4
                            OSinfo = CipherStrings.Decrypt("", 57683)

                        Case 5
                            Select Case OSver.Version.Minor
                                Case 0
                                    OSinfo = CipherStrings.Decrypt("", 58702)
                                Case 1
                                    OSinfo = CipherStrings.Decrypt("", 59508)
                                Case 2
                                    OSinfo = CipherStrings.Decrypt("", 59205)
                                Case Else
                                    ' An unlisted 5.x minor gets a decrypted lead-in followed by
                                    ' the full version text, so it still produces a non-empty
                                    ' result.
                                    OSinfo = CipherStrings.Decrypt("", 61255) & OSver.Version.ToString()
                            End Select

                        Case 6
                            Select Case OSver.Version.Minor
                                Case 0
                                    OSinfo = CipherStrings.Decrypt("", 59265)
                                Case 1
                                    OSinfo = CipherStrings.Decrypt("", 62655)
                                Case 2
                                    OSinfo = CipherStrings.Decrypt("", 57456)
                                Case 3
                                    OSinfo = CipherStrings.Decrypt("", 58311)
                                Case Else
                                    OSinfo = CipherStrings.Decrypt("", 61255) & OSver.Version.ToString()
                            End Select

                        Case 10
                            Select Case OSver.Version.Minor
                                Case 0
                                    OSinfo = CipherStrings.Decrypt("", 60262)
                                Case Else
                                    OSinfo = CipherStrings.Decrypt("", 61255) & OSver.Version.ToString()
                            End Select
                            ' Major 10 returns True at once, without the emptiness check at the
                            ' end that every other branch goes through.
                            Return True
                    End Select

            End Select

            OSver = Nothing
            ' Success means a name was set.
            Return OSinfo <> ""
        Catch ex As Exception
            Return False
        End Try


    End Function

    ''' <summary>
    ''' dVal is form state, not declared here. While this form is the active form, dVal is reset to
    ''' DataTables.GetDoubleValue(4). Otherwise the help box appears only when dVal equals table
    ''' value 3 or 5. Or evaluates both comparisons.
    ''' </summary>
    Private Sub HandleModeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Form.ActiveForm Is Me Then
            dVal = DataTables.GetDoubleValue(4)
        ElseIf dVal = DataTables.GetDoubleValue(3) Or dVal = DataTables.GetDoubleValue(5) Then
            MsgBox("This option uses the total number of fields on the label to determine the location of the fields and the number of characters they can store.", MsgBoxStyle.Information, "Help")
        End If


    End Sub

    ''' <summary>
    ''' Builds one command line and starts it with Shell. First a decrypted prefix is added unless
    ''' the text already begins with it. Then sArgs is appended behind one separator. Then, when
    ''' sSection is given, it is appended behind a connector that depends on whether arguments were
    ''' present. The function returns False only when Shell throws. Shell does not wait, so a
    ''' launched program that later fails still counts as True.
    ''' </summary>
    Private Function TryOpenFile(ByVal sFile As String, Optional ByVal sArgs As String = "", Optional ByVal sSection As String = "") As Boolean

        Dim bResult As Boolean = True
        Dim sCommand As String = sFile

        ' Strings.Left returns the whole string when it is shorter than the count, and Trim drops
        ' spaces before the comparison.
        If Trim(Strings.Left(sCommand, DataTables.GetIntValue(1))) <> CipherStrings.Decrypt("", 59739) Then
            sCommand = CipherStrings.Decrypt("", 59739) & sCommand
        End If

        If sArgs <> "" Then
            sCommand = sCommand & CipherStrings.Decrypt("", 62152) & sArgs
        End If

        If sSection <> "" Then
            ' IIf evaluates both Decrypt calls every time; only the chosen text is appended.
            sCommand = sCommand & CStr(IIf(sArgs = "", CipherStrings.Decrypt("", 62523), CipherStrings.Decrypt("", 62528)))
            sCommand = sCommand & CipherStrings.Decrypt("", 62662) & sSection
        End If

        Try
            Shell(sCommand, AppWinStyle.NormalFocus)
        Catch ex As Exception
            bResult = False
        End Try

        Return bResult

    End Function

    ''' <summary>
    ''' Checks an entered code and returns True with sError cleared, or False with a message. Empty
    ''' input fails at once. Otherwise two substitutions are written back into the caller's sInput.
    ''' The result is then encoded, its length is checked, and each character is checked against an
    ''' allowed set. The formatted value's leading part must equal the expected text, and its
    ''' trailing part of the same length must pass PhoneValidator.cmz.
    ''' </summary>
    Private Function TryExtractValue(ByVal sExpected As String, ByRef sInput As String, ByVal sPrefix As String, ByRef sError As String) As Boolean

        Dim bValid As Boolean
        Dim sCode As String
        Dim sAllowed As String
        Dim sChar As String
        Dim sBadChars As String
        Dim sFormatted As String
        Dim sCompare As String
        ' The loop bound from DataTables.GetIntValue(140) is converted to Short, so it must stay
        ' below 32768.
        Dim iPos As Short

        If sInput = "" Then
            sError = CipherStrings.Decrypt("", 61571)
            Return False
        End If

        ' sInput is ByRef, so these replacements change the caller's text as well as the value
        ' checked here.
        If InStr(sInput, CipherStrings.Decrypt("", 63687)) > 0 Then
            sInput = Replace(sInput, CipherStrings.Decrypt("", 63687), CipherStrings.Decrypt("", 57905))
        End If

        If InStr(sInput, CipherStrings.Decrypt("", 57752)) > 0 Then
            sInput = Replace(sInput, CipherStrings.Decrypt("", 57752), CipherStrings.Decrypt("", 62360))
        End If

        sAllowed = CipherStrings.Decrypt("", 61703)
        ' One decrypted substring is removed only from the copy being encoded; sInput keeps it.
        ' The copy goes through TextCodecA.cjf and then TextCodecC.cjj.
        sCode = TextCodecC.cjj(TextCodecA.cjf(Replace(sInput, CipherStrings.Decrypt("", 63421), "")))
        bValid = True
        sError = ""

        ' If the value StringHelper.cjb gives for the encoded code does not match the table value,
        ' no character check is made and the generic error at the Else branch is used.
        If StringHelper.cjb(sCode) = DataTables.GetIntValue(20) Then

            'collect every character that is not allowed
            sBadChars = ""
            ' Positions past the end of sCode give an empty sChar. InStr finds an empty string at
            ' position 1, so those positions count as allowed. A repeated bad character is listed
            ' once for each time it occurs.
            For iPos = 1 To DataTables.GetIntValue(140)
                sChar = Mid(sCode, iPos, 1)
                If InStr(sAllowed, sChar) = 0 Then
                    bValid = False
                    sBadChars = sBadChars & sChar
                End If
            Next

            If bValid Then
                sFormatted = gp.ckv(CipherStrings.Decrypt("", 62280), sPrefix, sCode)

                ' And does not short-circuit; both conditions are evaluated.
                If Len(_sourceText) = 1 And _pageIndex > 0 Then
                    sCompare = gw.clj(_sourceText, _pageIndex)
                Else
                    sCompare = sExpected
                End If

                ' sFormatted must be at least DataTables.GetIntValue(5) characters long, or
                ' Substring throws an ArgumentOutOfRangeException that this method does not catch.
                If sFormatted.Substring(0, DataTables.GetIntValue(5)) <> sCompare Then
                    bValid = False
                    sError = CipherStrings.Decrypt("", 63048)
                ElseIf Not PhoneValidator.cmz(sFormatted.Substring(Len(sFormatted) - DataTables.GetIntValue(5), DataTables.GetIntValue(5))) Then
                    bValid = False
                    sError = CipherStrings.Decrypt("", 57977)
                End If
            Else
                ' The collected bad characters are placed between two decrypted pieces of text.
                sError = CipherStrings.Decrypt("", 60243) & sBadChars & CipherStrings.Decrypt("", 61927)
            End If

        Else
            bValid = False
            sError = CipherStrings.Decrypt("", 59822)
        End If

        Return bValid

    End Function

End Class
