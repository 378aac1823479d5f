''' <summary>
''' A wait dialog whose PollTimer ticks drive a looping progress display. Each tick advances a
''' counter by one and wraps it back once it reaches the limit given through ProgressValue, so a
''' limit of 3 shows 1, 2, 3, 1 and so on. Each tick also writes a fixed status message and calls
''' DoEvents to pump pending messages. Assigning AllowCancel stops the timer whatever value is
''' given, and CancelButton records a cancel flag.
''' </summary>
Public Class frmWait

    Private lIncrement As Integer = 0
    Private lOuter As Integer = 0
    Private sStatusText As String = ""

    Private bCancel As Boolean = False

    Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        bCancel = True
    End Sub

    Private Sub PollTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PollTimer.Tick

        If lIncrement >= lOuter Then
            lIncrement = 0

        End If

        lIncrement = lIncrement + 1

        Me.StatusLabel.Text = "Loading previous eBooks..."
        Me.ProgressIndicator.Maximum = lOuter
        Me.ProgressIndicator.Value = lIncrement

        Application.DoEvents()
    End Sub

    Friend WriteOnly Property AllowCancel() As Boolean
        Set(ByVal value As Boolean)
            PollTimer.Enabled = False
        End Set
    End Property

    Friend WriteOnly Property ProgressValue() As Integer
        Set(ByVal value As Integer)
            lOuter = value
        End Set
    End Property

    Friend Property StatusText() As String
        Get
            Return sStatusText
        End Get
        Set(ByVal value As String)
            sStatusText = value
        End Set
    End Property
End Class
