Namespace TFTPUtil
''' <summary>
''' Shows one transfer's frmTransferAlert. frmMain runs Show as its own thread, so the popup gets
''' that thread's message loop; it stands above the screen's lower right corner, one step higher for
''' each other running session.
''' </summary>
Friend Class AlertDisplay
    Private ReadOnly Process As TFTPServ.TFTPServerProcess
    Private ReadOnly Fade, CloseOnFinish, Transparent As Boolean
    Private ReadOnly Sessions As Integer

    Public Sub New(ByVal process As TFTPServ.TFTPServerProcess, ByVal fade As Boolean, ByVal closeOnFinish As Boolean, ByVal transparent As Boolean, ByVal sessions As Integer)
        Me.Process = process
        Me.Fade = fade
        Me.CloseOnFinish = closeOnFinish
        Me.Transparent = transparent
        Me.Sessions = sessions
    End Sub

    Public Sub Show()
        Try
            Dim alert As New frmTransferAlert(Process, Fade, CloseOnFinish, Transparent)
            Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
            alert.StartPosition = FormStartPosition.Manual
            alert.Location = New Point(area.Right - alert.Width, area.Bottom - alert.Height * Math.Max(1, Sessions))
            Application.Run(alert)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try
    End Sub
End Class
End Namespace
