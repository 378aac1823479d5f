''' <summary>
''' Exposes wait text through a property backed by sWaitText; the counter i starts at zero.
''' </summary>
Public Class frmWaitLicenceNP

    Dim i As Integer
    Dim sWaitText As String

    Public Property WaitText() As String
        Get
            Return sWaitText
        End Get
        Set(ByVal value As String)
            sWaitText = value
        End Set
    End Property

End Class
