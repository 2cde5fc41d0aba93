' Keeps a running text log in the user setting CurLog and mirrors it into the txtLog box,
' scrolling to the end after each refresh. LogData appends an entry to the setting first, then
' refreshes the box directly, or through Invoke to LogData2 when called from another thread. The
' buttons clear the log, save the box to a file, copy it to the clipboard, reload it from the
' setting or close the form. Because the setting holds the whole log, the box can be rebuilt from
' it at load or on reload.
Imports System
Imports System.Windows.Forms
Imports System.IO
Imports System.Runtime.InteropServices

Public Class LoggingForm
    Private Const EM_SCROLL As Integer = &HB5
    Private Const SB_BOTTOM As Integer = 7
    Private Const SB_TOP As Integer = 6

    ''' <summary>
    ''' Win32 SendMessage; sending EM_SCROLL with SB_BOTTOM to the text box handle scrolls its view
    ''' to the last line.
    ''' </summary>
    Private Declare Function SendMessage _
        Lib "user32.dll" _
        Alias "SendMessageA" (ByVal winHandle As Integer, _
                              ByVal wMsg As Integer, _
                              ByVal wParam As Integer, _
                              ByVal lParam As Integer) As Integer
    Private Sub LoggingForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.Text = "Logging Form : " & My.Application.Info.AssemblyName.ToString()
            ' Restores the log kept in the setting, so entries made before this form opened show
            ' up.
            txtLog.Text = My.Settings.CurLog
            SendMessage(txtLog.Handle.ToInt32(), EM_SCROLL, SB_BOTTOM, 0)

        Catch ex As Exception

        End Try
    End Sub
    Public Delegate Sub LogDataCallback(ByVal InfotoLog As String)

    Public Sub LogData(ByVal InfotoLog As String)
        ' An empty log takes the entry as is; otherwise a newline goes before it, so "" then "A"
        ' gives "A", and a later "B" gives "A", a newline, then "B".
        If My.Settings.CurLog = "" Then
            My.Settings.CurLog = InfotoLog
        Else
            My.Settings.CurLog &= vbNewLine & InfotoLog
        End If
        Try
            ' The setting is updated before this check, so the entry is kept even if refreshing
            ' the box fails.
            If Me.txtLog.InvokeRequired Then
                ' The callback targets LogData2, which only refreshes the box; going back to
                ' LogData would append the entry a second time.
                Dim d As New LogDataCallback(AddressOf LogData2)
                Me.Invoke(d, New Object() {InfotoLog})
            Else
                Me.txtLog.Text = My.Settings.CurLog
                SendMessage(txtLog.Handle.ToInt32, EM_SCROLL, SB_BOTTOM, 0)
            End If
        Catch
            ' Fallback refresh without scrolling; any error here is ignored.
            Try
                txtLog.Text = My.Settings.CurLog
            Catch
            End Try
        End Try
    End Sub
    Private Sub LogData2(ByVal InfotoLog As String)
        Try
            If Me.txtLog.InvokeRequired Then
                Dim d As New LogDataCallback(AddressOf LogData2)
                Me.Invoke(d, New Object() {InfotoLog})
            Else
                Me.txtLog.Text = My.Settings.CurLog
                SendMessage(txtLog.Handle.ToInt32, EM_SCROLL, SB_BOTTOM, 0)
            End If
        Catch
            Try
                txtLog.Text = My.Settings.CurLog
            Catch
            End Try
        End Try
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Only a Yes answer empties both the setting and the box.
        If MessageBox.Show("Are you sure you want to clear all current log information?", "Clear Log", System.Windows.Forms.MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes Then
            My.Settings.CurLog = ""
            txtLog.Text = ""
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim SaveFileDialog As New SaveFileDialog()
        SaveFileDialog.Title = "Select location to save log..."
        SaveFileDialog.Filter = "Text File|*.txt|All Files|*.*"
        SaveFileDialog.DefaultExt = "Text File|*.txt"
        SaveFileDialog.FilterIndex = 0
        If SaveFileDialog.ShowDialog() = DialogResult.OK Then
            Try
                ' Writes the box contents; only IOException is caught and shown to the user.
                Using dSOut As StreamWriter = New StreamWriter(SaveFileDialog.FileName)
                    dSOut.Write(txtLog.Text)
                    dSOut.Close()
                    dSOut.Dispose()
                End Using
            Catch ex As IOException
                MessageBox.Show(ex.Message, "Save Log", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub


    Private Sub btncopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncopy.Click
        Clipboard.Clear()
        ' With an empty box the clipboard is just cleared, yet the success message still shows.
        If txtLog.Text <> "" Then Clipboard.SetText(txtLog.Text)
        MessageBox.Show("Log succesfully copied to clipboard.", "Log Coppied", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        ' Reloads the box from the setting and scrolls to the end.
        txtLog.Text = My.Settings.CurLog
        SendMessage(txtLog.Handle.ToInt32, EM_SCROLL, SB_BOTTOM, 0)
    End Sub
End Class
