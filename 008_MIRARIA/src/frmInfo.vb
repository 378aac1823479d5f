' Sets up an information dialog that switches between a read-only mode and an editable mode, and
' holds helpers for scaling fonts, naming the Windows version and launching a shell command.
' BuildLayout first checks that the two code arrays have the same length. It then sets the labels,
' field box and source box from the private flag, prefix and page source, and finally resets dVal
' and the window caption. ValidateValue later reads dVal and the active form to decide whether to
' store a new value or show a message. All shown text comes from CipherStrings.Decrypt and all
' numeric settings from DataTables lookups.
Partial Public Class frmInfo
    Inherits System.Windows.Forms.Form

    Public dVal As Double
    Public sWhat As String
    Public sBoxCodeIsWhere As String
    Private _boxIndexes As Integer()
    Private _codePrefix As String
    Private _isEnabled As Boolean
    Private _pageSource As String
    Private _proBoxes As clsSMS_Pro()

    Private Sub BuildLayout(ByVal sender As Object, ByVal e As EventArgs)

        ' ApplyLayout runs before the length check, so the layout is applied even when a mismatch
        ' stops the rest of this method.
        ApplyLayout()

        ' Both code lists must have the same number of entries
        If _boxIndexes IsNot Nothing Then
            ' UBound compares last indexes, so arrays of equal length pass; _proBoxes must not be
            ' Nothing whenever _boxIndexes is set, because UBound is called on both.
            If UBound(_boxIndexes) <> UBound(_proBoxes) Then
                MessageBox.Show(CipherStrings.Decrypt("", 60368), CipherStrings.Decrypt("", 57814), MessageBoxButtons.OK, CType(DataTables.GetIntValue(37), MessageBoxIcon))
                ' Leaving here skips ResetControls, so the controls keep their previous state and
                ' SendButton is not disabled.
                Exit Sub
            End If
        End If

        ResetControls()
        SendButton.Enabled = False

        ' The enabled mode shows the prefix and makes the field read-only and left-aligned, with
        ' its font size taken from float entry 11; the other mode makes it editable and centred,
        ' with float entry 7.
        If _isEnabled Then
            LocationLabel.Text = sBoxCodeIsWhere
            PrefixLabel.Enabled = True
            PrefixLabel.Text = CipherStrings.Decrypt("", 62174) & _codePrefix
            OpenButton.Enabled = False
            ModeLabel.Text = CipherStrings.Decrypt("", 62762)
            FieldBox.ReadOnly = True
            FieldBox.Font = New Font(CipherStrings.Decrypt("", 63312), DataTables.GetFloatValue(11), FontStyle.Bold)
            FieldBox.TextAlign = HorizontalAlignment.Left
            SourceBox.Text = _pageSource
        Else
            LocationLabel.Text = sBoxCodeIsWhere
            PrefixLabel.Enabled = False
            OpenButton.Enabled = False
            ModeLabel.Text = CipherStrings.Decrypt("", 60795)
            FieldBox.ReadOnly = False
            FieldBox.Font = New Font(CipherStrings.Decrypt("", 63312), DataTables.GetFloatValue(7), FontStyle.Bold)
            FieldBox.TextAlign = HorizontalAlignment.Center
            ' VB treats Nothing as an empty string here, so an empty or missing page source leaves
            ' the earlier SourceBox text in place; the enabled mode always overwrites it.
            If _pageSource <> "" Then
                SourceBox.Text = _pageSource
            End If
        End If

        SelectorCheck.Enabled = False
        ' dVal is reset to double entry 3, one of the two values that make ValidateValue show its
        ' message.
        dVal = DataTables.GetDoubleValue(3)
        Me.Text = CipherStrings.Decrypt("", 60561) & sWhat
        Me.Refresh()
        FieldBox.Text = ""

    End Sub

    ' Scales the fonts of all child controls by the given factor
    Private Sub ScaleControlFonts(ByRef parent As Control, ByVal factor As Single)

        ' Only leaf controls are rescaled, and containers are recursed into, so a container keeps
        ' its own font; for example, factor 1.5 turns a 10-point leaf font into 15 points. Errors
        ' are ignored for each control and for the whole walk.
        Try
            For Each child As Control In parent.Controls
                If child.Controls.Count > 0 Then
                    ScaleControlFonts(child, factor)
                Else
                    Try
                        If child.Font IsNot Nothing Then
                            child.Font = New Font(child.Font.FontFamily, child.Font.Size * factor, child.Font.Style)
                        End If
                    Catch ex As Exception
                    End Try
                End If
            Next
        Catch ex As Exception
        End Try

    End Sub

    ' Determines the name of the running Windows version
    Private Function TryGetPlatformName(ByRef name As String) As Boolean

        Dim platform As PlatformID
        Dim osInfo As OperatingSystem

        ' name is cleared first, so any path that finds nothing returns False with an empty name.
        name = ""

        Try
            osInfo = Environment.OSVersion
            platform = osInfo.Platform

            Select Case platform

                Case PlatformID.Win32Windows

                    ' On the Win32Windows platform the minor version picks the name; a minor
                    ' version that matches no case leaves name empty.
                    Select Case osInfo.Version.Minor
                        Case 0
                            name = CipherStrings.Decrypt("", 62187)
                        ' This case value is looked up at run time, and the branch splits further
                        ' on the text of the revision number.
                        Case DataTables.GetIntValue(28)
                            If osInfo.Version.Revision.ToString() = CipherStrings.Decrypt("", 60719) Then
                                name = CipherStrings.Decrypt("", 61592)
                            Else
                                name = CipherStrings.Decrypt("", 61712)
                            End If
                        Case DataTables.GetIntValue(43)
                            name = CipherStrings.Decrypt("", 62055)
                    End Select

                Case PlatformID.Win32NT

                    ' On NT the major version selects a family and the minor version a member; an
                    ' unknown minor under major 5, 6 or 10 gives a fixed prefix followed by the
                    ' full Version.ToString text.
                    Select Case osInfo.Version.Major
                        Case 3
                            name = CipherStrings.Decrypt("", 61492)
                        Case 4
                            name = CipherStrings.Decrypt("", 62446)
                        Case 5
                            If osInfo.Version.Minor = 0 Then
                                name = CipherStrings.Decrypt("", 63069)
                            ElseIf osInfo.Version.Minor = 1 Then
                                name = CipherStrings.Decrypt("", 59090)
                            ElseIf osInfo.Version.Minor = 2 Then
                                name = CipherStrings.Decrypt("", 61567)
                            Else
                                name = CipherStrings.Decrypt("", 61347) & osInfo.Version.ToString()
                            End If
                        Case 6
                            If osInfo.Version.Minor = 0 Then
                                name = CipherStrings.Decrypt("", 62032)
                            ElseIf osInfo.Version.Minor = 1 Then
                                name = CipherStrings.Decrypt("", 58100)
                            ElseIf osInfo.Version.Minor = 2 Then
                                name = CipherStrings.Decrypt("", 60514)
                            ElseIf osInfo.Version.Minor = 3 Then
                                name = CipherStrings.Decrypt("", 62705)
                            Else
                                name = CipherStrings.Decrypt("", 61347) & osInfo.Version.ToString()
                            End If
                        Case 10
                            If osInfo.Version.Minor = 0 Then
                                name = CipherStrings.Decrypt("", 62959)
                            Else
                                name = CipherStrings.Decrypt("", 61347) & osInfo.Version.ToString()
                            End If
                            ' Major 10 returns True here, while the other branches reach the
                            ' emptiness check below.
                            Return True
                    End Select

            End Select

            osInfo = Nothing
            ' An unrecognised platform or major version leaves name empty and so returns False.
            Return name <> ""

        Catch ex As Exception
            Return False
        End Try

    End Function

    Private Sub ValidateValue(ByVal sender As Object, ByVal e As EventArgs)

        ' While this form is active, dVal takes double entry 4; otherwise the message appears only
        ' if dVal still equals entry 3 or entry 5. Or evaluates both comparisons.
        If Form.ActiveForm Is Me Then
            dVal = DataTables.GetDoubleValue(4)
        ElseIf dVal = DataTables.GetDoubleValue(3) Or dVal = DataTables.GetDoubleValue(5) Then
            MsgBox(CipherStrings.Decrypt("", 57761), CType(DataTables.GetIntValue(39), MsgBoxStyle), CipherStrings.Decrypt("", 63588))
        End If

    End Sub

    ' Builds the command line from its parts and starts it
    Private Function ExecuteCommand(ByVal command As String, Optional ByVal arguments As String = "", Optional ByVal extra As String = "") As Boolean

        Dim result As Boolean = True
        Dim commandLine As String = command

        ' The prefix is added unless the trimmed leading characters (their count comes from int
        ' entry 1) already equal it, so a command that already has the prefix does not get it
        ' twice.
        If Trim(Strings.Left(commandLine, DataTables.GetIntValue(1))) <> CipherStrings.Decrypt("", 63452) Then
            commandLine = CipherStrings.Decrypt("", 63452) & commandLine
        End If

        If arguments <> "" Then
            commandLine = commandLine & CipherStrings.Decrypt("", 61308) & arguments
        End If

        If extra <> "" Then
            ' The joiner placed before extra depends on whether arguments were appended; a second
            ' fixed text and then extra follow.
            commandLine = commandLine & CStr(IIf(arguments = "", CipherStrings.Decrypt("", 57809), CipherStrings.Decrypt("", 61777)))
            commandLine = commandLine & CipherStrings.Decrypt("", 58544) & extra
        End If

        Try
            ' Shell returns without waiting for the process, so True means the command started,
            ' not that it finished.
            Shell(commandLine, AppWinStyle.NormalFocus)
        Catch ex As Exception
            result = False
        End Try

        Return result

    End Function

End Class
