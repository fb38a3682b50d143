Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        'Number of pieces a colour: 6 (two dice) or 15 (three dice).
        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("6")> _
        Public Property nPieces() As String
            Get
                Return CType(Me("nPieces"), String)
            End Get
            Set(ByVal value As String)
                Me("nPieces") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Duodecim_Scripta.My.MySettings
            Get
                Return Global.Duodecim_Scripta.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
