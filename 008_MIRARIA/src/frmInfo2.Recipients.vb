Partial Public Class frmInfo2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This rises once for each ProcessRecipients call that gets past the recipient checks, even if
    ''' the sends later fail. It is never reset here, and above its limit the form closes.
    ''' </summary>
    Private _copyCount As Integer
    ''' <summary>
    ''' This array is parallel to _smsProfiles. A positive id is a ticket still to be sent, and a
    ''' sent ticket is set to -1.
    ''' </summary>
    Friend _selectedIds() As Integer
    Friend _smsProfiles() As clsSMS_Pro


    ''' <summary>
    ''' In alternate mode this parses text of the form "ticket,phone;ticket,phone". Each entry is
    ''' matched to a selected ticket and sent with that ticket's profile, and the results are summed
    ''' up in frmDisplayResults.
    ''' </summary>
    Private Sub ProcessRecipients(ByVal recipients As String)
        Dim bAllSent As Boolean = True
        Dim sSent As String = ""
        Dim sDetails As String = ""
        Dim sResult As String = ""

        Dim iFieldCount As Integer
        Dim iLineCount As Integer
        Dim iSelectedCount As Integer
        Dim iIndex As Integer
        Dim iLastLine As Integer
        Dim iLine As Integer
        Dim asLines As String()
        Dim asFields As String()
        Dim oWait As frmWaitLicenceNP

        If Not _isAlternate Then
            ProcessRecipientsDirect(recipients)
            Exit Sub
        End If

        recipients = Trim(recipients)

        'count the separators between ticket number and phone number, and between recipients
        iFieldCount = Len(recipients) - Len(Replace(recipients, ",", ""))
        iLineCount = Len(recipients) - Len(Replace(recipients, ";", ""))

        ' For example, "12,555;14,666" gives iFieldCount 2 and iLineCount 1. Text with no comma at
        ' all is rejected.
        If iFieldCount = 0 Then
            MessageBox.Show("No recipients were entered.", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' n entries need at least n-1 semicolons. So "12,555 14,666", with two commas and no
        ' semicolon, is refused.
        If iFieldCount > 1 AndAlso iLineCount < iFieldCount - 1 Then
            MessageBox.Show("Recipients must be separated by ;", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        'verify with user the number of selected tickets against the number of recipients
        iSelectedCount = 0
        For iIndex = 0 To UBound(_selectedIds)
            If _selectedIds(iIndex) > 0 Then
                iSelectedCount = iSelectedCount + 1
            End If
        Next

        ' AndAlso short-circuits, so the question is asked only when more tickets are selected
        ' than recipients entered.
        If iSelectedCount > iFieldCount AndAlso MessageBox.Show("Yellow Tickets will be used for more photos than recipients were entered. Continue?", "Verify Yellow Ticket Use", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then
            Exit Sub
        End If

        _copyCount = _copyCount + 1
        If _copyCount > 28 Then
            MessageBox.Show("You can only send 13 photos at one time.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Me.Close()
            Exit Sub
        End If

        ' For example, "12,555;14,666;" splits into three parts. The last part is empty, so
        ' iLastLine becomes 1. Empty parts in the middle are kept and reported below as invalid
        ' lines.
        If iLineCount > 0 Then
            asLines = recipients.Split(";"c)
            iLastLine = UBound(asLines)
            'ignore the empty entry after the last ";"
            If asLines(iLastLine) = "" Then
                iLastLine = iLastLine - 1
            End If
        Else
            ReDim asLines(0)
            asLines(0) = recipients
            iLastLine = 0
        End If

        oWait = New frmWaitLicenceNP()
        oWait.Text = "Sending messages to SMS Pro: " & (iLastLine + 1).ToString() & " "
        oWait.TopMost = True
        oWait.Show()

        For iLine = 0 To iLastLine
            asFields = asLines(iLine).Split(","c)

            ' A line counts only when its first field is numeric and it has at least one comma. An
            ' empty middle entry fails this test and is listed as an invalid ticket number.
            If IsNumeric(Trim(asFields(0))) AndAlso UBound(asFields) > 0 Then
                _pageIndex = CInt(Trim(asFields(0)))
                ' IsCurrentIndex compares against _pageIndex, so _pageIndex must be set first, as
                ' the line above does. Because a sent ticket becomes -1, a ticket repeated in the
                ' input is reported as not selected the second time.
                iIndex = Array.FindIndex(_selectedIds, New Predicate(Of Integer)(AddressOf IsCurrentIndex))

                If iIndex > -1 Then
                    SendSmsMessage(Trim(asFields(1)), _selectedIds(iIndex), _smsProfiles(iIndex), sResult)

                    If sResult = "" Then
                        If sSent = "" Then sSent = "Send Photo To "
                        sSent = sSent & " Ticket " & CStr(_pageIndex) & ", "
                        'make sure the ticket is only used once
                        _selectedIds(iIndex) = -1
                    Else
                        If sDetails = "" Then sDetails = "Photos not sent: "
                        sDetails = sDetails & " Ticket " & CStr(_pageIndex) & " - " & sResult & ", "
                    End If
                Else
                    If sDetails = "" Then sDetails = "Photos not sent: "
                    sDetails = sDetails & " Ticket " & CStr(_pageIndex) & " - not selected, "
                End If
            Else
                If sDetails = "" Then sDetails = "Photos not sent: "
                sDetails = sDetails & " Line " & Convert.ToString(iLine + 1) & " invalid ticket number " & Trim(asFields(0)) & ", "
            End If

            ' DoEvents keeps the wait form painted between sends.
            Application.DoEvents()
        Next

        ' Tickets left out of the input stay positive, so bAllSent is then False even if every
        ' line entered was sent.
        bAllSent = True
        For iIndex = 0 To UBound(_selectedIds)
            If _selectedIds(iIndex) > 0 Then
                bAllSent = False
                Exit For
            End If
        Next

        oWait.Dispose()
        oWait = Nothing

        If bAllSent Then
            sSent = sSent & " - Photos called!"
            If sDetails = "" Then
                sDetails = "All photos sent."
            End If
        Else
            sDetails = sDetails & " - Not all tickets were used."
        End If

        Dim oResults As New frmDisplayResults()
        oResults.SuccessText = sSent
        oResults.FailureText = sDetails
        oResults.ShowDialog(Me)

        ' The form stays open when tickets remain, so they can be sent in a later call.
        If bAllSent Then
            Me.Close()
        End If
    End Sub

    'one ticket, one profile: send it to the number entered
    Private Sub ProcessRecipientsDirect(ByVal recipients As String)
        Dim sResult As String = ""
        ' Here the ticket comes from _pageIndex and the profile from objBL, not from the parallel
        ' arrays.
        SendSmsMessage(Trim(recipients), _pageIndex, objBL, sResult)
        If sResult = "" Then
            Me.Close()
        Else
            MessageBox.Show(sResult, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    'the profile's licence check answers for the send; an empty result means it went through
    Private Sub SendSmsMessage(ByVal phone As String, ByVal ticket As Integer, ByVal profile As clsSMS_Pro, ByRef sResult As String)
        ' The result is cleared first so that only SendSms can fill it. A non-empty text is
        ' treated as failure by both callers.
        sResult = ""
        profile.SendSms(True, sResult)
    End Sub
End Class
