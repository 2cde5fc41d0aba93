''' <summary>
''' Help's "Troubleshooting" window: what a gauge's header reports and what to check for it.
''' </summary>
Public Class Troubleshooting
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtHelp As System.Windows.Forms.TextBox

    Public Sub New()
        txtHelp = New System.Windows.Forms.TextBox
        txtHelp.Multiline = True
        txtHelp.ReadOnly = True
        txtHelp.ScrollBars = ScrollBars.Vertical
        txtHelp.Dock = DockStyle.Fill
        txtHelp.Text = "<address> : No Response" & vbCrLf &
            "The router answers neither SNMP nor ping. Check the address and that the router is reachable." & vbCrLf & vbCrLf &
            "<address> : SNMP Authentication Failure" & vbCrLf &
            "The router answers ping but not SNMP. Check the credential set tied to the address (SNMP Settings), " &
            "or the default set, and that the router allows SNMP from this computer." & vbCrLf & vbCrLf &
            "No CPU reading" & vbCrLf &
            "Application Settings chooses the CPU object (1.3.6.1.4.1.9.2.1.56, .57 or .58); " &
            "errors are written to the error log."
        Controls.Add(txtHelp)
        Text = "Troubleshooting"
        ClientSize = New Size(460, 240)
        StartPosition = FormStartPosition.CenterParent
    End Sub
End Class
