Namespace Global

    ''' <summary>
    ''' Colours the menu panels are painted with.
    ''' </summary>
    Public Module L_Resources
        Public ReadOnly eMenuToolbarBackGroundColour As Color = SystemColors.MenuBar
        Public ReadOnly eMenuLabelBackGroundColour As Color = SystemColors.MenuText
        ''' <summary>
        ''' The colour of the panel now shown; menu labels take it on.
        ''' </summary>
        Public gcolourCurrentPanel As Color = SystemColors.MenuHighlight
    End Module
End Namespace
