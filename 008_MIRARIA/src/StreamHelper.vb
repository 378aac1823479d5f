Friend NotInheritable Class StreamHelper

    Friend Shared Function EnsureStream(ByVal p_stream As IO.Stream) As IO.Stream

        If p_stream Is Nothing Then
            Throw New InvalidOperationException("bad image.")
        End If

        Return ReaderFactory.UnWrapStream(p_stream)

    End Function

End Class
