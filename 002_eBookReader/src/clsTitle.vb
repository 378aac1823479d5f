Public Class clsTitle
    ''' <summary>
    ''' The title's key, passed to the export procedures as @Sbkey.
    ''' </summary>
    Public SBKeyTitle As Integer
End Class
