' Exposes the project's settings through a module property, so code can reach them without naming
' or creating a settings object.
Namespace My

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.AzureMarketPlace.UNGender2007.My.MySettings
            Get
                ' Each read returns MySettings.Default rather than building a new settings object.
                Return Global.AzureMarketPlace.UNGender2007.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
