Namespace My
    
    ''' <summary>
    ''' The project's application settings. The proxy's endpoint is an application-scoped
    ''' WebServiceUrl setting: an app.config beside the program may override it, otherwise the
    ''' default value below (the stand-in server on this machine) is used.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8089/query/v2")>  _
        Public ReadOnly Property AbloyService_QueryService_QueryServiceV2() As String
            Get
                Return CType(Me("AbloyService_QueryService_QueryServiceV2"),String)
            End Get
        End Property
    End Class
End Namespace
