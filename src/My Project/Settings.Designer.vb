Namespace My

    ' Настройки программы (в Visual Studio задаются на странице свойств проекта, хранятся в app.config).
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ' Папка, которую программа считает корнем диска прибора. Пусто - прибор ищется среди
        ' съёмных дисков компьютера.
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public ReadOnly Property pathToDevice() As String
            Get
                Return CType(Me("pathToDevice"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.ConfigVectorGSM.My.MySettings
            Get
                Return Global.ConfigVectorGSM.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
