''' <summary>
''' Holds licence details in auto-properties set by callers; ProductName is declared Shadows, so it
''' hides the inherited member of that name.
''' </summary>
Public NotInheritable Class frmNagScreen

    Dim BackColour1(), BackColour2() As Integer

    Dim strVerb1 As String
    Dim strVerb2 As String
    Dim strVerb3 As String
    Dim strVerb4 As String

    Friend Property Licensee As String
    Friend Property LicenceKey As String
    Friend Shadows Property ProductName As String
    Friend Property ExpiryText As String

End Class
