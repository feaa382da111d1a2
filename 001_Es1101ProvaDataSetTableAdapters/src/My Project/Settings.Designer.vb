Namespace My

    '''<summary>
    '''The project's settings: the connection string of database Prova on this machine.
    '''</summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString), _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=localhost;Initial Catalog=Prova;Integrated Security=True")> _
        Public ReadOnly Property ProvaConnectionString() As String
            Get
                Return CType(Me("ProvaConnectionString"), String)
            End Get
        End Property
    End Class
End Namespace
