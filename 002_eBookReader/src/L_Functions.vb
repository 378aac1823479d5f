Namespace Global

    Public Module L_Functions
        ''' <summary>
        ''' Gives the control's text the colour.
        ''' </summary>
        Public Sub ChangeFont(ByVal ctlTarget As Control, ByVal colour As Color)
            ctlTarget.ForeColor = colour
        End Sub
    End Module
End Namespace
