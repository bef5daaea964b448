Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The project's settings. The service address is application-scoped, so a configuration
    ''' file may replace it; without one, the default value below is used.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.WebServiceUrl),  _
         Global.System.Configuration.DefaultSettingValueAttribute("https://www.conta.net/contanet/cnenlace.asmx")>  _
        Public ReadOnly Property PanelCNEnlace_net_conta_www_CNEnlace() As String
            Get
                Return CType(Me("PanelCNEnlace_net_conta_www_CNEnlace"), String)
            End Get
        End Property
    End Class
End Namespace
