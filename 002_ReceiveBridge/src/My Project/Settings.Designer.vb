Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The program's application settings (ReceiveBridge.exe.config, section
    ''' applicationSettings/ReceiveBridge.My.MySettings): the addresses of the two SOAP services and
    ''' of the 4D scale hub.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:5099/POServices.asmx")>
        Public ReadOnly Property ReceiveBridge_POServices_POServices() As String
            Get
                Return CType(Me("ReceiveBridge_POServices_POServices"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:5099/WebService.asmx")>
        Public ReadOnly Property ShipBridge_SCOrdersWebService_WebService() As String
            Get
                Return CType(Me("ShipBridge_SCOrdersWebService_WebService"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("https://scale.example/hubs/receiver")>
        Public ReadOnly Property Skustack_Scale_HubURL() As String
            Get
                Return CType(Me("Skustack_Scale_HubURL"), String)
            End Get
        End Property
    End Class
End Namespace
