Namespace My

    ' The program's settings: the connection string of the SQL Server database.
    <Global.System.Configuration.SettingsProvider(GetType(Global.System.Configuration.LocalFileSettingsProvider))> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Data Source=127.0.0.1,14330;Initial Catalog=admin;User ID=sa;Password=sa;Pooling=false")> _
        Public ReadOnly Property ConnectionString() As String
            Get
                Return CType(Me("ConnectionString"), String)
            End Get
        End Property

        ' Shows the Lang buttons that open the kiosk-language translations.
        <Global.System.Configuration.ApplicationScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public ReadOnly Property EnableKioskLanguageSelect() As Boolean
            Get
                Return CType(Me("EnableKioskLanguageSelect"), Boolean)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.melralin.solutions.chirowrite.administration2.My.MySettings
            Get
                Return Global.melralin.solutions.chirowrite.administration2.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
