''' <summary>
''' Keeps a running text log in the CurLog setting and shows it in two boxes, this form's txtLog and
''' MainForm.txtLog. LogData appends each entry to the setting first. It then rebuilds the main
''' form's box and this form's box from that setting, moving each refresh onto the UI thread through
''' Invoke when needed. After a refresh, the box is scrolled to its last line. The buttons clear,
''' save, copy or reload the same text, so the setting is the single source both boxes are rebuilt
''' from.
''' </summary>
Public Class LoggingForm

    'ensure new data autoscrolls
    Private Const EM_SCROLL As Integer = 181
    Private Const SB_BOTTOM As Integer = 7
    Private Const SB_TOP As Integer = 6
    ''' <summary>
    ''' Callers pass EM_SCROLL with SB_BOTTOM and a zero lParam, which scrolls a multiline text box
    ''' so its last line shows.
    ''' </summary>
    Private Declare Function SendMessage Lib "user32.dll" Alias "SendMessageA" (ByVal winHandle As Int32, ByVal wMsg As Int32, ByVal wParam As Int32, _
                                        ByVal lParam As Int32) As Integer

    Private Sub LoggingForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any failure while loading is caught and ignored, so the form still opens.
        Try

            'For some reason if you do this in design view it breaks the designer
            Me.Text = "Logging Form : " & My.Application.Info.AssemblyName.ToString
            txtLog.Text = My.Settings.CurLog
            'ensure autoscroll
            SendMessage(txtLog.Handle.ToInt32, EM_SCROLL, SB_BOTTOM, 0)
        Catch ex As Exception

        End Try
    End Sub


    Delegate Sub LogDataCallback(ByVal InfotoLog As String)
    Public Sub LogData(ByVal InfotoLog As String)


        Application.DoEvents()

        Dim t_LogDataCallback As LogDataCallback

        ' Only the first entry is stored bare, and later ones get a CRLF in front. For example,
        ' logging "A" then "B" leaves "A", CR, LF, "B".
        If My.Settings.CurLog = "" Then
            My.Settings.CurLog = InfotoLog
        Else
            My.Settings.CurLog &= Chr(13) + Chr(10) & InfotoLog
        End If
        ' The main form's box is refreshed first, and it shows the whole setting rather than just
        ' InfotoLog.
        logmainformdata(InfotoLog)
        Application.DoEvents()
        Try
            If txtLog.InvokeRequired = True Then
                ' This marshals to LogData2 rather than LogData, because LogData would append
                ' InfotoLog to the setting a second time.
                t_LogDataCallback = New LogDataCallback(AddressOf LogData2)
                Invoke(t_LogDataCallback, New Object() {InfotoLog})
            Else


                txtLog.Text = My.Settings.CurLog
                'ensure autoscroll
                SendMessage(txtLog.Handle.ToInt32, EM_SCROLL, SB_BOTTOM, 0)
            End If
        Catch ex As Exception
            ' If the invoke or scroll fails, one direct assignment is tried and any error from it
            ' is dropped.
            Try
                txtLog.Text = My.Settings.CurLog
            Catch

            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Off the UI thread, this re-invokes itself on the form's thread, so the second pass takes the
    ''' Else branch.
    ''' </summary>
    Private Sub logmainformdata(ByVal infotolog As String)

        Application.DoEvents()
        Dim t_LogDataCallback As LogDataCallback

        'Log data to main form log

        If Me.InvokeRequired = True Then
            t_LogDataCallback = New LogDataCallback(AddressOf logmainformdata)
            Me.Invoke(t_LogDataCallback, New Object() {infotolog})
        Else

            Application.DoEvents()

            MainForm.txtLog.Text = My.Settings.CurLog
            'ensure autoscroll
            SendMessage(MainForm.txtLog.Handle.ToInt32, EM_SCROLL, SB_BOTTOM, 0)
        End If
    End Sub
    ''' <summary>
    ''' This is the display-only counterpart of LogData: it redraws this form's box from the setting
    ''' without changing the setting.
    ''' </summary>
    Private Sub LogData2(ByVal InfotoLog As String)

        Dim t_LogDataCallback As LogDataCallback

        Try
            If txtLog.InvokeRequired = True Then
                t_LogDataCallback = New LogDataCallback(AddressOf LogData2)
                Invoke(t_LogDataCallback, New Object() {InfotoLog})
            Else


                txtLog.Text = My.Settings.CurLog
                'ensure autoscroll
                SendMessage(txtLog.Handle.ToInt32, EM_SCROLL, SB_BOTTOM, 0)
            End If
        Catch ex As Exception
            Try
                txtLog.Text = My.Settings.CurLog
            Catch

            End Try
        End Try

    End Sub


    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        If MessageBox.Show("Are you sure you want to clear all current log information?", "Clear Log", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

            ' The setting is emptied too, so the next LogData entry starts without a leading line
            ' break.
            My.Settings.CurLog = ""
            txtLog.Text = ""
            MainForm.txtLog.Text = ""

        End If

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Dim SaveDialog As New SaveFileDialog
        Dim writer As System.IO.StreamWriter

        SaveDialog.Title = "Select location to save log..."
        SaveDialog.Filter = "Text File|*.txt|All Files|*.*"
        SaveDialog.DefaultExt = "txt"
        SaveDialog.FilterIndex = 0

        If SaveDialog.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' This writes what this box shows, not the setting, and Finally closes the file even
            ' if Write throws.
            writer = New System.IO.StreamWriter(SaveDialog.FileName)
            Try
                writer.Write(txtLog.Text)
            Finally
                writer.Close()
                writer.Dispose()
            End Try


        End If

    End Sub

    Private Sub btncopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncopy.Click
        Clipboard.Clear()
        ' Clipboard.SetText rejects an empty string, so an empty log just leaves the clipboard
        ' cleared.
        If txtLog.Text <> "" Then
            Clipboard.SetText(txtLog.Text)
        End If
        MessageBox.Show("Log succesfully copied to clipboard.", "Log Coppied", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        ' This resyncs both boxes with the setting and scrolls each one to its end.
        txtLog.Text = My.Settings.CurLog
        MainForm.txtLog.Text = My.Settings.CurLog
        'ensure autoscroll
        SendMessage(txtLog.Handle.ToInt32, EM_SCROLL, SB_BOTTOM, 0)
        SendMessage(MainForm.txtLog.Handle.ToInt32, EM_SCROLL, SB_BOTTOM, 0)
    End Sub
End Class
