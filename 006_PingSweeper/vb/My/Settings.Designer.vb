Option Strict On
Option Explicit On

Namespace My

    ''' <summary>The user settings that Ping Sweeper and the linked shared files read.</summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>The IPv4 start and end address, "start,end" (MainForm FormClosing/loadip).</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property Ipv4add() As String
            Get
                Return CType(Me("Ipv4add"), String)
            End Get
            Set(ByVal value As String)
                Me("Ipv4add") = value
            End Set
        End Property

        ''' <summary>The IPv6 address list, comma-joined.</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ipv6add() As String
            Get
                Return CType(Me("ipv6add"), String)
            End Get
            Set(ByVal value As String)
                Me("ipv6add") = value
            End Set
        End Property

        ''' <summary>The log that LoggingForm keeps.</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CurLog() As String
            Get
                Return CType(Me("CurLog"), String)
            End Get
            Set(ByVal value As String)
                Me("CurLog") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ConnectionString() As String
            Get
                Return CType(Me("ConnectionString"), String)
            End Get
            Set(ByVal value As String)
                Me("ConnectionString") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.PingSweeper.My.MySettings
            Get
                Return Global.PingSweeper.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
