''' <summary>
''' Displays a caller-supplied message with a progress bar that cycles on a timer. Load sets the
''' counter, bar range and timer from DataTables values, each tick advances the counter and wraps
''' it, and closing stops the timer.
''' </summary>
Public Class frmWaitLicenceNP

    Dim lngPrg As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "props"
    ''' <summary>
    ''' Read only once, at Load, so it must be set before the form is shown.
    ''' </summary>
    Public Property WaitText() As String = ""
    'Code z formularza
    Private Sub frmWaitLicenceNP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lngPrg = DataTables.GetIntValue(0)
        WaitTimer.Interval = DataTables.GetIntValue(40)
        WaitProgress.Minimum = DataTables.GetIntValue(0)
        WaitProgress.Maximum = DataTables.GetIntValue(149)
        WaitProgress.Value = DataTables.GetIntValue(0)
        WaitLabel.Text = WaitText
        WaitTimer.Enabled = DataTables.GetIntValue(2) <> 0
        WaitTimer.Start()
    End Sub
    Private Sub tmrWaitLicence_Tick(sender As Object, e As EventArgs) Handles WaitTimer.Tick
        lngPrg += DataTables.GetIntValue(2)
        ' Uses the same value as Maximum, so the bar's Value stays in range and restarts at the
        ' start value.
        If lngPrg > DataTables.GetIntValue(149) Then
            lngPrg = DataTables.GetIntValue(0)
        End If
        WaitProgress.Value = lngPrg
        ' Lets pending window messages run while the tick handler is active.
        Application.DoEvents()
    End Sub

    Private Sub frmWaitLicenceNP_FormClosing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        WaitTimer.Stop()
    End Sub
#End Region
End Class
