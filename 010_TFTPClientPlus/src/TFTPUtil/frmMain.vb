' Hosts a TFTP client window. The constructor builds a TFTPServer, either from settings saved
' under the current user's registry key or with defaults, and subscribes to its events. The Get
' and Put buttons pass the host, port and file name from the text boxes, together with the
' FileSize, Timeout and BlockSize fields, to that object. Events raised by the TFTP object are
' marshalled onto the UI thread and appended to the events list box. The Settings dialog writes
' each choice to the live object and to the registry value names that CreateTFTPFromReg reads at
' the next start, and closing the form stops the listener and releases the object.
Imports TFTP_Client_Plus.TFTPUtil
Imports TFTPServ
Imports System.Threading
Imports System.IO

Namespace TFTPUtil
Public Class frmMain

    ''' <summary>
    ''' Builds "Major.Minor.Build" from the running assembly's version, leaving out the revision
    ''' part, for display in the status strip.
    ''' </summary>
    Private VersionString As String = System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Major.ToString + "." + _
            System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Minor.ToString + "." + _
            System.Reflection.Assembly.GetExecutingAssembly.GetName.Version.Build.ToString

    ''' <summary>
    ''' Used only on the registry path, where it is the first argument to the TFTPServer
    ''' constructor; the default constructor path does not receive it.
    ''' </summary>
    Private ServerUDPPort As Integer
    Private TFTPServerThread As Thread
    Private tftp As TFTPServer
    ''' <summary>
    ''' Transfer settings passed with every GetFile and PutFile call; defaults are set in New and
    ''' may be overwritten from the registry or by the Settings dialog.
    ''' </summary>
    Private FileSize As Boolean
    Private Timeout As Integer
    Private BlockSize As Integer
    ''' <summary>
    ''' Opened writable in New, so ShowOptionsForm can save settings through it; the dialog code
    ''' still checks it for Nothing before each write.
    ''' </summary>
    Private regkey As Microsoft.Win32.RegistryKey
    Private Const keypath As String = "Software\TFTPUtil Client"

    Public Delegate Sub TFTPServerHandler(ByVal o As Object, ByVal e As TFTPServerEventArgs)

    Sub New()

        ' The defaults are assigned before InitializeComponent and before the registry is read, so
        ' CreateTFTPFromReg only replaces the values that are actually stored.
        ServerUDPPort = 65069
        FileSize = False
        Timeout = 10
        BlockSize = 512

        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            Me.StatusStrip1.Panels.Item("tsslVersion").Text = System.Reflection.Assembly.GetExecutingAssembly.GetName.Name + " Version " + VersionString
            ' The second argument opens the key for writing; the call returns Nothing when the key
            ' does not exist yet, which selects the create-and-default branch below.
            regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(keypath, True)
            If regkey IsNot Nothing Then
                ' CreateTFTPFromReg returns False when it throws, for example on a non-numeric
                ' BlockSize value, so a default server is built instead.
                If CreateTFTPFromReg() = False Then
                    tftp = New TFTPServ.TFTPServer
                End If
            Else
                ' A first run creates the empty key so that later Settings changes can be saved,
                ' but the server still starts with built-in defaults.
                regkey = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(keypath)
                tftp = New TFTPServ.TFTPServer
            End If

            ' This must follow both creation branches, since each one leaves tftp set; an
            ' exception before this point leaves the handler unattached.
            AddHandler tftp.TFTPServerEvent, AddressOf TFTPEventListener
        Catch ex As System.Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub


    Private Sub thisCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Close()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub btnGetFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetFile.Click
        Try
            ' The port box is parsed on every click, so a non-numeric port throws FormatException,
            ' which is logged, and no transfer starts.
            tftp.GetFile(Me.txtHost.Text, Convert.ToInt32(Me.txtPort.Text), Me.txtFilename.Text, Me.FileSize, Me.Timeout, Me.BlockSize)
        Catch ex As System.Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub


    Private Sub btnShowEvents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            ' Each call adds another 125 pixels to the height and keeps the width, so repeated
            ' clicks keep growing the form.
            Me.Size = New System.Drawing.Size(Me.Size.Width, Me.Size.Height + 125)
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub



    Private Sub frmTFTPUtil_Client_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' An active session count above zero asks for confirmation; answering No sets e.Cancel
            ' and keeps the form and its sessions open.
            If tftp.NumberSessions > 0 Then
                Dim result As New DialogResult
                result = MessageBox.Show(Me, "There are currently " + tftp.NumberSessions.ToString + " active session.  Are you sure you want to exit and disconnect these sessions?", "Options", MessageBoxButtons.YesNo)
                If result = Windows.Forms.DialogResult.Yes Then
                    StopTFTPClient()
                Else
                    e.Cancel = True
                End If
            Else
                StopTFTPClient()
            End If
            GC.Collect()
        Catch ex As System.Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' The listener is stopped before the thread is aborted and both references are cleared; after
    ''' this, tftp is Nothing, so the form must not use it again.
    ''' </summary>
    Private Sub StopTFTPClient()
        Try
            tftp.StopListener()
            If TFTPServerThread IsNot Nothing Then
                TFTPServerThread.Abort()
            End If
            TFTPServerThread = Nothing
            tftp = Nothing
        Catch ex As System.Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' May be raised off the UI thread; BeginInvoke queues AddEvent on the form's thread and
    ''' returns without waiting for the list box update.
    ''' </summary>
    Public Sub TFTPEventListener(ByVal sender As Object, ByVal e As TFTPServerEventArgs)
        Try
            Dim args(0) As Object
            args(0) = e.EventString
            ' The event text is packed into a one-element Object array because BeginInvoke passes
            ' the array items as the delegate's arguments.
            BeginInvoke(New AddEventCallback(AddressOf AddEvent), args)
        Catch ex As System.Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Delegate Sub AddEventCallback(ByVal [text] As String)
    Private Sub AddEvent(ByVal [text] As String)
        Try
            ' When called through BeginInvoke this is already on the UI thread and adds directly;
            ' the Invoke branch covers direct calls from other threads and is skipped once the
            ' form is disposing.
            If (Me.lbEvents.InvokeRequired) Then
                Dim d As New AddEventCallback(AddressOf AddEvent)
                If Not Me.Disposing Then
                    Me.Invoke(d, New Object() {[text]})
                End If
            Else
                Me.lbEvents.Items.Add([text])
            End If
        Catch ex As System.Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub tsbAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim form As New About
            form.ShowDialog(Me)
        Catch ex As System.Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub


    Private Sub btnPutFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPutFile.Click
        Try
            tftp.PutFile(Me.txtHost.Text, Convert.ToInt32(Me.txtPort.Text), Me.txtFilename.Text, Me.FileSize, Me.Timeout, Me.BlockSize)
        Catch ex As System.Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Try
            Me.openFileDialog1.FileName = Me.txtFilename.Text
            Dim result As DialogResult = Me.openFileDialog1.ShowDialog(Me)
            If result = Windows.Forms.DialogResult.OK Then
                Me.txtFilename.Text = Me.openFileDialog1.FileName
            End If
        Catch ex As System.Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub ShowOptionsForm(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The dialog receives the live TFTP object and the key path, and its text box is
            ' seeded with the current server path; nothing is applied unless it closes with OK.
            Dim Options As New frmOptions(tftp, keypath, Me.FileSize, Me.BlockSize)
            Options.txtPath.Text = tftp.Path
            Options.ShowDialog(Me)
            If Options.DialogResult = Windows.Forms.DialogResult.OK Then
                ' Maps each access choice to three flags: "Write" turns reads off, and only "Read
                ' and Overwrite" allows overwriting. The same string is stored so the registry
                ' read passes it back to the constructor as fileaccess.
                Select Case Options.cboFileAccess.Items.Item(Options.cboFileAccess.SelectedIndex).ToString
                    Case "No Access"
                        If Me.regkey IsNot Nothing Then
                            regkey.SetValue("FileAccess", "No Access")
                        End If
                        tftp.AllowRRQ = False
                        tftp.AllowWRQ = False
                        tftp.AllowWRQOverwrite = False
                    Case "Read Only"
                        If Me.regkey IsNot Nothing Then
                            regkey.SetValue("FileAccess", "Read Only")
                        End If
                        tftp.AllowRRQ = True
                        tftp.AllowWRQ = False
                        tftp.AllowWRQOverwrite = False
                    Case "Write"
                        If Me.regkey IsNot Nothing Then
                            regkey.SetValue("FileAccess", "Write")
                        End If
                        tftp.AllowRRQ = False
                        tftp.AllowWRQ = True
                        tftp.AllowWRQOverwrite = False
                    Case "Read and Write"
                        If Me.regkey IsNot Nothing Then
                            regkey.SetValue("FileAccess", "Read and Write")
                        End If
                        tftp.AllowRRQ = True
                        tftp.AllowWRQ = True
                        tftp.AllowWRQOverwrite = False
                    Case "Read and Overwrite"
                        If Me.regkey IsNot Nothing Then
                            regkey.SetValue("FileAccess", "Read and Overwrite")
                        End If
                        tftp.AllowRRQ = True
                        tftp.AllowWRQ = True
                        tftp.AllowWRQOverwrite = True
                End Select
                ' FileSize is saved as Boolean.ToString ("True"/"False"), which CreateTFTPFromReg
                ' matches case-insensitively against "true".
                Me.FileSize = Options.chkFileSize.Checked
                If Me.regkey IsNot Nothing Then
                    regkey.SetValue("FileSize", Options.chkFileSize.Checked.ToString)
                End If
                ' Settings are applied one after another, so a non-numeric block size throws here
                ' after the access and FileSize changes have already been applied and saved; the
                ' later settings are then left unchanged.
                Me.BlockSize = Convert.ToInt32(Options.txtBlockSize.Text)
                If Me.regkey IsNot Nothing Then
                    regkey.SetValue("BlockSize", Options.txtBlockSize.Text)
                End If
                tftp.SendEventLevel = Options.cboDisplayLevel.Items.Item(Options.cboDisplayLevel.SelectedIndex).ToString
                If Me.regkey IsNot Nothing Then
                    regkey.SetValue("DisplayLevel", Options.cboDisplayLevel.Items.Item(Options.cboDisplayLevel.SelectedIndex).ToString)
                End If
                tftp.LoggingLevel = Options.cboLoggingLevel.Items.Item(Options.cboLoggingLevel.SelectedIndex).ToString
                If Me.regkey IsNot Nothing Then
                    regkey.SetValue("LoggingLevel", Options.cboLoggingLevel.Items.Item(Options.cboLoggingLevel.SelectedIndex).ToString)
                End If
                tftp.Path = Options.txtPath.Text
                If Me.regkey IsNot Nothing Then
                    regkey.SetValue("Path", Options.txtPath.Text)
                End If

                tftp.ResendIntervalSeconds = Convert.ToInt32(Options.txtResend.Text)
                If Me.regkey IsNot Nothing Then
                    regkey.SetValue("Resend", Options.txtResend.Text)
                End If

                ' The timeout goes both to the server object and to the form's Timeout field,
                ' which is passed per transfer in GetFile and PutFile.
                tftp.TimeoutSeconds = Convert.ToInt32(Options.txtTimeout.Text)
                If Me.regkey IsNot Nothing Then
                    regkey.SetValue("Timeout", Options.txtTimeout.Text)
                End If
                Me.Timeout = Convert.ToInt32(Options.txtTimeout.Text)

                ' With no logging method selected, the server's LoggingMethod is left unchanged,
                ' but LoggingOptions below is still written to the registry.
                If Options.cboLoggingMethod.SelectedIndex > -1 Then
                    tftp.LoggingMethod = New String() {Options.cboLoggingMethod.Items.Item(Options.cboLoggingMethod.SelectedIndex).ToString, Options.txtChangeMethod.Text}
                    If Me.regkey IsNot Nothing Then
                        regkey.SetValue("LoggingMethod", Options.cboLoggingMethod.Items.Item(Options.cboLoggingMethod.SelectedIndex).ToString)
                    End If
                End If
                If Me.regkey IsNot Nothing Then
                    regkey.SetValue("LoggingOptions", Options.txtChangeMethod.Text)
                End If
            End If
            Options.Dispose()
        Catch ex As System.Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub


    ''' <summary>
    ''' Returns True only when regkey exists and the server was built from it. Any exception not
    ''' caught inside is logged, and execution falls out of the Try, returning the default False.
    ''' Values missing from the registry keep the local defaults shown below.
    ''' </summary>
    Private Function CreateTFTPFromReg() As Boolean
        Try
            Dim retval As Boolean = False
            Dim serverpath As String = System.IO.Directory.GetCurrentDirectory
            Dim fileaccess As String = "Read Only"
            Dim sendlevel As String = "Info"
            Dim logginglevel As String = "Info"
            Dim allowoptions As Boolean = True
            Dim rrqwrqstatecheck As Boolean = True
            Dim resend As Integer = 1
            Dim logoptions() As String = New String() {"Windows Event", "TFTPUtil Client"}
            If regkey IsNot Nothing Then
                If regkey.GetValue("Path") IsNot Nothing Then
                    serverpath = regkey.GetValue("Path").ToString
                End If
                If regkey.GetValue("LoggingLevel") IsNot Nothing Then
                    logginglevel = regkey.GetValue("LoggingLevel").ToString
                End If
                If regkey.GetValue("DisplayLevel") IsNot Nothing Then
                    sendlevel = regkey.GetValue("DisplayLevel").ToString
                End If
                If regkey.GetValue("FileAccess") IsNot Nothing Then
                    fileaccess = regkey.GetValue("FileAccess").ToString
                End If
                If regkey.GetValue("AllowOptions") IsNot Nothing Then
                    ' Only a stored value equal to "false", ignoring case, disables the option;
                    ' any other text leaves it True. RRQWRQStateCheck below follows the same rule.
                    If regkey.GetValue("AllowOptions").ToString.ToLower = "false" Then
                        allowoptions = False
                    End If
                End If
                If regkey.GetValue("RRQWRQStateCheck") IsNot Nothing Then
                    If regkey.GetValue("RRQWRQStateCheck").ToString.ToLower = "false" Then
                        rrqwrqstatecheck = False
                    End If
                End If
                ' Timeout and Resend share one Try, so a non-numeric Timeout skips the Resend read
                ' and keeps resend at 1; a bad Resend still keeps the Timeout already parsed.
                Try
                    If regkey.GetValue("Timeout") IsNot Nothing Then
                        Me.Timeout = Convert.ToInt32(regkey.GetValue("Timeout"))
                    End If
                    If regkey.GetValue("Resend") IsNot Nothing Then
                        resend = Convert.ToInt32(regkey.GetValue("Resend"))
                    End If

                Catch ex As FormatException
                End Try
                If regkey.GetValue("LoggingMethod") IsNot Nothing Then
                    ' logoptions(0) and logoptions(1) start as the defaults and are replaced one
                    ' by one by LoggingMethod and LoggingOptions when those values exist.
                    logoptions(0) = regkey.GetValue("LoggingMethod").ToString
                End If
                If regkey.GetValue("FileSize") IsNot Nothing Then
                    If regkey.GetValue("FileSize").ToString.ToLower = "true" Then
                        Me.FileSize = True
                    End If
                End If
                If regkey.GetValue("LoggingOptions") IsNot Nothing Then
                    logoptions(1) = regkey.GetValue("LoggingOptions").ToString
                End If
                If regkey.GetValue("BlockSize") IsNot Nothing Then
                    ' This read is outside the FormatException guard, so a non-numeric BlockSize
                    ' reaches the outer Catch and the constructor falls back to a default server.
                    Me.BlockSize = Convert.ToInt32(regkey.GetValue("BlockSize"))
                End If
                ' Uses the form's Timeout field, possibly just read from the registry, for the
                ' server's timeout as well, so both use the same stored value.
                tftp = New TFTPServer(Me.ServerUDPPort, serverpath, logginglevel, sendlevel, fileaccess, allowoptions, rrqwrqstatecheck, resend, Me.Timeout, logoptions, "")
                retval = True
            End If
            Return retval
        Catch ex As System.Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Function


    Private Sub clearLogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearLogToolStripMenuItem.Click
        Try
            Me.lbEvents.Items.Clear()
        Catch ex As System.Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            mainModule.Load()
        Catch ex As System.Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                ' Returns at once for the "File" and "Help" keys, so those tools do nothing when
                ' clicked.
                Case "File"
                    Exit Sub
                Case "Help"
                    Exit Sub
                ' Close raises FormClosing, so the active-session prompt and StopTFTPClient run.
                Case "Exit"
                    Me.Close()
                Case "About"
                    Dim form As New About
                    form.ShowDialog(Me)
                Case "Settings"
                    ' Forwards the toolbar's sender and event args; ShowOptionsForm does not read
                    ' either of them.
                    ShowOptionsForm(sender, e)
                Case "Contents"
                    LoadHelpFile()
                Case "Submit Feedback"
                    SubmitFeedback()
            End Select
        Catch ex As System.Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub


End Class
End Namespace
