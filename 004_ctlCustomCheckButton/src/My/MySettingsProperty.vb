Namespace My

    ''' <summary>
    ''' HideModuleName lets callers write My.Settings without naming this module.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.ctlCustomCheckButton.My.MySettings
            Get
                ' Always the shared default instance, so every caller sees the same values.
                Return Global.ctlCustomCheckButton.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
