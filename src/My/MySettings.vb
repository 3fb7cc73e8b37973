Namespace My
    Partial Friend NotInheritable Class MySettings
        Inherits System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' Single shared instance, created once, through which these settings are read.
        ''' </summary>
        Public Shared ReadOnly Property [Default]() As New MySettings

        ''' <summary>
        ''' Application-scoped, so it is read-only at run time; this default applies when the config
        ''' file gives no value, pointing ODBC at a local PostgreSQL database.
        ''' </summary>
        <System.Configuration.ApplicationScopedSetting(), System.Configuration.DefaultSettingValue("Driver={PostgreSQL Unicode};Server=localhost;Database=xg;Uid=xg;Pwd=xg;BoolsAsChar=0")> _
        Public ReadOnly Property ConnectionString() As String
            Get
                Return Me("ConnectionString")
            End Get
        End Property
    End Class
End Namespace
