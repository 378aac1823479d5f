Partial Public Class frmInfo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts calls to ProcessEntries that get past both the login check and the empty-password
    ''' check. Nothing shown ever resets it, so once it exceeds the limit read from ConstantDecoder,
    ''' every later call shows the warning and closes the form through FormCloser.cvl.
    ''' </summary>
    Private _attemptCount As Integer

    ''' <summary>
    ''' Checks the login, then sends each positive entry of _boxIndexes through
    ''' InstanceHolder187.emf. Each result string is sorted into one of three outcomes: stop the
    ''' run, count an error and go on, or print a label. Progress text goes into txtResultMsg, and
    ''' summaries collect in Sendresult and Failresult. At the end the boxes still left are listed
    ''' in Label8 and in a modal frmDisplayResults, and the form closes only when none are left.
    ''' </summary>
    Private Sub ProcessEntries()

        Dim inLoginName As String = txtLoginName.Text

        Dim inPassword As String = txtPassword.Text

        Dim inMessageText As String = ""

        Dim inToNumber As String = ""

        Dim Trigger As Boolean = False

        ' The form active at entry is the owner of every message box here. It is cleared to
        ' Nothing only at the very end.
        Dim f As System.Windows.Forms.Form = Form.ActiveForm

        Dim Sendresult As String = ""

        Dim Failresult As String = ""

        Dim ResultsMsg As String

        Dim result As String

        Dim printResult As String

        Dim EndArray As Integer

        Dim errorCount As Integer

        Try

            f.TopMost = False
            Label8.Image = SystemIcons.Information.ToBitmap()
            Label8.ForeColor = SystemColors.ControlText
            Label8.Refresh()

            ' The login name is written back to the text box only when eln returns True. On False,
            ' inMessageText is shown as the error and nothing is sent.
            If InstanceHolder178.eln(Me, inLoginName, inMessageText) Then
                txtLoginName.Text = inLoginName
            Else
                MessageBox.Show(f, inMessageText, StringDecoder.Decrypt("", 59857), MessageBoxButtons.OK, CType(ConstantDecoder.GetIntValue(8), MessageBoxIcon))
                Return
            End If

            If inPassword = "" Then
                MessageBox.Show(f, StringDecoder.Decrypt("", 61661), StringDecoder.Decrypt("", 60231), MessageBoxButtons.OK, CType(ConstantDecoder.GetIntValue(8), MessageBoxIcon))
                Return
            End If

            ' The count rises only after both checks pass, so a rejected login or an empty
            ' password does not use up an attempt.
            _attemptCount += 1

            If _attemptCount > ConstantDecoder.GetIntValue(140) Then
                MessageBox.Show(f, StringDecoder.Decrypt("", 62462), StringDecoder.Decrypt("", 62143), MessageBoxButtons.OK, CType(ConstantDecoder.GetIntValue(37), MessageBoxIcon))
                FormCloser.cvl(Me)
                Return
            End If

            Me.Cursor = Cursors.WaitCursor
            cmdCancel.Enabled = True
            txtResultMsg.ForeColor = Color.Green
            txtResultMsg.Text = StringDecoder.Decrypt("", 60849)
            ' WaitSeconds pumps the message loop while it waits. This lets txtResultMsg repaint
            ' and lets cmdCancel, enabled just above, receive clicks between steps.
            frmInfo2.WaitSeconds(ConstantDecoder.GetFloatValue(14))

            ' The ping outcome only changes the text and turns the colour orange. The send loop
            ' below runs either way, and inMessageText is reused to carry the ping error.
            If frmInfo2.TryPing(StringDecoder.Decrypt("", 62280), inMessageText) Then
                txtResultMsg.Text &= StringDecoder.Decrypt("", 57472)
            Else
                txtResultMsg.Text &= StringDecoder.Decrypt("", 62318) & inMessageText & StringDecoder.Decrypt("", 63123)
                txtResultMsg.ForeColor = Color.Orange
            End If

            frmInfo2.WaitSeconds(ConstantDecoder.GetFloatValue(14))
            txtResultMsg.Text &= StringDecoder.Decrypt("", 60101)
            frmInfo2.WaitSeconds(ConstantDecoder.GetFloatValue(14))

            ' _boxIndexes and _proBoxes are parallel arrays read with the same counter. Only
            ' positive entries are sent, and a box that prints is set to -1 so later calls skip
            ' it.
            EndArray = _boxIndexes.GetUpperBound(0)
            errorCount = 0

            For counter As Integer = 0 To EndArray

                If _boxIndexes(counter) > 0 Then

                    txtResultMsg.Text &= StringDecoder.Decrypt("", 59976) & _boxIndexes(counter) & StringDecoder.Decrypt("", 59389)

                    ' The box being processed is stored in the shared field before emf is called.
                    _currentNumber = _boxIndexes(counter)

                    inToNumber = NumberTextFormatter.cft(_proBoxes(counter))

                    result = ""
                    result = InstanceHolder187.emf(Me, _serviceKey, inLoginName, inToNumber, inPassword, False)

                    ' When cnf matches result against the first text, the send is treated as
                    ' failed. Three prefix tests then pick a message, and each one abandons the
                    ' rest of the run. If no prefix matches, the box is counted as an error and
                    ' the loop goes on.
                    If StringEqualityChecker.cnf(result, StringDecoder.Decrypt("", 59354)) Then

                        ' Trigger records that at least one box failed, and it picks the closing
                        ' text after the loop.
                        Trigger = True

                        If StringStartsChecker.cpz(result, StringDecoder.Decrypt("", 61320)) Then

                            txtResultMsg.Text &= StringDecoder.Decrypt("", 58549) & _boxIndexes(counter) & StringDecoder.Decrypt("", 63419)
                            frmInfo2.WaitSeconds(ConstantDecoder.GetFloatValue(14))
                            MessageBox.Show(f, StringDecoder.Decrypt("", 57522) & _boxIndexes(counter) & StringDecoder.Decrypt("", 62865), StringDecoder.Decrypt("", 58128), MessageBoxButtons.OK, CType(ConstantDecoder.GetIntValue(8), MessageBoxIcon))
                            txtResultMsg.ForeColor = Color.Red
                            txtResultMsg.Text &= StringDecoder.Decrypt("", 62125) & _boxIndexes(counter) & StringDecoder.Decrypt("", 58942) & result & StringDecoder.Decrypt("", 63502)

                            If Failresult = "" Then
                                Failresult = StringDecoder.Decrypt("", 59942)
                            End If

                            ' The scan starts at counter, so the failing box is listed along with
                            ' every later positive box. For example, with boxes 3, 0, 5, 7 and a
                            ' failure at counter 0, the list holds 3, 5 and 7.
                            For remaining As Integer = counter To EndArray
                                If _boxIndexes(remaining) > 0 Then Failresult &= StringDecoder.Decrypt("", 59690) & _boxIndexes(remaining) & StringDecoder.Decrypt("", 62819)
                            Next remaining

                            ' Leaving the loop keeps the current box and all later boxes positive.
                            ' They then appear in _codePrefix below and can be sent again on a
                            ' later call.
                            Exit For

                        End If

                        ' This branch is handled like the first prefix, but a different suffix is
                        ' added for each listed box.
                        If StringStartsChecker.cpz(result, StringDecoder.Decrypt("", 63279)) Then

                            txtResultMsg.Text &= StringDecoder.Decrypt("", 58549) & _boxIndexes(counter) & StringDecoder.Decrypt("", 63419)
                            frmInfo2.WaitSeconds(ConstantDecoder.GetFloatValue(14))
                            MessageBox.Show(f, StringDecoder.Decrypt("", 58118) & result & StringDecoder.Decrypt("", 57519) & _boxIndexes(counter) & StringDecoder.Decrypt("", 62865), StringDecoder.Decrypt("", 58128), MessageBoxButtons.OK, CType(ConstantDecoder.GetIntValue(8), MessageBoxIcon))
                            txtResultMsg.ForeColor = Color.Red
                            txtResultMsg.Text &= StringDecoder.Decrypt("", 62125) & _boxIndexes(counter) & StringDecoder.Decrypt("", 58942) & result & StringDecoder.Decrypt("", 63502)

                            If Failresult = "" Then
                                Failresult = StringDecoder.Decrypt("", 59942)
                            End If

                            For remaining As Integer = counter To EndArray
                                If _boxIndexes(remaining) > 0 Then Failresult &= StringDecoder.Decrypt("", 59690) & _boxIndexes(remaining) & StringDecoder.Decrypt("", 58267)
                            Next remaining

                            Exit For

                        End If

                        ' This prefix gets its own message and caption, and again stops the run
                        ' and lists the remaining boxes.
                        If StringStartsChecker.cpz(result, StringDecoder.Decrypt("", 63405)) Then

                            txtResultMsg.Text &= StringDecoder.Decrypt("", 60343) & _boxIndexes(counter) & StringDecoder.Decrypt("", 63419)
                            frmInfo2.WaitSeconds(ConstantDecoder.GetFloatValue(14))
                            MessageBox.Show(f, StringDecoder.Decrypt("", 58443) & result & StringDecoder.Decrypt("", 57519) & _boxIndexes(counter) & StringDecoder.Decrypt("", 58347), StringDecoder.Decrypt("", 63295), MessageBoxButtons.OK, CType(ConstantDecoder.GetIntValue(8), MessageBoxIcon))
                            txtResultMsg.ForeColor = Color.Red
                            txtResultMsg.Text &= StringDecoder.Decrypt("", 62125) & _boxIndexes(counter) & StringDecoder.Decrypt("", 58942) & result & StringDecoder.Decrypt("", 63502)

                            If Failresult = "" Then
                                Failresult = StringDecoder.Decrypt("", 59942)
                            End If

                            For remaining As Integer = counter To EndArray
                                If _boxIndexes(remaining) > 0 Then Failresult &= StringDecoder.Decrypt("", 59690) & _boxIndexes(remaining) & StringDecoder.Decrypt("", 57757)
                            Next remaining

                            Exit For

                        End If

                        ' When no prefix matched, the failure is counted in errorCount and the
                        ' loop continues. The box keeps its positive value.
                        txtResultMsg.Text &= StringDecoder.Decrypt("", 62084) & _boxIndexes(counter) & StringDecoder.Decrypt("", 63419)
                        frmInfo2.WaitSeconds(ConstantDecoder.GetFloatValue(14))
                        errorCount += 1
                        txtResultMsg.Text &= StringDecoder.Decrypt("", 63156) & _boxIndexes(counter) & StringDecoder.Decrypt("", 62339) & result & StringDecoder.Decrypt("", 57954)

                        If Failresult = "" Then
                            Failresult = StringDecoder.Decrypt("", 59942)
                        End If

                        ' Only this box is added, together with the raw result, because later
                        ' boxes are still going to be tried.
                        Failresult = Failresult & StringDecoder.Decrypt("", 59690) & _boxIndexes(counter) & StringDecoder.Decrypt("", 61325) & result & StringDecoder.Decrypt("", 63123)

                    Else

                        ' A match with this text is the success case: the result is turned into a
                        ' label file and printed.
                        If StringEqualityChecker.cnf(result, StringDecoder.Decrypt("", 63331)) Then

                            txtResultMsg.Text &= StringDecoder.Decrypt("", 62387) & _boxIndexes(counter) & StringDecoder.Decrypt("", 63419)
                            frmInfo2.WaitSeconds(ConstantDecoder.GetFloatValue(14))
                            ' The printer path is built from txtLabelFile.Text by cjl and cjn, so
                            ' the text box has to be filled before emj is called.
                            txtLabelFile.Text = StringPadder.cmv(result, ConstantDecoder.GetIntValue(75))

                            ' printResult is cleared so that any failure text shown below comes
                            ' only from this print call.
                            printResult = ""

                            If LabelPrinter.emj(Me, PathBuilder.cjn(StringConverter.cjl(txtLabelFile.Text)), _boxIndexes(counter), _proBoxes(counter), printResult) Then

                                txtResultMsg.Text &= StringDecoder.Decrypt("", 60618) & _boxIndexes(counter) & StringDecoder.Decrypt("", 63502)

                                If Sendresult = "" Then
                                    Sendresult = StringDecoder.Decrypt("", 61233)
                                End If

                                Sendresult &= StringDecoder.Decrypt("", 59690) & _boxIndexes(counter) & StringDecoder.Decrypt("", 62294)
                                ' Setting the box to -1 removes it from later loops and from the
                                ' list of boxes that remain.
                                _boxIndexes(counter) = -1

                            Else

                                ' A print failure counts as an error, but the loop goes on to the
                                ' next box.
                                errorCount += 1
                                Trigger = True
                                txtResultMsg.Text &= StringDecoder.Decrypt("", 59177) & _boxIndexes(counter) & StringDecoder.Decrypt("", 62339) & printResult & StringDecoder.Decrypt("", 63502)

                                If Failresult = "" Then
                                    Failresult = StringDecoder.Decrypt("", 59942)
                                End If

                                Failresult = Failresult & StringDecoder.Decrypt("", 59690) & _boxIndexes(counter) & StringDecoder.Decrypt("", 61325) & printResult & StringDecoder.Decrypt("", 63123)

                            End If

                        Else

                            ' Any other result stops the run, just like the prefix cases above.
                            txtResultMsg.Text &= StringDecoder.Decrypt("", 59143) & _boxIndexes(counter) & StringDecoder.Decrypt("", 63419)
                            frmInfo2.WaitSeconds(ConstantDecoder.GetFloatValue(14))
                            MessageBox.Show(f, StringDecoder.Decrypt("", 58572) & _boxIndexes(counter) & StringDecoder.Decrypt("", 62865), StringDecoder.Decrypt("", 60997), MessageBoxButtons.OK, CType(ConstantDecoder.GetIntValue(8), MessageBoxIcon))
                            txtResultMsg.ForeColor = Color.Red
                            Trigger = True
                            txtResultMsg.Text &= StringDecoder.Decrypt("", 62125) & _boxIndexes(counter) & StringDecoder.Decrypt("", 61027) & result & StringDecoder.Decrypt("", 61121)

                            If Failresult = "" Then
                                Failresult = StringDecoder.Decrypt("", 59942)
                            End If

                            For remaining As Integer = counter To EndArray
                                If _boxIndexes(remaining) > 0 Then Failresult &= StringDecoder.Decrypt("", 59690) & _boxIndexes(remaining) & StringDecoder.Decrypt("", 58432)
                            Next remaining

                            Exit For

                        End If

                    End If

                    ' counter + 1 counts the array slots visited so far, skipped zero slots
                    ' included. With counter 2, an errorCount of 1 gives orange and an errorCount
                    ' of 3 gives red. Branches that stop the run never reach this point; they set
                    ' red themselves.
                    If errorCount = 0 Then
                        txtResultMsg.ForeColor = Color.Green
                    ElseIf errorCount < counter + 1 Then
                        txtResultMsg.ForeColor = Color.Orange
                    Else
                        txtResultMsg.ForeColor = Color.Red
                    End If

                    frmInfo2.WaitSeconds(ConstantDecoder.GetFloatValue(14))
                    ' The caret moves to the end and the box scrolls there, so the line added last
                    ' is visible.
                    txtResultMsg.SelectionStart = Len(txtResultMsg.Text)
                    txtResultMsg.SelectionLength = 0
                    txtResultMsg.ScrollToCaret()
                    txtResultMsg.Refresh()
                    frmInfo2.WaitSeconds(ConstantDecoder.GetFloatValue(0))

                End If

            Next counter

            Me.Cursor = Cursors.Default
            cmdCancel.Enabled = False

            ' When no failure was flagged, Failresult still gets a default text if it is empty, so
            ' frmDisplayResults always has something in both parts.
            If Trigger Then
                txtResultMsg.Text &= StringDecoder.Decrypt("", 60829)
                Failresult = Failresult & StringDecoder.Decrypt("", 62589)
            Else
                txtResultMsg.Text &= StringDecoder.Decrypt("", 58635)
                Sendresult = Sendresult & StringDecoder.Decrypt("", 59087)

                If Failresult = "" Then
                    Failresult = StringDecoder.Decrypt("", 61525)
                End If
            End If

            frmInfo2.WaitSeconds(ConstantDecoder.GetFloatValue(14))
            txtResultMsg.SelectionStart = Len(txtResultMsg.Text)
            txtResultMsg.SelectionLength = 0
            txtResultMsg.ScrollToCaret()
            txtResultMsg.Refresh()
            frmInfo2.WaitSeconds(ConstantDecoder.GetFloatValue(14))

        Catch ex As Exception

            ' An exception from any step above lands here. The cursor and cancel button are reset
            ' the same way as on a normal finish, and every box not yet printed stays positive.
            Me.Cursor = Cursors.Default
            cmdCancel.Enabled = False
            txtResultMsg.ForeColor = Color.Red
            Trigger = True
            txtResultMsg.Text &= StringDecoder.Decrypt("", 62640) & ex.Message & StringDecoder.Decrypt("", 60889)
            MessageBox.Show(f, ex.Message & StringDecoder.Decrypt("", 62717), StringDecoder.Decrypt("", 62738), MessageBoxButtons.OK, CType(ConstantDecoder.GetIntValue(8), MessageBoxIcon))

        End Try

        ' This step runs on both the normal path and the exception path. It rebuilds the list of
        ' boxes that are still pending.
        ResultsMsg = ""
        _codePrefix = ""

        For counter As Integer = 0 To _boxIndexes.GetUpperBound(0)

            If _boxIndexes(counter) > 0 Then
                _codePrefix &= _boxIndexes(counter) & StringDecoder.Decrypt("", 62248)
            End If

        Next counter

        ' An empty list means no positive box is left. It is shown with the error icon and leads
        ' to the form closing below.
        If _codePrefix = "" Then
            ResultsMsg = StringDecoder.Decrypt("", 63420)
            Label8.Image = SystemIcons.Error.ToBitmap()
            Label8.ForeColor = Color.Red
        Else
            ' The last two characters are dropped, which is where the separator added after the
            ' final id sits. That separator and this count must stay the same length, or part of
            ' the last id or part of the separator is left.
            ResultsMsg = _codePrefix.Remove(Len(_codePrefix) - 2, 2)
            Label8.Image = SystemIcons.Information.ToBitmap()
            Label8.ForeColor = Color.Green
        End If

        Label8.Text = StringDecoder.Decrypt("", 63296) & ResultsMsg

        Dim resultsForm As New frmDisplayResults()
        resultsForm.SuccessText = Sendresult
        resultsForm.FailureText = Failresult
        resultsForm.ShowDialog(Me)

        f = Nothing

        ' The form stays open while any box remains, so the user can retry. _attemptCount limits
        ' how many times.
        If _codePrefix = "" Then
            Me.Close()
        End If

    End Sub

End Class
