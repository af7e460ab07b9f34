Option Strict On
Option Explicit On

Namespace My

    'The program's settings: the local database's connection strings and the SMS web services' addresses.
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        'smsdata.MDB in the current directory, the same file the DAO calls open.
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString), _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=smsdata.MDB")> _
        Public ReadOnly Property smsdataConnectionString() As String
            Get
                Return CType(Me("smsdataConnectionString"), String)
            End Get
        End Property

        'The old version's database, copied there by Form45.
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString), _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=Tampon2\EskiVT.MDB")> _
        Public ReadOnly Property EskiVTConnectionString() As String
            Get
                Return CType(Me("EskiVTConnectionString"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl), _
         Global.System.Configuration.DefaultSettingValueAttribute("https://panel.vatansms.com/webservis/service.asmx")> _
        Public ReadOnly Property BeldaZa_com_vatansms_panel_SmsWebService() As String
            Get
                Return CType(Me("BeldaZa_com_vatansms_panel_SmsWebService"), String)
            End Get
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.BeldaZa.My.MySettings
            Get
                Return Global.BeldaZa.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
