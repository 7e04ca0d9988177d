Namespace My
    
    ''' <summary>
    ''' The application-scoped web service addresses the proxies read. Each defaults to this
    ''' machine; a caller's config file can set another.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "17.0.0.0")>  _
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
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8080/ErrorReportManager.asmx")>  _
        Public ReadOnly Property FenvoNix_Net_Api_ErrorReportManager_ErrorReportManager() As String
            Get
                Return CType(Me("FenvoNix_Net_Api_ErrorReportManager_ErrorReportManager"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8080/OrderManager.asmx")>  _
        Public ReadOnly Property FenvoNix_Net_Api_OrderManager_OrderManager() As String
            Get
                Return CType(Me("FenvoNix_Net_Api_OrderManager_OrderManager"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8080/AuftragManager.asmx")>  _
        Public ReadOnly Property FenvoNix_Net_Api_AuftragManager_AuftragManager() As String
            Get
                Return CType(Me("FenvoNix_Net_Api_AuftragManager_AuftragManager"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8080/CompanyInfo.asmx")>  _
        Public ReadOnly Property FenvoNix_Net_Api_CompanyInfo_CompanyInfo() As String
            Get
                Return CType(Me("FenvoNix_Net_Api_CompanyInfo_CompanyInfo"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8080/Registrieren.asmx")>  _
        Public ReadOnly Property FenvoNix_Net_Api_Registrieren_Registrieren() As String
            Get
                Return CType(Me("FenvoNix_Net_Api_Registrieren_Registrieren"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8080/SettingsReport.asmx")>  _
        Public ReadOnly Property FenvoNix_Net_Api_SettingsReport_SettingsReport() As String
            Get
                Return CType(Me("FenvoNix_Net_Api_SettingsReport_SettingsReport"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8080/Auktionator.asmx")>  _
        Public ReadOnly Property LANBEZA_net_fenvonix_api_Auktionator() As String
            Get
                Return CType(Me("LANBEZA_net_fenvonix_api_Auktionator"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8080/CCManager.asmx")>  _
        Public ReadOnly Property LANBEZA_CCManager_CCManager() As String
            Get
                Return CType(Me("LANBEZA_CCManager_CCManager"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://localhost:8080/ClientInfo.asmx")>  _
        Public ReadOnly Property LANBEZA_ClientInfo_ClientInfo() As String
            Get
                Return CType(Me("LANBEZA_ClientInfo_ClientInfo"),String)
            End Get
        End Property
    End Class
End Namespace
