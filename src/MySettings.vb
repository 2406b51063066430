Namespace My
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module MySettingsProperty
        ''' <summary>
        ''' Exposes the shared Default instance of the settings class as My.Settings.
        ''' </summary>
        Friend ReadOnly Property Settings() As Global.modulMaintenance.Settings
            Get
                Return Global.modulMaintenance.Settings.Default
            End Get
        End Property
    End Module
End Namespace
