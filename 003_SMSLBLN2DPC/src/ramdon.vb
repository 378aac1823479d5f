''' <summary>
''' Declares two sealed classes, each holding a shared field of its own type, which starts as
''' Nothing.
''' </summary>
Friend NotInheritable Class LeftContext
    Friend Shared Instance As LeftContext

End Class

Friend NotInheritable Class RightContext

    Public Shared Instance As RightContext

End Class
