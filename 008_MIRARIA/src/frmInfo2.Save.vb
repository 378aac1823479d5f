Imports System.Net.NetworkInformation

Partial Public Class frmInfo2
    Inherits Form

    ''' <summary>
    ''' This flag chooses the mode in BuildLayout, ProcessRecipients, the side click handlers and
    ''' OnSaveClicked. It must be set before the layout is built.
    ''' </summary>
    Friend _isAlternate As Boolean

    Private Sub OnSaveClicked(ByVal sender As Object, ByVal e As EventArgs)
        ' The empty test runs before Trim. A box holding only spaces gets past it and reaches the
        ' checks below as an empty code.
        If txtblgno.Text = "" Then
            If _isAlternate Then
                MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            Return
        End If

        Dim code As String = Trim(txtblgno.Text)

        If code.StartsWith("") Then
            MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        If _isAlternate Then
            If code.StartsWith("") Then
                SaveEntry(code)
            Else
                MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        ElseIf _pageIndex > 0 Then
            If code.StartsWith("") Then
                MessageBox.Show("", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                SaveEntry(code)
            End If
        Else
            MessageBox.Show("" & _pageIndex.ToString() & "", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub SaveEntry(ByVal code As String)
        Throw MissingCode.Fail("SaveEntry")
    End Sub

    ''' <summary>
    ''' This is the predicate for Array.FindIndex. It reads the shared _pageIndex, so that field
    ''' must be set before the search.
    ''' </summary>
    Private Function IsCurrentIndex(ByVal ctrId As Integer) As Boolean
        Return (ctrId = _pageIndex)
    End Function

    ''' <summary>
    ''' This busy-waits while pumping messages, comparing elapsed milliseconds with Second given in
    ''' seconds. For example, 0.5 loops until 500 ms have passed, and zero or a negative value
    ''' returns at once. Because DoEvents runs other event handlers, clicks can be processed during
    ''' the wait.
    ''' </summary>
    Friend Shared Sub WaitSeconds(ByVal Second As Single)
        Dim elapsed As Single
        Dim currentTime As DateTime
        Dim difTime As TimeSpan
        Dim startTime As DateTime = DateTime.Now
        While elapsed / 1000 < Second
            Application.DoEvents()
            currentTime = DateTime.Now
            difTime = currentTime.Subtract(startTime)
            elapsed = CSng(difTime.TotalMilliseconds)
        End While
    End Sub

    ''' <summary>
    ''' This pings with a 1000 ms timeout and returns True only when the status is Success.
    ''' Otherwise errormsg receives the status name, or the exception message when Send throws.
    ''' </summary>
    Friend Shared Function TryPing(ByVal nameOrAddress As String, ByRef errormsg As String) As Boolean
        Dim pingable As Boolean
        Try
            errormsg = ""
            Dim pinger As New Ping()
            Dim mypingreply As PingReply = pinger.Send(nameOrAddress, 1000)
            pinger.Dispose()

            If mypingreply.Status = IPStatus.Success Then
                pingable = True
                Return pingable
            End If
            errormsg = mypingreply.Status.ToString()
            pingable = False
        Catch ex As Exception
            pingable = False
            errormsg = ex.Message
        End Try
        Return pingable
    End Function

End Class
