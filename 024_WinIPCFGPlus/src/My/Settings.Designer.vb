Option Strict On
Option Explicit On

Namespace My

    ''' <summary>The user settings that WinIPCFG Plus and the linked shared files read.</summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>The layout: 1 more info, 0 less (MainForm load and the Settings menu).</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property MoreLess() As Integer
            Get
                Return CType(Me("MoreLess"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("MoreLess") = value
            End Set
        End Property

        ''' <summary>0 until IPv6 is known to be installed: load then checks for it.</summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property Ipv6Installed() As Integer
            Get
                Return CType(Me("Ipv6Installed"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Ipv6Installed") = value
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
        Friend ReadOnly Property Settings() As Global.WinIPCFG_Plus.My.MySettings
            Get
                Return Global.WinIPCFG_Plus.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
