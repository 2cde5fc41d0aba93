' Shows a small alert window that follows one TFTP server process's transfer. The constructor
' caches the process and its transfer state, and Load starts the timers. ProgressTimer polls that
' shared state to update the byte label and progress bar and to report completion or a timeout.
' OpacityTimer counts the alert down and closes it, unless the user hovers the close button, which
' calls StopOpacity. Dragging pictureBox1 moves the window, and closing drops the process and
' state references.
Namespace TFTPUtil
Friend Class frmTransferAlert
    Dim TransparentAlert As Boolean
    Dim CloseOnFinish As Boolean
    Dim MouseCurrentlyDown As Boolean
    Dim MouseDownLocation As Point
    Dim StayVisible As Boolean

    Dim TransferState As TFTPServ.TFTPTransferState
    Dim Process As TFTPServ.TFTPServerProcess

    Const FormOpacity As Double = 0.8
    ''' <summary>
    ''' Countdown used by the fade. It starts at FormOpacity and falls even when the form is opaque,
    ''' so a non-transparent alert still closes after the same number of ticks.
    ''' </summary>
    Dim CurrOpacity As Double

    Public Sub New(ByVal process As TFTPServ.TFTPServerProcess, ByVal fade As Boolean, ByVal closeOnFinish As Boolean, ByVal transparent As Boolean)
        InitializeComponent()
        Me.Process = process
        ' Cached once here, so ProgressTimer reads progress and completion from this reference
        ' rather than re-reading process.CurrState.
        TransferState = process.CurrState.TransferState
        StayVisible = Not fade
        Me.CloseOnFinish = closeOnFinish
        TransparentAlert = transparent
        CurrOpacity = FormOpacity
        If Not transparent Then Opacity = 1
        ' Clamps Maximum to the Integer range, so a 3,000,000,000-byte file gives 2,147,483,647.
        ' With a Filesize of 0 or less, the designer's Maximum stays.
        If process.CurrState.Filesize > 0 Then ProgressBar1.Maximum = CInt(Math.Min(Integer.MaxValue, process.CurrState.Filesize))
    End Sub

    Private Sub frmTransferAlert_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            lblBytes.Text = "0 / " & TransferState.FileLength.ToString & " bytes transfered"
            ' Fading runs only when the caller asked for it. Otherwise the alert stays until the
            ' user or ProgressTimer closes it.
            If Not StayVisible = True Then OpacityTimer.Start()
            If TransferState.TransferType = TFTPServ.ttType.ttTrGET Then
                ' For a GET without the transfer size option the bar is hidden, and ProgressTimer
                ' shows only the byte count in that case.
                If Process.CurrState.TransferSizeOption = False Then
                    Me.ProgressBar1.Visible = False
                End If
            End If
            ProgressTimer.Start()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try
    End Sub

    Private Sub picClose_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles picClose.MouseEnter
        Try
            picClose.BorderStyle = BorderStyle.FixedSingle
            picClose.BackColor = Color.FromArgb(182, 189, 210)
            ' Hovering the close button stops the fade and restores the partial opacity, so the
            ' alert cannot vanish under the cursor.
            StopOpacity(sender, e)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try
    End Sub

    Private Sub picClose_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picClose.MouseDown
        Try
            picClose.BorderStyle = BorderStyle.Fixed3D
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try
    End Sub

    Private Sub picClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles picClose.MouseLeave
        Try
            picClose.BorderStyle = BorderStyle.None
            picClose.BackColor = Color.Transparent
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try
    End Sub

    Private Sub picClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try
    End Sub

    Private Sub OpacityTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpacityTimer.Tick
        Try
            ' Falls by 0.02 per tick from 0.8, so the alert closes after about 40 ticks.
            CurrOpacity -= 0.02
            If TransparentAlert = True Then
                Me.Opacity = CurrOpacity
            End If
            If CurrOpacity <= 0 Then Me.Close()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try
    End Sub

    Private Sub ProgressTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProgressTimer.Tick
        Try
            ' A process that stopped listening after the transfer opened is treated as a timeout.
            ' Exit Sub skips the completion check at endSec.
            If Process.IsListening = False AndAlso TransferState.Opened Then
                If CloseOnFinish = True Then
                    Process = Nothing
                    Me.Close()
                    Me.Dispose()
                Else
                    lblInfo.Text = "Connection timed out for remote host " & TransferState.RemoteIPAddress
                End If
                Exit Sub
            Else
                ' With CloseOnFinish, a closed transfer closes the alert at once. Execution still
                ' reaches endSec, but that check needs CloseOnFinish to be False, so nothing more
                ' happens.
                If TransferState.Closed = True AndAlso CloseOnFinish = True Then
                    Process = Nothing
                    Me.Close()
                    Me.Dispose()
                Else
                    Dim strActionPerformed As String = "transfered"
                    ' The value is set only while it is below Maximum, so it never goes past the
                    ' bar's range. Bytes reaching Maximum leave the bar at its previous value.
                    If Convert.ToInt32(TransferState.BytesTransfered) < Me.ProgressBar1.Maximum Then
                        Me.ProgressBar1.Value = Convert.ToInt32(TransferState.BytesTransfered)
                    End If

                    If TransferState.TransferType = TFTPServ.ttType.ttTrGET Then strActionPerformed = "received"
                    ' For a GET without the size option only the running count is shown, for
                    ' example "5120 bytes received", and GoTo jumps past the "count / total"
                    ' label.
                    If Process.CurrState.TransferSizeOption = False Then
                        If TransferState.TransferType = TFTPServ.ttType.ttTrGET Then
                            lblBytes.Text = TransferState.BytesTransfered.ToString & " bytes " & strActionPerformed
                            GoTo endSec
                        End If
                    End If
                    lblBytes.Text = TransferState.BytesTransfered.ToString & " / " & Process.CurrState.Filesize.ToString & " bytes " & strActionPerformed
                End If
            End If
endSec:
            ' Without CloseOnFinish, a finished alert stays open and shows a summary.
            If TransferState.Closed = True AndAlso CloseOnFinish = False Then
                If TransferState.BytesTransfered = 0 Then
                    lblInfo.Text = "Zero bytes transfered for file " & TransferState.Filename & " from remote host " & TransferState.RemoteIPAddress
                Else
                    If TransferState.TransferType = TFTPServ.ttType.ttTrPUT Then
                        lblInfo.Text = "Remote host " & TransferState.RemoteIPAddress & " finished receiving file " & TransferState.Filename
                    ElseIf TransferState.TransferType = TFTPServ.ttType.ttTrGET Then
                        lblInfo.Text = "Remote host " & TransferState.RemoteIPAddress & " finished sending file " & TransferState.Filename
                    End If

                    ' Only the non-zero case stops ProgressTimer and releases the process, so a
                    ' zero-byte summary is rewritten on each later tick.
                    Me.ProgressBar1.Visible = False
                    ProgressTimer.Stop()
                    Process = Nothing
                End If
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try
    End Sub

    Private Sub StopOpacity(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            OpacityTimer.Stop()
            ' Opacity is restored only for transparent alerts. CurrOpacity keeps its value, and
            ' nothing in this class restarts the timer.
            If TransparentAlert = True Then
                Me.Opacity = FormOpacity
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try
    End Sub

    Private Sub pictureBox2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pictureBox1.MouseDown
        Try
            MouseCurrentlyDown = True
            ' Stores the cursor offset inside pictureBox1 for MouseMove to use.
            MouseDownLocation = e.Location
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try
    End Sub

    Private Sub pictureBox2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pictureBox1.MouseMove
        Try
            If MouseCurrentlyDown = True AndAlso e.Button = Windows.Forms.MouseButtons.Left Then
                ' MousePosition is in screen coordinates, and subtracting the stored offset moves
                ' the form with the cursor. For example, a grab at (10,5) with the cursor at
                ' (400,300) puts the form at (390,295).
                Me.Location = New Point(MousePosition.X - MouseDownLocation.X, MousePosition.Y - MouseDownLocation.Y)
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try
    End Sub

    Private Sub pictureBox2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles pictureBox1.MouseUp
        Try
            MouseCurrentlyDown = False
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try
    End Sub

    Private Sub frmTransferAlert_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Drops the references to the process and its state when the form closes.
            Process = Nothing
            TransferState = Nothing
            Me.Dispose(True)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try
    End Sub
End Class
End Namespace
