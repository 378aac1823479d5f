' Declares events that carry title or author filter text, or a request to clear the filter.
Partial Public Class QuickFindForReader

    Public Event FilterTitle(ByVal strValue As String)
    Public Event FilterAuthor(ByVal strValue As String)
    Public Event ClearFilter()

End Class
