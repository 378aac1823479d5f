Namespace Global.L_Classes
    ''' <summary>
    ''' Empty public class in the L_Classes namespace, with no members.
    ''' </summary>
    Public Class ProductTypeEnum
    End Class
End Namespace
