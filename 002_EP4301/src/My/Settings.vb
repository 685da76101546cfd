' The user settings the screens keep between runs.
Namespace My
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' Synchronized wraps the single instance so that access to its values through Default is
        ''' locked, and every caller shares that one instance.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>The reference voltage of the calibration screen.</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("27.6")>
        Public Property BatVolts() As Decimal
            Get
                ' The value sits as Object under the key "BatVolts" and CType turns it back into
                ' Decimal; until a user value exists, the default text "27.6" supplies it.
                Return CType(Me("BatVolts"), Decimal)
            End Get
            Set(ByVal value As Decimal)
                ' The setter changes only the value in memory; a user-scoped setting reaches disk
                ' when Save is called.
                Me("BatVolts") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        ''' <summary>
        ''' Returns the shared Default instance, so every screen reading My.Settings.BatVolts sees
        ''' the same value.
        ''' </summary>
        Friend ReadOnly Property Settings() As Global.EP4301.My.MySettings
            Get
                Return Global.EP4301.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
