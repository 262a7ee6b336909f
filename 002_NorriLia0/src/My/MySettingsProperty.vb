Namespace My

    ''' <summary>
    ''' HideModuleName lets callers write My.Settings without naming this module.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.NorriLia._0.My.MySettings
            Get
                ' Every read returns the shared MySettings.Default instance, the same object for
                ' every caller.
                Return Global.NorriLia._0.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
