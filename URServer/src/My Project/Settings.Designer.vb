Namespace My

    'The program's settings: the application settings of App.config and the two connection strings it holds.
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8090/URServer")>
        Public ReadOnly Property URBaseWebServiceAddress() As String
            Get
                Return CType(Me("URBaseWebServiceAddress"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("10")>
        Public ReadOnly Property ServiceTimeout() As Integer
            Get
                Return CType(Me("ServiceTimeout"), Integer)
            End Get
        End Property

        Public ReadOnly Property UNITREGConnectionString() As String
            Get
                Return Global.System.Configuration.ConfigurationManager.ConnectionStrings("UNITREGConnectionString").ConnectionString
            End Get
        End Property

        Public ReadOnly Property OnePortConnectionString() As String
            Get
                Return Global.System.Configuration.ConfigurationManager.ConnectionStrings("OnePortConnectionString").ConnectionString
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.URServer.My.MySettings
            Get
                Return Global.URServer.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
