Public Class clsPublication
    ''' <summary>
    ''' The publication's key, passed to the export procedures as @Sbkey.
    ''' </summary>
    Public SBKey As Integer
End Class
