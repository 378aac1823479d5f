''' <summary>
''' Holds one frmSplashScreen reference, shared across the program through a Shared field.
''' </summary>
Public Class clsSplashScreen
    Public Shared SplashForm As frmSplashScreen
End Class
