Namespace My

    ''' <summary>
    ''' The program's settings: the connection string that every table adapter uses.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Public Shared ReadOnly Property [Default] As MySettings = CType(Synchronized(New MySettings()), MySettings)

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),
         Global.System.Configuration.DefaultSettingValueAttribute("Host=localhost;Database=drabedex;Username=drabedex;Password=drabedex")>
        Public ReadOnly Property drabeDexConnectionString() As String
            Get
                Return CType(Me("drabeDexConnectionString"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.drabeDex.My.MySettings
            Get
                Return Global.drabeDex.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
