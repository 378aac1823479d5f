Namespace Global.L_Classes
    ''' <summary>
    ''' Form subclass in L_Classes that adds no controls, fields or handlers.
    ''' </summary>
    Public Class frmPanelDisplay
        Inherits System.Windows.Forms.Form
    End Class
End Namespace
