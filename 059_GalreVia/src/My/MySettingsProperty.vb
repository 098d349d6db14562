Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.GalreVia.My.MySettings
            Get
                Return Global.GalreVia.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
