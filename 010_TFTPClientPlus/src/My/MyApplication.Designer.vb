Option Strict On
Option Explicit On


Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = false
            Me.EnableVisualStyles = true
            Me.SaveMySettingsOnExit = true
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.TFTP_Client_Plus.TFTPUtil.frmMain
        End Sub
    End Class
End Namespace

Namespace My
    Partial Friend Module MyProject
        Partial Friend NotInheritable Class MyForms
            ''' <summary>The main form under the name that the shared mainModule reads.</summary>
            Public ReadOnly Property MainForm As Global.TFTP_Client_Plus.TFTPUtil.frmMain
                Get
                    Return frmMain
                End Get
            End Property
        End Class
    End Module
End Namespace
