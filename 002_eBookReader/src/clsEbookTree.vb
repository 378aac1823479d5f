Namespace Global.eBookTreeClass
    ''' <summary>
    ''' Empty public class in the eBookTreeClass namespace, with no members.
    ''' </summary>
    Public Class clsEbookTree
    End Class
End Namespace
