''' <summary>Explains the options of the remote shutdown dialog (its "?" button).</summary>
Public Class ShutdownHelp
    Inherits System.Windows.Forms.Form

    Public Sub New()
        Text = "Remote Shutdown Help"
        FormBorderStyle = Windows.Forms.FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(380, 210)
        Dim ok As New Button With {.Text = "OK", .DialogResult = Windows.Forms.DialogResult.OK, .Location = New Point(290, 175)}
        Controls.Add(New Label With {.Location = New Point(12, 12), .Size = New Size(356, 155), .Text =
            "Shutdown Selected sends a shutdown request to the address selected in the list; Shutdown All to every address listed." & vbCrLf & vbCrLf &
            "Timeout: the seconds the remote computer waits (showing the message) before it shuts down." & vbCrLf &
            "Message: the text shown on the remote computer." & vbCrLf &
            "Force: closes applications without saving." & vbCrLf &
            "Restart: the computer starts again after the shutdown." & vbCrLf & vbCrLf &
            "Remove and Remove All take addresses off the list; the options are kept for the next time."})
        Controls.Add(ok)
        AcceptButton = ok
    End Sub
End Class
