Option Strict On
Option Explicit On

Namespace My

    ''' <summary>
    ''' The settings the program reads. Column flags are True for a hidden column (defaults as the main
    ''' grid's designer hides them); defaultdelay is in milliseconds and defaulttimeout in seconds (the
    ''' settings dialog's 200 and 2); TraceHost is the last host traced (the designer's yahoo.jp at
    ''' first); ConnectionString is set by mainModule.ConnString at start; CurLog holds LoggingForm's log.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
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

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Hop() As Boolean
            Get
                Return CType(Me("Hop"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Hop") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property IP_Address() As Boolean
            Get
                Return CType(Me("IP_Address"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IP_Address") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Revers_DNS() As Boolean
            Get
                Return CType(Me("Revers_DNS"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Revers_DNS") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property Forward_DNS() As Boolean
            Get
                Return CType(Me("Forward_DNS"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Forward_DNS") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Current_Response_Time() As Boolean
            Get
                Return CType(Me("Current_Response_Time"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Current_Response_Time") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Average_Response_Time() As Boolean
            Get
                Return CType(Me("Average_Response_Time"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Average_Response_Time") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Packet_Loss() As Boolean
            Get
                Return CType(Me("Packet_Loss"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Packet_Loss") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property Machine_Type() As Boolean
            Get
                Return CType(Me("Machine_Type"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Machine_Type") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property IOS_Image() As Boolean
            Get
                Return CType(Me("IOS_Image"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IOS_Image") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Last_Error() As Boolean
            Get
                Return CType(Me("Last_Error"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Last_Error") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property System_Name() As Boolean
            Get
                Return CType(Me("System_Name"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("System_Name") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property Contact() As Boolean
            Get
                Return CType(Me("Contact"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Contact") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property Location() As Boolean
            Get
                Return CType(Me("Location"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Location") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Description() As Boolean
            Get
                Return CType(Me("Description"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Description") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property Last_Boot() As Boolean
            Get
                Return CType(Me("Last_Boot"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Last_Boot") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property UP_Time() As Boolean
            Get
                Return CType(Me("UP_Time"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UP_Time") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property Supported_OSI_Layers() As Boolean
            Get
                Return CType(Me("Supported_OSI_Layers"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Supported_OSI_Layers") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property System_OID() As Boolean
            Get
                Return CType(Me("System_OID"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("System_OID") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property IOS_Version() As Boolean
            Get
                Return CType(Me("IOS_Version"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("IOS_Version") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property SNMP_Community_String() As Boolean
            Get
                Return CType(Me("SNMP_Community_String"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("SNMP_Community_String") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Min_Response_Time() As Boolean
            Get
                Return CType(Me("Min_Response_Time"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Min_Response_Time") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Max_Response_Time() As Boolean
            Get
                Return CType(Me("Max_Response_Time"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Max_Response_Time") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property latlong() As Boolean
            Get
                Return CType(Me("latlong"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("latlong") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property City() As Boolean
            Get
                Return CType(Me("City"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("City") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property state() As Boolean
            Get
                Return CType(Me("state"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("state") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property country() As Boolean
            Get
                Return CType(Me("country"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("country") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property isp() As Boolean
            Get
                Return CType(Me("isp"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("isp") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Snmp_ON() As Boolean
            Get
                Return CType(Me("Snmp_ON"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Snmp_ON") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property Continuostrace() As Boolean
            Get
                Return CType(Me("Continuostrace"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Continuostrace") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property FirsLoad() As Boolean
            Get
                Return CType(Me("FirsLoad"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("FirsLoad") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property tracemapping() As Boolean
            Get
                Return CType(Me("tracemapping"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("tracemapping") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("200")>
        Public Property defaultdelay() As Integer
            Get
                Return CType(Me("defaultdelay"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("defaultdelay") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2")>
        Public Property defaulttimeout() As Integer
            Get
                Return CType(Me("defaulttimeout"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("defaulttimeout") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("yahoo.jp")>
        Public Property TraceHost() As String
            Get
                Return CType(Me("TraceHost"), String)
            End Get
            Set(ByVal value As String)
                Me("TraceHost") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property ConnectionString() As String
            Get
                Return CType(Me("ConnectionString"), String)
            End Get
            Set(ByVal value As String)
                Me("ConnectionString") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property CurLog() As String
            Get
                Return CType(Me("CurLog"), String)
            End Get
            Set(ByVal value As String)
                Me("CurLog") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.Visual_Trace_Route.My.MySettings
            Get
                Return Global.Visual_Trace_Route.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
