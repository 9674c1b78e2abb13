Namespace My

    ''' <summary>
    ''' Lets callers write My.Settings without naming this module.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global._3_operazioniNettoTot1.My.MySettings
            Get
                ' Returns the shared Default instance rather than creating a new MySettings.
                Return Global._3_operazioniNettoTot1.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
