Option Strict On
Option Explicit On


<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"), _
 Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
Partial Friend NotInheritable Class MySettings
    Inherits Global.System.Configuration.ApplicationSettingsBase

    Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region

    ' Mono writes a blank for each text setting not set since the start, and reads the blanks back
    ' at the next start: every setting is set to its value first.
    Public Overrides Sub Save()
        For Each p As Global.System.Configuration.SettingsProperty In Me.Properties
            Me(p.Name) = Me(p.Name)
        Next
        MyBase.Save()
    End Sub

    Public Shared ReadOnly Property [Default]() As MySettings
        Get

#If _MyType = "WindowsForms" Then
            If Not addedHandler Then
                SyncLock addedHandlerLockObject
                    If Not addedHandler Then
                        AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                        addedHandler = True
                    End If
                End SyncLock
            End If
#End If
            Return defaultInstance
        End Get
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("64")> _
    Public Property ttl() As Integer
        Get
            Return CType(Me("ttl"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("ttl") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("100")> _
    Public Property packetsize() As Integer
        Get
            Return CType(Me("packetsize"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("packetsize") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("1")> _
    Public Property packetfreq() As Integer
        Get
            Return CType(Me("packetfreq"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("packetfreq") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("True")> _
    Public Property success_play() As Boolean
        Get
            Return CType(Me("success_play"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("success_play") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("True")> _
    Public Property failure_play() As Boolean
        Get
            Return CType(Me("failure_play"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("failure_play") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property success_sound() As String
        Get
            Return CType(Me("success_sound"), String)
        End Get
        Set(ByVal value As String)
            Me("success_sound") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property failure_sound() As String
        Get
            Return CType(Me("failure_sound"), String)
        End Get
        Set(ByVal value As String)
            Me("failure_sound") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("False")> _
    Public Property dont_fragment() As Boolean
        Get
            Return CType(Me("dont_fragment"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("dont_fragment") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("4")> _
    Public Property ipversion() As Integer
        Get
            Return CType(Me("ipversion"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("ipversion") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("False")> _
    Public Property randomdata() As Boolean
        Get
            Return CType(Me("randomdata"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("randomdata") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("2000")> _
    Public Property timeout() As Integer
        Get
            Return CType(Me("timeout"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("timeout") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property winx() As Integer
        Get
            Return CType(Me("winx"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("winx") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property winy() As Integer
        Get
            Return CType(Me("winy"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("winy") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property winheight() As Integer
        Get
            Return CType(Me("winheight"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("winheight") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property winwidth() As Integer
        Get
            Return CType(Me("winwidth"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("winwidth") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property winslider() As Integer
        Get
            Return CType(Me("winslider"), Integer)
        End Get
        Set(ByVal value As Integer)
            Me("winslider") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1")> _
    Public Property hosts() As String
        Get
            Return CType(Me("hosts"), String)
        End Get
        Set(ByVal value As String)
            Me("hosts") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("0")> _
    Public Property Ipv6Installed() As String
        Get
            Return CType(Me("Ipv6Installed"), String)
        End Get
        Set(ByVal value As String)
            Me("Ipv6Installed") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property ConnectionString() As String
        Get
            Return CType(Me("ConnectionString"), String)
        End Get
        Set(ByVal value As String)
            Me("ConnectionString") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("")> _
    Public Property CurLog() As String
        Get
            Return CType(Me("CurLog"), String)
        End Get
        Set(ByVal value As String)
            Me("CurLog") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("True")> _
    Public Property inputtime() As Boolean
        Get
            Return CType(Me("inputtime"), Boolean)
        End Get
        Set(ByVal value As Boolean)
            Me("inputtime") = value
        End Set
    End Property

    <Global.System.Configuration.UserScopedSettingAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Configuration.DefaultSettingValueAttribute("hh:mm:ss tt  MM/dd/yy")> _
    Public Property timestring() As String
        Get
            Return CType(Me("timestring"), String)
        End Get
        Set(ByVal value As String)
            Me("timestring") = value
        End Set
    End Property
End Class

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.Ping.MySettings
            Get
                Return Global.Ping.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
