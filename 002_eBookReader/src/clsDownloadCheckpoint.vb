''' <summary>
''' Declares an empty public class with no fields, methods or handlers.
''' </summary>
Public Class clsDownloadCheckpoint
End Class
