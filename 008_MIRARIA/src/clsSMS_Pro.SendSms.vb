' Works out a status code for the caller by first setting four boolean fields, each taken from a
' stored value when StateGate reports it set, and otherwise probed through SmsGateway or SmsSender
' against TargetName. The first and third of these decide whether ErrorReporter2 verification and
' a ResponsePrompter step run, and that step can end the method early. Later branches either
' return at once in silent mode, issue CommandSender or NotificationSender calls over members such
' as SourceName and TargetName, ask for confirmation through MessageDisplay, or hand the result
' over to ReplySender. sMsg is passed by reference, so callers see the message set on the failing
' paths and anything the helpers write into it.
Option Strict On
Option Explicit On

Partial Public Class clsSMS_Pro

    ''' <summary>
    ''' Every return value comes from ConstantDecoder or from ReplySender. When bIsSilent is set, no
    ''' dialog, progress display or command is issued.
    ''' </summary>
    Public Function SendSms(ByVal bIsSilent As Boolean, ByRef sMsg As String) As Long
        Dim bCheckOne As Boolean
        Dim bCheckTwo As Boolean
        Dim bDoneOne As Boolean
        Dim bDoneTwo As Boolean
        Dim lResult As Long
        Dim iAnswer As Integer
        Dim sChoice As String

        ' Each field prefers its stored value, so a fresh probe happens only when the gate is not
        ' set. The two probes per helper differ only in the boolean built from GetIntValue(0) or
        ' GetIntValue(2).
        If StateGate.IsSet(_localMachineReadFlag) Then
            _flagOne = FlagReader.Read(_localMachineReadFlag)
        Else
            _flagOne = SmsGateway.Check(Me, TextAppender.Append(StringDecoder.Decrypt("", 60395), TargetName), ConstantDecoder.GetIntValue(0) <> 0)
        End If

        If StateGate.IsSet(_localMachineWriteFlag) Then
            _flagTwo = FlagReader.Read(_localMachineWriteFlag)
        Else
            _flagTwo = SmsGateway.Check(Me, TextAppender.Append(StringDecoder.Decrypt("", 60395), TargetName), ConstantDecoder.GetIntValue(2) <> 0)
        End If

        If StateGate.IsSet(_currentUserReadFlag) Then
            _flagThree = FlagReader.Read(_currentUserReadFlag)
        Else
            _flagThree = SmsSender.Check(Me, TextAppender.Append(StringDecoder.Decrypt("", 60395), TargetName), ConstantDecoder.GetIntValue(0) <> 0)
        End If

        If StateGate.IsSet(_currentUserWriteFlag) Then
            _flagFour = FlagReader.Read(_currentUserWriteFlag)
        Else
            _flagFour = SmsSender.Check(Me, TextAppender.Append(StringDecoder.Decrypt("", 60395), TargetName), ConstantDecoder.GetIntValue(2) <> 0)
        End If

        ' This returns before any reset, verification or prompt when both the third and first
        ' results compare equal to GetIntValue(0).
        If If(_flagThree, 1, 0) = ConstantDecoder.GetIntValue(0) And If(_flagOne, 1, 0) = ConstantDecoder.GetIntValue(0) Then
            sMsg = StringDecoder.Decrypt("", 63192)
            Return ConstantDecoder.GetIntValue(22)
        End If

        ' A BackupFile that compares unequal to the empty string triggers SessionReset before any
        ' verification.
        If StringUtility.Compare(BackupFile, "", ConstantDecoder.GetIntValue(0) <> 0) <> 0 Then
            SessionReset.Reset(Me)
        End If

        ' bCheckOne and bCheckTwo stay False unless the matching field allowed a Verify call.
        ' Verify also receives sMsg by reference.
        If _flagOne Then
            bCheckOne = ErrorReporter2.Verify(Me, StringDecoder.Decrypt("", 58863), sMsg)
        End If

        If _flagThree Then
            bCheckTwo = ErrorReporter2.Verify(Me, StringDecoder.Decrypt("", 59204), sMsg)
        End If

        ' The prompt result is read three ways. One value marks the step done, another ends the
        ' whole method with the same status as the early exit above, and any other value leaves it
        ' not done. Prompt uses the same decrypted key that Verify used.
        If bCheckOne Then
            lResult = ResponsePrompter.Prompt(Me, StringDecoder.Decrypt("", 58863), sMsg)
            If lResult = ConstantDecoder.GetIntValue(24) Then
                bDoneOne = ConstantDecoder.GetIntValue(2) <> 0
            ElseIf lResult = ConstantDecoder.GetIntValue(22) Then
                Return ConstantDecoder.GetIntValue(22)
            Else
                bDoneOne = ConstantDecoder.GetIntValue(0) <> 0
            End If
        End If

        If bCheckTwo Then
            lResult = ResponsePrompter.Prompt(Me, StringDecoder.Decrypt("", 59204), sMsg)
            If lResult = ConstantDecoder.GetIntValue(24) Then
                bDoneTwo = ConstantDecoder.GetIntValue(2) <> 0
            ElseIf lResult = ConstantDecoder.GetIntValue(22) Then
                Return ConstantDecoder.GetIntValue(22)
            Else
                bDoneTwo = ConstantDecoder.GetIntValue(0) <> 0
            End If
        End If

        ' In silent mode the outcome depends only on whether either prompt step completed. The
        ' later branches are never reached.
        If bIsSilent Then
            If bDoneTwo Or bDoneOne Then
                Return ConstantDecoder.GetIntValue(24)
            End If
            Return ConstantDecoder.GetIntValue(25)
        End If

        ' A completed first step wins over everything below, so no commands are sent for it.
        If bDoneOne Then
            Return ConstantDecoder.GetIntValue(24)
        End If

        ' Only this completed-second-step branch sends all six members, StatusText and BackupFile
        ' included, and in the order written. It returns the same status whether or not the
        ' commands were sent.
        If bDoneTwo Then
            If _flagTwo Then
                CommandSender.Send(Me, TextAppender.Append(StringDecoder.Decrypt("", 60395), SourceName))
                CommandSender.Send(Me, TextAppender.Append(StringDecoder.Decrypt("", 60395), TargetName))
                CommandSender.Send(Me, TextAppender.Append(StringDecoder.Decrypt("", 60395), OutputText))
                CommandSender.Send(Me, TextAppender.Append(StringDecoder.Decrypt("", 60395), ErrorText))
                CommandSender.Send(Me, TextAppender.Append(StringDecoder.Decrypt("", 60395), StatusText))
                CommandSender.Send(Me, TextAppender.Append(StringDecoder.Decrypt("", 60395), BackupFile))
            End If
            Return ConstantDecoder.GetIntValue(24)
        End If

        ' This is reached when the first verification passed but its prompt did not complete. With
        ' _flagTwo set it returns without any dialog.
        If bCheckOne Then
            If _flagTwo Then
                Return ConstantDecoder.GetIntValue(25)
            End If

            ProgressShower.Show(ProgressSource.GetCursor())

            ' The suppress flag forces the answer that proceeds, so neither dialog is shown.
            If _suppressRegistryWarningFlag Then
                iAnswer = ConstantDecoder.GetIntValue(7)
            Else
                ' sChoice is one of two texts, chosen by whether FormatSpec compares equal to a
                ' fixed string. It is placed twice into the array at the positions that
                ' GetIntValue returns.
                sChoice = Normalizer.ToText(TextComposer.Choose(StringUtility.Compare(FormatSpec, StringDecoder.Decrypt("", 61406), ConstantDecoder.GetIntValue(0) <> 0) = ConstantDecoder.GetIntValue(0), StringDecoder.Decrypt("", 57501), StringDecoder.Decrypt("", 59967)))
                Dim sParts(ConstantDecoder.GetIntValue(6) - 1) As String
                sParts(ConstantDecoder.GetIntValue(0)) = StringDecoder.Decrypt("", 60979)
                sParts(ConstantDecoder.GetIntValue(2)) = sChoice
                sParts(ConstantDecoder.GetIntValue(3)) = StringDecoder.Decrypt("", 59415)
                sParts(ConstantDecoder.GetIntValue(4)) = sChoice
                sParts(ConstantDecoder.GetIntValue(5)) = StringDecoder.Decrypt("", 62863)
                ' The return value of this first dialog is discarded. Only the answer to the
                ' second dialog below is kept in iAnswer.
                MessageDisplay.Show(ArrayJoiner.Join(sParts), CType(ConstantDecoder.GetIntValue(26), MsgBoxStyle), StringDecoder.Decrypt("", 60517))
                iAnswer = CInt(MessageDisplay.Show(StringCombiner.Combine(StringDecoder.Decrypt("", 63050), sChoice, StringDecoder.Decrypt("", 61517)), CType(ConstantDecoder.GetIntValue(27), MsgBoxStyle), StringDecoder.Decrypt("", 60517)))
            End If

            ' A proceeding answer sends four notifications, leaving out StatusText and BackupFile,
            ' and then returns.
            If iAnswer = ConstantDecoder.GetIntValue(7) Then
                NotificationSender.Notify(Me, TextAppender.Append(StringDecoder.Decrypt("", 60395), SourceName))
                NotificationSender.Notify(Me, TextAppender.Append(StringDecoder.Decrypt("", 60395), TargetName))
                NotificationSender.Notify(Me, TextAppender.Append(StringDecoder.Decrypt("", 60395), OutputText))
                NotificationSender.Notify(Me, TextAppender.Append(StringDecoder.Decrypt("", 60395), ErrorText))
                Return ConstantDecoder.GetIntValue(25)
            End If

            ' Any other answer sets a message and returns the same status as the early exits.
            sMsg = StringDecoder.Decrypt("", 63018)
            Return ConstantDecoder.GetIntValue(22)
        End If

        ' This is reached when the second verification passed but its prompt did not complete. The
        ' four commands are sent only when _flagTwo is set.
        If bCheckTwo Then
            If _flagTwo Then
                CommandSender.Send(Me, TextAppender.Append(StringDecoder.Decrypt("", 60395), SourceName))
                CommandSender.Send(Me, TextAppender.Append(StringDecoder.Decrypt("", 60395), TargetName))
                CommandSender.Send(Me, TextAppender.Append(StringDecoder.Decrypt("", 60395), OutputText))
                CommandSender.Send(Me, TextAppender.Append(StringDecoder.Decrypt("", 60395), ErrorText))
            End If
            Return ConstantDecoder.GetIntValue(25)
        End If

        ' Beyond this point neither verification passed. With _flagTwo set, ReplySender supplies
        ' the result, using the first key.
        If _flagTwo Then
            Return ReplySender.Send(Me, StringDecoder.Decrypt("", 58863), sMsg)
        End If

        ' Without _flagFour, the user confirmation below is never offered.
        If Not _flagFour Then
            sMsg = StringDecoder.Decrypt("", 58099)
            Return ConstantDecoder.GetIntValue(22)
        End If

        ' The confirmation works like the one above but uses fixed texts, and a proceeding answer
        ' passes the second key to ReplySender.
        ProgressShower.Show(ProgressSource.GetCursor())

        If _suppressRegistryWarningFlag Then
            iAnswer = ConstantDecoder.GetIntValue(7)
        Else
            MessageDisplay.Show(StringDecoder.Decrypt("", 58033), CType(ConstantDecoder.GetIntValue(26), MsgBoxStyle), StringDecoder.Decrypt("", 60517))
            iAnswer = CInt(MessageDisplay.Show(StringDecoder.Decrypt("", 57969), CType(ConstantDecoder.GetIntValue(27), MsgBoxStyle), StringDecoder.Decrypt("", 60517)))
        End If

        If iAnswer = ConstantDecoder.GetIntValue(7) Then
            Return ReplySender.Send(Me, StringDecoder.Decrypt("", 59204), sMsg)
        End If

        sMsg = StringDecoder.Decrypt("", 63018)
        Return ConstantDecoder.GetIntValue(22)
    End Function

End Class
