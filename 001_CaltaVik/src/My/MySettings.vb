Namespace My

    ''' <summary>
    ''' The application settings of the program (My.Settings).
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        ''' <summary>
        ''' One shared instance, wrapped by Synchronized so that calls from several threads on its
        ''' settings are serialized.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        ''' <summary>
        ''' Every call returns that same shared instance, so all readers see the same loaded values.
        ''' </summary>
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' Application-scoped, so this is read-only at run time; the config file's value wins, and
        ''' the default attribute applies only when the file has none.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://www.mnb.hu/arfolyamok.asmx")>  _
        Public ReadOnly Property CaltaVik_MNBWebService_MNBArfolyamService() As String
            Get
                ' The indexer key must match the property name exactly, or the lookup throws; the
                ' stored Object is cast to String.
                Return CType(Me("CaltaVik_MNBWebService_MNBArfolyamService"),String)
            End Get
        End Property

        ''' <summary>
        ''' Like the setting above: a web service address, read-only and overridable in the config
        ''' file.
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://insurance.vendor.example/NuObtevioService.asmx")>  _
        Public ReadOnly Property CaltaVik_NuObtevioService_NuObtevioService() As String
            Get
                Return CType(Me("CaltaVik_NuObtevioService_NuObtevioService"),String)
            End Get
        End Property
    End Class

End Namespace
