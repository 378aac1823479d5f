' The single calls behind the licence steps' cursor and form helpers.
Friend NotInheritable Class ProgressSource
    ''' <summary>
    ''' Always gives the system default cursor; GetCursor only forwards here.
    ''' </summary>
    Friend Shared Function cmf() As Cursor
        Return Cursors.Default
    End Function
    Friend Shared Function GetCursor() As Cursor
        Return cmf()
    End Function
End Class

Friend NotInheritable Class ProgressShower
    Friend Shared Sub Show(ByVal value As Cursor)
        ' Sets the shared current cursor, not any single control's Cursor.
        Cursor.Current = value
    End Sub
End Class

Friend NotInheritable Class FormCloser
    Friend Shared Sub CloseForm(ByVal f As Form)
        f.Close()
    End Sub
    ''' <summary>
    ''' Forwards to CloseForm with the same form.
    ''' </summary>
    Friend Shared Sub cvl(ByVal f As Form)
        CloseForm(f)
    End Sub
End Class
