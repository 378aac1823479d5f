''' <summary>
''' Windows form subclass that adds no controls, fields or event handlers.
''' </summary>
Public Class frmSplashScreen
    Inherits System.Windows.Forms.Form
End Class
