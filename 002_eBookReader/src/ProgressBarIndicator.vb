' Adapts a WinForms ProgressBar to the IProgressIndicator interface from the extractors namespace.
' Both Value and Maximum read and write the wrapped bar directly, with no state of their own.
Imports Gma.CodeCloud.Controls.TextAnalyses.Extractors

Friend Class ProgressBarIndicator
    Implements IProgressIndicator
    Sub New(ByVal progressBar As System.Windows.Forms.ProgressBar)
        _progressBar = progressBar
    End Sub
    Private ReadOnly _progressBar As ProgressBar
    Public Property Value() As Integer Implements IProgressIndicator.Value
        Get
            Return _progressBar.Value
        End Get
        Set(ByVal value As Integer)
            ' The bar throws ArgumentOutOfRangeException if value lies outside its Minimum to
            ' Maximum range, so callers should set Maximum before Value.
            _progressBar.Value = value
        End Set
    End Property

    Public Overridable Property Maximum() As Integer Implements IProgressIndicator.Maximum
        Get
            Return _progressBar.Maximum
        End Get
        Set(ByVal value As Integer)
            _progressBar.Maximum = value
        End Set
    End Property

End Class
