#Region "Imports"
Imports System.Net
Imports System.Runtime.InteropServices
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports System.Reflection
Imports TFTPServ
Imports Microsoft.Win32
Imports System.IO.File
Imports System.IO
Imports ListView = System.Windows.Forms.ListView
Imports Infragistics.Win.UltraWinToolbars

#End Region

Namespace TFTPUtil
''' <summary>
''' Main window of the TFTP server utility. It builds a TFTPServer from settings saved under the
''' current user's registry key, runs its listener on a background thread, and shows transfers in
''' lvEvents and server messages in lbLog. A timer updates the progress of running transfers. A
''' local UDP port takes commands that temporarily point the server at another directory for a
''' single file.
''' </summary>
Friend Class frmMain
#Region "Private Variables"
    Private VersionString As String = Assembly.GetExecutingAssembly.GetName.Version.Major.ToString & "." & Assembly.GetExecutingAssembly.GetName.Version.Minor.ToString & "." & Assembly.GetExecutingAssembly.GetName.Version.Build.ToString
    ''' <summary>
    ''' The four alert flags start True, and the constructor turns one off only when its registry
    ''' value reads "false", ignoring case. Any other stored text keeps the default.
    ''' </summary>
    Private FadeAlert As Boolean = True
    Private ShowAlert As Boolean = True
    Private CloseAlertOnFinish As Boolean = True
    ''' <summary>
    ''' Set when the user stops the server, or when CheckListening has already warned that it
    ''' stopped. It keeps the two-second check from showing the same warning again on every tick.
    ''' </summary>
    Private ShowedStopped As Boolean = False
    ''' <summary>
    ''' Calls CheckListening on a thread-pool thread, first after 1 s and then every 2 s. For that
    ''' reason the UI updates it triggers all go through the Invoke-based helpers.
    ''' </summary>
    Private CheckListeningTimer As System.Threading.Timer
    Private TFTPServerThread As Thread
    Private AlertThread As Thread
    Private tftp As TFTPServ.TFTPServer
    Private HideWhenMin As Boolean = True
    Private TransparentAlert As Boolean = True
    ''' <summary>
    ''' Opened writable by the constructor, or created when missing. After that it is not Nothing,
    ''' unless the constructor failed before reaching that point.
    ''' </summary>
    Private regkey As RegistryKey
    ''' <summary>
    ''' Overwritten in the constructor with "Software\" plus the assembly name, so this initial
    ''' value is only a default.
    ''' </summary>
    Private keypath As String = "Software\TFTPUtil"
    Private BlockedIPs As String = ""
    ''' <summary>
    ''' Transfers announced by TFTPServerListener that are still being tracked. The listener thread
    ''' adds to it and the UI timer and stop buttons read and remove from it, so every access holds
    ''' ProcessesLock.
    ''' </summary>
    Private Processes As New ArrayList(5)
    Private ReadOnly ProcessesLock As New Object
#End Region
#Region "Gobal Variables and Functions"
    ''' <summary>
    ''' FileName, FileDir, RunBoolean and FileSender are filled by a "TFTPServer" command in
    ''' Udpport2_OnDataIn. timerEvents_Tick reads them to decide whether a finished transfer should
    ''' be reported back to the sender.
    ''' </summary>
    Public FileName As String
    Public FileDir As String
    Public RunBoolean As Boolean
    ''' <summary>
    ''' The server path in effect before a UDP command redirected it. FixDirInfo puts this path back
    ''' once the requested file has been transferred.
    ''' </summary>
    Public tempdir As String
    Public savefiledir As String
    Public FileSender As String
#End Region
    ''' <summary>
    ''' Signatures used with Me.Invoke, so that list, status bar, title and tray updates made from
    ''' worker threads run on the UI thread.
    ''' </summary>
    Private Delegate Sub AddEventCallback(ByVal text As String, ByVal ident As Guid)

    Private Delegate Sub SetTextCallback(ByVal text As String)
    Public Delegate Sub TFTPServerHandler(o As Object, e As TFTPServerEventArgs)
    'sub new
    Public Sub New()
        MyBase.New()

        ' Order matters: the registry key is resolved before InitializeComponent, and the server
        ' object must exist before its events are wired up and StartTFTPServer runs. Any exception
        ' is written to the error log and leaves the form open.
        Try
            keypath = "Software\" + Assembly.GetExecutingAssembly.GetName.Name
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Me.UltraStatusBar1.Panels("tslVersion").Text = Assembly.GetExecutingAssembly.GetName.Name + " Version " + VersionString
            ' The tray tooltip and balloon use the assembly name. CheckListenState later appends
            ' the listening addresses to it.
            notifyIcon1.BalloonTipText = Assembly.GetExecutingAssembly.GetName.Name
            notifyIcon1.Text = Assembly.GetExecutingAssembly.GetName.Name
            Me.tsmiAbout.Text = "&About " + Assembly.GetExecutingAssembly.GetName.Name + "..."
            'read options from registry
            regkey = Registry.CurrentUser.OpenSubKey(keypath, True)
            ' An existing key supplies the alert options and the server settings. A missing key is
            ' created empty and the server starts with its own defaults.
            If regkey IsNot Nothing Then
                If regkey.GetValue("ConnectionAlert") IsNot Nothing Then
                    If regkey.GetValue("ConnectionAlert").ToString.ToLower = "false" Then
                        ShowAlert = False
                        ' Keeps the menu check mark in step with the setting loaded from the
                        ' registry. The default check state is assumed to be on.
                        Me.tsmiConnectionAlert.Checked = False
                    End If
                End If
                If regkey.GetValue("FadeConnectionAlert") IsNot Nothing Then
                    If regkey.GetValue("FadeConnectionAlert").ToString.ToLower = "false" Then FadeAlert = False
                End If
                If regkey.GetValue("CloseAlertWindow") IsNot Nothing Then
                    If regkey.GetValue("CloseAlertWindow").ToString.ToLower = "false" Then CloseAlertOnFinish = False
                End If
                If regkey.GetValue("TransparentAlert") IsNot Nothing Then
                    If regkey.GetValue("TransparentAlert").ToString.ToLower = "false" Then TransparentAlert = False
                End If
                If regkey.GetValue("BlockedIPs") IsNot Nothing Then
                    BlockedIPs = regkey.GetValue("BlockedIPs").ToString
                End If
                ' CreateTFTPFromReg returns False both when no key is open and when reading fails.
                ' In either case a default server is built, so tftp is never left Nothing here.
                If CreateTFTPFromReg() = False Then
                    tftp = New TFTPServ.TFTPServer()
                End If
            Else
                regkey = Registry.CurrentUser.CreateSubKey(keypath)
                tftp = New TFTPServ.TFTPServer()
            End If

            ' Server messages go to lbLog through TFTPEventListener. New transfers go to
            ' TFTPServerListener, which adds them to lvEvents and Processes.
            AddHandler tftp.TFTPServerEvent, AddressOf TFTPEventListener
            AddHandler tftp.TFTPServerTransferEvent, AddressOf TFTPServerListener
            ' The listener starts before the form is shown. frmMain_Load then reads its state
            ' after a short pause.
            StartTFTPServer()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub
    Private Sub frmMain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Udpport2.LocalPort = 64000
            Udpport2.RemoteHost = "127.0.0.1"
            Udpport2.Active = True
            Udpport2.InvokeThrough = Me
            mainModule.Load()
            Me.Text = Assembly.GetExecutingAssembly.GetName.Name
            notifyIcon1.Text = Assembly.GetExecutingAssembly.GetName.Name
            ' Gives the listener thread a moment before CheckListenState reads tftp.IsListening to
            ' set the title, buttons and address display.
            Thread.Sleep(200)
            CheckListenState()
            CheckListeningTimer = New Threading.Timer(AddressOf CheckListening, Nothing, 1000, 2000)
            ' The event timer is also started in StartTFTPServer and stopped in StopTFTPServer, so
            ' transfer progress only updates while the server is meant to be running.
            tmrEvents.Start()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub
    Private Sub frmMain_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Dim result As DialogResult
            ' With active sessions the user confirms the exit. Answering No sets e.Cancel and
            ' leaves the server running.
            If (tftp.NumberSessions > 0) Then
                result = MessageBox.Show(Me, "There are currently " + tftp.NumberSessions.ToString + " active session.  Are you sure you want to exit and disconnect these sessions?", "Options", MessageBoxButtons.YesNo)
                If result = Windows.Forms.DialogResult.Yes Then
                    StopTFTPServer()
                Else
                    e.Cancel = True
                End If
            Else
                StopTFTPServer()
            End If

            GC.Collect()
            ' The tray icon is hidden only when the close goes ahead, so it does not stay in the
            ' tray after the process exits.
            If Not e.Cancel Then notifyIcon1.Visible = False
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    ''' <summary>
    ''' Raised by the server for each log message. BeginInvoke queues SetText on the UI thread
    ''' without blocking the server.
    ''' </summary>
    Public Sub TFTPEventListener(ByVal sender As Object, ByVal e As TFTPServerEventArgs)
        Try
            Dim objs(0) As Object
            objs(0) = e.EventString
            BeginInvoke(New SetTextCallback(AddressOf SetText), objs)
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub
    ''' <summary>
    ''' Raised when the server starts a transfer process. Its state may not be filled in yet, so the
    ''' loop polls up to six times at 100 ms intervals, about 600 ms in all, until CurrState exists
    ''' and the process is listening.
    ''' </summary>
    Public Sub TFTPServerListener(ByVal sender As Object, ByVal e As TFTPServerTransferEventArgs)
        Dim ctr As Integer
        Try
            Dim objs(0) As Object
            objs(0) = e.NewProcess
            Dim newProcess As TFTPServerProcess = CType(objs(0), TFTPServerProcess)
            For ctr = 0 To 5
                If newProcess.CurrState IsNot Nothing Then
                    If newProcess.IsListening Then
                        Dim tState As TFTPTransferState = newProcess.CurrState.TransferState
                        Dim tStateText As String = ""
                        ' Only read and write requests get a description. Any other transfer type
                        ' adds an event with empty text.
                        If tState.TransferType = TFTPServ.TransferType.ReadRequest Then
                            tStateText = "Remote host " & tState.RemoteIPAddress & " is retrieving file " & tState.Filename
                        ElseIf tState.TransferType = TFTPServ.TransferType.WriteRequest Then
                            tStateText = "Remote host " & tState.RemoteIPAddress & " is sending file " & tState.Filename
                        End If

                        ' The process Guid is stored as the list item's Tag. timerEvents_Tick and
                        ' the stop-transfer handlers later use it to pair the item with its
                        ' process.
                        AddEvent(tStateText, newProcess.ident)
                        SyncLock ProcessesLock
                            Processes.Add(newProcess)
                        End SyncLock
                        If ShowAlert Then
                            Dim al As AlertDisplay
                            ' Each alert window runs on its own thread. It receives the process so
                            ' it can follow that transfer, plus the current session count.
                            al = New AlertDisplay(newProcess, FadeAlert, CloseAlertOnFinish, TransparentAlert, tftp.NumberSessions)
                            AlertThread = New Thread(AddressOf al.Show)
                            AlertThread.Name = "Alert Window Thread"

                            AlertThread.Start()
                        End If
                        ' Raising the counter past the loop's upper bound of 5 ends the polling
                        ' after this pass. The Sleep below still runs once more.
                        ctr = 10
                    End If
                End If
                Thread.Sleep(100)
            Next
            ' Refreshes the status bar count whether or not the process was ever seen listening.
            UpdateActiveTransfers()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub
    ''' <summary>
    ''' Adds a transfer line tagged with its Guid. When called off the UI thread it calls itself
    ''' through Me.Invoke and waits.
    ''' </summary>
    Private Sub AddEvent(ByVal text As String, ByVal ident As Guid)

        Try
            If lvEvents.InvokeRequired Then
                Dim d As New AddEventCallback(AddressOf AddEvent)
                ' Skips marshalling while the form is being torn down. The surrounding Try absorbs
                ' the race in which disposal starts between the check and the Invoke.
                If Not Me.Disposing AndAlso Not Me.IsDisposed Then
                    Try
                        Me.Invoke(d, New Object() {text, ident})
                    Catch exD As ObjectDisposedException  'problem is window is closing. nothing to do about it. (have to catch)
                    End Try
                End If
            Else
                If Not disposing AndAlso Not isDisposed Then
                    Dim lvi As New ListViewItem(text)
                    lvi.Tag = ident
                    lvEvents.Items.Add(lvi)
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the status bar text showing the number of active transfers. CheckListening calls it
    ''' from a timer thread, hence the marshalling branch.
    ''' </summary>
    Private Sub UpdateStatesText(ByVal text As String)

        Try
            If UltraStatusBar1.InvokeRequired Then
                Dim d As New SetTextCallback(AddressOf UpdateStatesText)
                If Not Me.Disposing AndAlso Not Me.IsDisposed Then
                    Try
                        Me.Invoke(d, New Object() {text})
                    Catch exD As ObjectDisposedException  'problem is window is closing. nothing to do about it. (have to catch)
                    End Try
                End If
                Return
            Else
                If Not disposing AndAlso Not isDisposed Then
                    UltraStatusBar1.Panels("tsslStates").Text = text
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try

    End Sub

    ''' <summary>
    ''' Appends a line to lbLog. TFTPEventListener already queues it onto the UI thread with
    ''' BeginInvoke, so it normally takes the direct branch.
    ''' </summary>
    Private Sub SetText(ByVal text As String)
        Try
            If lbLog.InvokeRequired Then
                Dim d As New SetTextCallback(AddressOf SetText)
                If Not Disposing Then
                    Try
                        Me.Invoke(d, New Object() {text})
                    Catch exD As ObjectDisposedException  'problem is window is closing. nothing to do about it. (have to catch)
                    End Try
                End If
            Else
                If Not disposing AndAlso Not isDisposed Then
                    lbLog.Items.Add(text)
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try


    End Sub
    ''' <summary>
    ''' Opens the About dialog modally over this form.
    ''' </summary>
    Private Sub About_Click()
        Try
            Dim aboutform As New About
            aboutform.ShowDialog(Me)
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    ''' <summary>
    ''' When minimizing with HideWhenMin on, the window is hidden and only the tray icon remains.
    ''' notifyIcon1_MouseDoubleClick brings it back.
    ''' </summary>
    Private Sub frmMain_Resize(sender As Object, e As System.EventArgs) Handles MyBase.Resize
        Try
            If WindowState = FormWindowState.Minimized Then
                If HideWhenMin Then
                    Me.Hide()
                    notifyIcon1.ShowBalloonTip(2000, "TFTP Server", "TFTP Server has been minimized to the System Tray", ToolTipIcon.Info)
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub
    Private Sub notifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles notifyIcon1.MouseDoubleClick
        Try
            Me.Show()
            Me.WindowState = FormWindowState.Normal
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    Private Sub tsmiExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    ''' <summary>
    ''' Switches the server to the opposite of its current state. Setting ShowedStopped before a
    ''' user-requested stop keeps CheckListening from reporting it as a failure.
    ''' </summary>
    Private Sub StartStop_Click()
        Try
            If tftp.IsListening Then
                ShowedStopped = True
                StopTFTPServer()
            Else
                ShowedStopped = False
                StartTFTPServer()
            End If
            ' Refreshes the UI afterwards, since StartTFTPServer waits at most 2 s and the
            ' listener may not be up.
            CheckListenState()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
            MessageBox.Show("An error occurred while trying to start or stop the server")
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the title, start/stop captions and image, tray tooltip and status bar address and
    ''' port from the server's live state. Image 0 of imgLstSTartStop marks running and image 1
    ''' marks stopped.
    ''' </summary>
    Private Sub CheckListenState()
        Try
            Dim ip As IPAddress
            Thread.Sleep(50)
            notifyIcon1.Text = Assembly.GetExecutingAssembly.GetName.Name
            Me.UltraStatusBar1.Panels("tsslIP").Text = ""
            If tftp.IsListening Then
                tsmiStartStop.Image = imgLstSTartStop.Images.Item(0)
                UpdateTitle("TFTP Server Plus - Running")
                Me.btnStarttftpt.Text = "Stop TFTP Server"
                Me.tsmiStartStop.Text = "Stop TFTP Server"
                For Each ip In tftp.ListenerIPAddresses
                    ' Adds each address to the tray tooltip only while the text stays under 64
                    ' characters, the length NotifyIcon accepts. Addresses that do not fit are
                    ' left out of the tooltip but still appear in the status bar.
                    If (notifyIcon1.Text & " - " & ip.ToString).Length < 64 Then
                        notifyIcon1.Text &= " - " & ip.ToString
                    End If
                    ' A reference comparison, so only the shared IPAddress.Any instance, which the
                    ' registry and options code both assign, is shown as "All IP Addresses". Other
                    ' addresses are each appended after a space.
                    If ip Is IPAddress.Any Then
                        Me.UltraStatusBar1.Panels("tsslIP").Text &= "All IP Addresses"
                    Else
                        Me.UltraStatusBar1.Panels("tsslIP").Text &= " " & ip.ToString
                    End If
                Next ip
                Me.UltraStatusBar1.Panels("tsslPort").Text = tftp.ListenerPortNumber.ToString
            Else
                tsmiStartStop.Image = imgLstSTartStop.Images.Item(1)
                Me.btnStarttftpt.Text = "Start TFTP Server"
                Me.tsmiStartStop.Text = "Start TFTP Server"
                UpdateTitle("TFTP Server Plus - Not Running")
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    ''' <summary>
    ''' Runs StartListener on a background thread so it cannot keep the process alive after the form
    ''' closes. SpinUntil then waits up to 2 s, returning as soon as the server reports listening or
    ''' the thread has already ended, for example when it failed to bind.
    ''' </summary>
    Private Sub StartTFTPServer()
        Try
            TFTPServerThread = New Thread(AddressOf tftp.StartListener)
            TFTPServerThread.IsBackground = True
            TFTPServerThread.Name = "TFTP Server Thread"
            TFTPServerThread.Start()
            SpinWait.SpinUntil(Function() tftp.IsListening OrElse Not TFTPServerThread.IsAlive, 2000)
            tmrEvents.Start()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    ''' <summary>
    ''' Stops the server's listener, ends its thread and clears the reference so the next
    ''' StartTFTPServer makes a new thread. It also stops the progress timer.
    ''' </summary>
    Private Sub StopTFTPServer()
        Try
            tftp.StopListener()
            If TFTPServerThread IsNot Nothing Then TFTPServerThread.Abort()
            TFTPServerThread = Nothing
            tmrEvents.Stop()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    Private Sub tsmiClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiClear.Click
        Try
            lvEvents.Items.Clear()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    Private Sub tsmiAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAbout.Click
        Try
            About_Click()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    Private Sub tsmiStartStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStartStop.Click
        Try
            StartStop_Click()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the options dialog with the current settings. On OK it applies each setting to the
    ''' running server and writes it to the registry. Changes to address or port restart the
    ''' listener, after confirmation when sessions are active.
    ''' </summary>
    Private Sub ShowOptionsForm()
        Try
            Dim optionsform As New frmOptions(tftp, Me.ShowAlert, Me.FadeAlert, keypath, Me.CloseAlertOnFinish, Me.TransparentAlert)
            Dim selectedIP As String
            Dim IP As String
            Dim IPChanged As Boolean
            ' The path box is filled here rather than by frmOptions. The other controls are set up
            ' from the values passed to its constructor.
            optionsform.txtPath.Text = tftp.Path
            optionsform.ShowDialog(Me)
            If optionsform.DialogResult = System.Windows.Forms.DialogResult.OK Then
                Dim rrqstr As String
                ' Each access choice maps to three flags: "No Access" turns all off; "Read Only"
                ' allows reads; "Write" allows writes only; "Read and Write" allows both without
                ' overwrite; "Read and Overwrite" turns all three on. An unrecognized choice
                ' leaves the flags unchanged.
                rrqstr = optionsform.cboFileAccess.Items(optionsform.cboFileAccess.SelectedIndex).ToString
                If rrqstr = "No Access" Then
                    If regkey IsNot Nothing Then
                        regkey.SetValue("FileAccess", "No Access")
                    End If
                    tftp.AllowRRQ = False
                    tftp.AllowWRQ = False
                    tftp.AllowWRQOverwrite = False
                ElseIf rrqstr = "Read Only" Then
                    If regkey IsNot Nothing Then
                        regkey.SetValue("FileAccess", "Read Only")
                    End If
                    tftp.AllowRRQ = True
                    tftp.AllowWRQ = False
                    tftp.AllowWRQOverwrite = False
                ElseIf rrqstr = "Write" Then
                    If regkey IsNot Nothing Then
                        regkey.SetValue("FileAccess", "Write")
                    End If
                    tftp.AllowRRQ = False
                    tftp.AllowWRQ = True
                    tftp.AllowWRQOverwrite = False
                ElseIf rrqstr = "Read and Write" Then
                    If regkey IsNot Nothing Then
                        regkey.SetValue("FileAccess", "Read and Write")
                    End If
                    tftp.AllowRRQ = True
                    tftp.AllowWRQ = True
                    tftp.AllowWRQOverwrite = False
                ElseIf rrqstr = "Read and Overwrite" Then
                    If regkey IsNot Nothing Then
                        regkey.SetValue("FileAccess", "Read and Overwrite")
                    End If
                    tftp.AllowRRQ = True
                    tftp.AllowWRQ = True
                    tftp.AllowWRQOverwrite = True
                End If
                tftp.SendEventLevel = optionsform.cboDisplayLevel.Items(optionsform.cboDisplayLevel.SelectedIndex).ToString
                If regkey IsNot Nothing Then
                    regkey.SetValue("DisplayLevel", optionsform.cboDisplayLevel.Items(optionsform.cboDisplayLevel.SelectedIndex).ToString)
                End If
                tftp.LoggingLevel = optionsform.cboLoggingLevel.Items(optionsform.cboLoggingLevel.SelectedIndex).ToString
                If regkey IsNot Nothing Then
                    regkey.SetValue("LoggingLevel", optionsform.cboLoggingLevel.Items(optionsform.cboLoggingLevel.SelectedIndex).ToString)
                End If
                tftp.Path = optionsform.txtPath.Text
                If regkey IsNot Nothing Then
                    regkey.SetValue("Path", optionsform.txtPath.Text)
                End If
                tftp.AllowOptions = optionsform.chkTFTPOptions.Checked
                If regkey IsNot Nothing Then
                    regkey.SetValue("AllowOptions", optionsform.chkTFTPOptions.Checked.ToString)
                End If
                tftp.RRQWRQStateCheck = optionsform.chkRRQWRQCheck.Checked
                If regkey IsNot Nothing Then
                    regkey.SetValue("RRQWRQStateCheck", optionsform.chkRRQWRQCheck.Checked.ToString)
                End If
                IPChanged = False
                ' Without a selected interface the address is left alone. The port check at
                ' breakhere still runs.
                If optionsform.cboInterface.SelectedItem IsNot Nothing Then
                    selectedIP = optionsform.cboInterface.SelectedItem.ToString
                    If selectedIP.ToLower = "any" Then
                        selectedIP = "0.0.0.0"
                    End If
                    ' Only the first listener address is compared. When both address and port are
                    ' unchanged the address step is skipped entirely.
                    If tftp.ListenerIPAddresses(0).ToString = selectedIP AndAlso tftp.ListenerPortNumber.ToString = optionsform.txtport.Text Then
                        'if the selected item in the combo is the same as the current IP Address, and the ports are the same. do nothing
                        GoTo breakhere
                    Else
                        Dim IPchange As System.Windows.Forms.DialogResult
                        IPchange = Windows.Forms.DialogResult.Yes
                        ' Confirmation is asked only when sessions are active. Otherwise the
                        ' change goes ahead as if the user had answered Yes.
                        If tftp.NumberSessions > 0 Then
                            IPchange = MessageBox.Show(Me, "There are currently " + tftp.NumberSessions.ToString + " active session.  Changing the Server IP Address or UDP Port will disconnect these session.  Are you sure you want to do this?", "Options", MessageBoxButtons.YesNo)
                        End If
                        If IPchange = Windows.Forms.DialogResult.Yes Then
                            If regkey IsNot Nothing Then
                                regkey.SetValue("ServerUDPPort", optionsform.txtport.Text)
                            End If
                            If regkey IsNot Nothing Then
                                regkey.SetValue("ServerIPAddr", optionsform.cboInterface.SelectedItem.ToString)
                            End If
                            ' The listener is stopped before its address and port are changed and
                            ' started again afterwards, because the new values only take effect
                            ' when it binds.
                            StopTFTPServer()
                            If optionsform.cboInterface.SelectedItem.ToString.ToLower = "any" Then
                                Try
                                    ' Parse or assignment errors are ignored, so an unparsable
                                    ' interface keeps the old address while the server still
                                    ' restarts.
                                    tftp.ListenerIPAddresses = New IPAddress(0) {IPAddress.Any}
                                Catch exE As Exception
                                End Try

                            Else
                                Try
                                    tftp.ListenerIPAddresses = New IPAddress(0) {IPAddress.Parse(optionsform.cboInterface.SelectedItem.ToString)}
                                Catch exE As Exception
                                End Try
                                ' Only the specific-address branch applies a new port here and
                                ' sets IPChanged. Switching to "any" with a new port restarts once
                                ' here with the old port, then again in the port block below.
                                If tftp.ListenerPortNumber.ToString <> optionsform.txtport.Text Then
                                    IPChanged = True
                                    tftp.ListenerPortNumber = Convert.ToInt32(optionsform.txtport.Text)
                                End If
                            End If
                            StartTFTPServer()
                        End If
                    End If
                End If
' Reached after the address step, whether it was skipped, applied or declined. For example, a port
' change from 69 to 6969 with an unchanged address is handled only here.
breakhere:
                ' IPChanged being True means the port was already applied in the address step, so
                ' no second restart happens. If the user declined the address change, the port
                ' change is asked about again here.
                If tftp.ListenerPortNumber.ToString <> optionsform.txtport.Text AndAlso IPChanged = False Then
                    Dim PortChange As System.Windows.Forms.DialogResult
                    PortChange = Windows.Forms.DialogResult.Yes
                    If tftp.NumberSessions > 0 Then
                        PortChange = MessageBox.Show(Me, "There are currently " + tftp.NumberSessions.ToString + " active session.  Changing the Server UDP Port will disconnect these session.  Are you sure you want to do this?", "Options", MessageBoxButtons.YesNo)
                    End If
                    If PortChange = Windows.Forms.DialogResult.Yes Then
                        If regkey IsNot Nothing Then
                            regkey.SetValue("ServerUDPPort", optionsform.txtport.Text)
                        End If
                        StopTFTPServer()
                        tftp.ListenerPortNumber = Convert.ToInt32(optionsform.txtport.Text)
                        StartTFTPServer()
                    End If
                End If

                ' Resend interval and timeout are parsed with Convert.ToInt32. Non-numeric text
                ' throws, and the outer Catch logs it, leaving the settings below unapplied.
                tftp.ResendIntervalSeconds = Convert.ToInt32(optionsform.txtResend.Text)
                If regkey IsNot Nothing Then
                    regkey.SetValue("Resend", optionsform.txtResend.Text)
                End If
                tftp.TimeoutSeconds = Convert.ToInt32(optionsform.txtTimeout.Text)
                If regkey IsNot Nothing Then
                    regkey.SetValue("Timeout", optionsform.txtTimeout.Text)
                End If
                If optionsform.cboLoggingMethod.SelectedIndex > -1 Then
                    ' The logging method is passed as a two-element array: the chosen method name,
                    ' then its option text. LoggingOptions is saved even when no method is
                    ' selected.
                    tftp.LoggingMethod = New String() {optionsform.cboLoggingMethod.Items(optionsform.cboLoggingMethod.SelectedIndex).ToString, optionsform.txtChangeMethod.Text}
                    If regkey IsNot Nothing Then
                        regkey.SetValue("LoggingMethod", optionsform.cboLoggingMethod.Items(optionsform.cboLoggingMethod.SelectedIndex).ToString)
                    End If
                End If
                If regkey IsNot Nothing Then
                    regkey.SetValue("LoggingOptions", optionsform.txtChangeMethod.Text)
                End If
                Me.ShowAlert = optionsform.chkAlert.Checked
                Me.tsmiConnectionAlert.Checked = optionsform.chkAlert.Checked
                If regkey IsNot Nothing Then
                    regkey.SetValue("ConnectionAlert", optionsform.chkAlert.Checked.ToString)
                End If
                Me.FadeAlert = optionsform.chkFadeAlert.Checked
                If regkey IsNot Nothing Then
                    regkey.SetValue("FadeConnectionAlert", optionsform.chkFadeAlert.Checked.ToString)
                End If
                If regkey IsNot Nothing Then
                    regkey.SetValue("TFTPClientPath", optionsform.txtClientPath.Text)
                End If
                Me.CloseAlertOnFinish = optionsform.chkCloseAlert.Checked
                If regkey IsNot Nothing Then
                    regkey.SetValue("CloseAlertWindow", optionsform.chkCloseAlert.Checked.ToString)
                End If
                Me.TransparentAlert = optionsform.chkTransparent.Checked
                If regkey IsNot Nothing Then
                    regkey.SetValue("TransparentAlert", optionsform.chkTransparent.Checked.ToString)
                End If
                IP = ""
                For i As Integer = 0 To optionsform.lstIPs.Items.Count - 1
                    IP &= optionsform.lstIPs.Items(i).ToString
                    If i <> optionsform.lstIPs.Items.Count - 1 Then
                        IP &= ";"
                    End If
                Next
                If regkey IsNot Nothing Then
                    regkey.SetValue("BlockedIPs", IP)
                End If
                tftp.BlockedIPs = IP
                ' Refreshes the title, buttons and address display after any restart above.
                CheckListenState()
            End If
            ' The dialog is disposed only on the normal path. If an exception reaches the Catch,
            ' it is left for the garbage collector.
            optionsform.Dispose()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    ''' <summary>
    ''' Builds the server from registry values, falling back to the local defaults below for any
    ''' that are missing. It returns False when no key is open. When an exception is logged it also
    ''' returns False, because the function ends without a Return and yields the Boolean default.
    ''' </summary>
    Private Function CreateTFTPFromReg() As Boolean
        Try
            Dim tftpcreated As Boolean = False
            Dim serverIP As IPAddress = Nothing
            Dim tftpPath As String = Directory.GetCurrentDirectory
            Dim loggingLevel As String = "Info"
            Dim displayLevel As String = "Info"
            Dim accessMode As String = "Read Only"
            ' 69 is the standard TFTP port. The timeout of 10 and resend of 1 are the server's
            ' defaults in seconds, matching the ResendIntervalSeconds and TimeoutSeconds
            ' properties set in ShowOptionsForm.
            Dim serverPort As Integer = 69
            Dim allowOpt As Boolean = True
            Dim rrqwrqcheck As Boolean = True
            Dim timeout As Integer = 10
            Dim resend As Integer = 1
            Dim loggingmethod As String() = {"Windows Event", Assembly.GetExecutingAssembly.GetName.Name}
            Dim Sip As String
            If regkey IsNot Nothing Then
                If regkey.GetValue("Path") IsNot Nothing Then
                    tftpPath = regkey.GetValue("Path").ToString
                End If
                If regkey.GetValue("LoggingLevel") IsNot Nothing Then
                    loggingLevel = regkey.GetValue("LoggingLevel").ToString
                End If
                If regkey.GetValue("DisplayLevel") IsNot Nothing Then
                    displayLevel = regkey.GetValue("DisplayLevel").ToString
                End If
                If regkey.GetValue("FileAccess") IsNot Nothing Then
                    accessMode = regkey.GetValue("FileAccess").ToString
                End If
                If regkey.GetValue("AllowOptions") IsNot Nothing Then
                    If regkey.GetValue("AllowOptions").ToString.ToLower = "false" Then allowOpt = False
                End If
                If regkey.GetValue("RRQWRQStateCheck") IsNot Nothing Then
                    If regkey.GetValue("RRQWRQStateCheck").ToString.ToLower = "false" Then rrqwrqcheck = False
                End If
                If regkey.GetValue("ServerIPAddr") IsNot Nothing Then
                    Sip = regkey.GetValue("ServerIPAddr").ToString
                    If Sip.ToLower = "any" Then
                        serverIP = IPAddress.Any
                    Else
                        ' TryParse leaves serverIP as Nothing on bad text. The server is then
                        ' built with the constructor that takes no address.
                        IPAddress.TryParse(Sip, serverIP)
                    End If
                End If
                ' All three numbers share one FormatException handler. A bad port leaves Timeout
                ' and Resend unread at their defaults. Other conversion errors, such as overflow,
                ' fall through to the outer Catch.
                Try
                    If regkey.GetValue("ServerUDPPort") IsNot Nothing Then
                        serverPort = Convert.ToInt32(regkey.GetValue("ServerUDPPort"))
                    End If
                    If regkey.GetValue("Timeout") IsNot Nothing Then
                        timeout = Convert.ToInt32(regkey.GetValue("Timeout"))
                    End If
                    If regkey.GetValue("Resend") IsNot Nothing Then
                        resend = Convert.ToInt32(regkey.GetValue("Resend"))
                    End If
                Catch ex As FormatException
                End Try

                If regkey.GetValue("LoggingMethod") IsNot Nothing Then
                    loggingmethod(0) = regkey.GetValue("LoggingMethod").ToString
                End If
                If regkey.GetValue("LoggingOptions") IsNot Nothing Then
                    loggingmethod(1) = regkey.GetValue("LoggingOptions").ToString
                End If
                ' Repeats the alert and blocked-address reads done in the constructor. BlockedIPs
                ' must be loaded before the server is built, because it is passed to the server's
                ' constructor.
                If regkey.GetValue("ConnectionAlert") IsNot Nothing Then
                    If regkey.GetValue("ConnectionAlert").ToString.ToLower = "false" Then
                        ShowAlert = False
                    End If
                End If
                If regkey.GetValue("BlockedIPs") IsNot Nothing Then
                    BlockedIPs = regkey.GetValue("BlockedIPs").ToString
                End If
                If serverIP Is Nothing Then
                    tftp = New TFTPServ.TFTPServer(serverPort, tftpPath, loggingLevel, displayLevel, accessMode, allowOpt, rrqwrqcheck, resend, timeout, loggingmethod, BlockedIPs)
                Else
                    tftp = New TFTPServ.TFTPServer(serverPort, tftpPath, loggingLevel, displayLevel, accessMode, allowOpt, rrqwrqcheck, resend, timeout, loggingmethod, BlockedIPs, serverIP)
                End If
                tftpcreated = True
            End If
            Return tftpcreated
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Function
    ''' <summary>
    ''' Flips minimize-to-tray and its menu check mark separately, so the two stay matched only if
    ''' they start matched.
    ''' </summary>
    Private Sub tsmiHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiHide.Click
        Try
            HideWhenMin = Not HideWhenMin
            Me.tsmiHide.Checked = Not Me.tsmiHide.Checked
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub
    ''' <summary>
    ''' Timer callback running on a thread-pool thread. It warns once when the server stops
    ''' listening on its own, clears that flag when listening resumes, and refreshes the transfer
    ''' count on every tick.
    ''' </summary>
    Private Sub CheckListening(ByVal state As Object)
        Try
            If tftp.IsListening Then
                ShowedStopped = False
            Else
                If Not ShowedStopped Then
                    ShowedStopped = True
                    ' The warning, title and tray updates below marshal to the UI thread.
                    ' DisplayMessageBox waits there until the user dismisses the message.
                    If Not Me.Disposing AndAlso Not Me.IsDisposed Then
                        DisplayMessageBox("The TFTP server is currently not listening.  Please check event log for details.")
                        UpdateTitle("TFTP Server Plus - Not Running")
                        UpdateIconText("TFTP Server Plus - Not Running")
                    End If
                End If
                ShowedStopped = True
            End If
            UpdateActiveTransfers()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub
    ''' <summary>
    ''' Sets the window caption, marshalling to the UI thread when needed.
    ''' </summary>
    Private Sub UpdateTitle(ByVal text As String)
        Try
            If Me.InvokeRequired Then
                Dim d As New SetTextCallback(AddressOf UpdateTitle)
                If Not Me.Disposing AndAlso Not Me.IsDisposed Then
                    Try
                        Me.Invoke(d, New Object() {text})
                    Catch exD As ObjectDisposedException  'problem is window is closing. nothing to do about it. (have to catch)
                    End Try
                End If
            Else
                If Not disposing AndAlso Not isDisposed Then
                    Me.Text = text
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the tray tooltip, marshalling when needed. The text passed from CheckListening fits the
    ''' tooltip's length limit.
    ''' </summary>
    Private Sub UpdateIconText(ByVal text As String)

        Try
            If Me.InvokeRequired Then
                Dim d As New SetTextCallback(AddressOf UpdateIconText)
                If Not Me.Disposing AndAlso Not Me.IsDisposed Then
                    Try
                        Me.Invoke(d, New Object() {text})
                    Catch exD As ObjectDisposedException  'problem is window is closing. nothing to do about it. (have to catch)
                    End Try
                End If
            Else
                If Not disposing AndAlso Not isDisposed Then
                    notifyIcon1.Text = text
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try

    End Sub
    ''' <summary>
    ''' Shows a message owned by this form. When called from the timer thread it blocks that
    ''' callback until the box is closed.
    ''' </summary>
    Private Sub DisplayMessageBox(ByVal text As String)

        Try
            If Me.InvokeRequired Then
                Dim d As New SetTextCallback(AddressOf DisplayMessageBox)
                If Not Me.Disposing AndAlso Not Me.IsDisposed Then
                    Try
                        Me.Invoke(d, New Object() {text})
                    Catch exD As ObjectDisposedException  'problem is window is closing. nothing to do about it. (have to catch)
                    End Try
                End If
            Else
                If Not Me.Disposing AndAlso Not Me.IsDisposed Then
                    MessageBox.Show(Me, text)
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    Private Sub tsmiConnectionAlert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiConnectionAlert.Click
        Try
            ' Inverts the current check mark, stores the new state as "True" or "False" in the
            ' registry, then writes it back to the menu item.
            ShowAlert = Not Me.tsmiConnectionAlert.Checked
            If regkey IsNot Nothing Then
                regkey.SetValue("ConnectionAlert", ShowAlert.ToString)
            End If
            Me.tsmiConnectionAlert.Checked = ShowAlert
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    ''' <summary>
    ''' Accepts a drag only if it carries files, on the form and on both lists.
    ''' </summary>
    Private Sub File_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter, lvEvents.DragEnter, lbLog.DragEnter
        Try
            If e.Data.GetDataPresent((DataFormats.FileDrop).ToString(), False) Then
                e.Effect = DragDropEffects.All
            Else
                e.Effect = DragDropEffects.None
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    ''' <summary>
    ''' Copies each dropped file into the server directory. An existing file of the same name is
    ''' replaced only after the user confirms.
    ''' </summary>
    Private Sub File_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop, lvEvents.DragDrop, lbLog.DragDrop
        Dim droppedFile As String
        Dim index As Integer
        Dim result As DialogResult
        Try
            If e.Data.GetDataPresent((DataFormats.FileDrop).ToString(), False) Then

                Dim s As String
                For Each s In CType(e.Data.GetData((DataFormats.FileDrop).ToString(), False), String())
                    droppedFile = s
                    ' Finds the last path separator. For "C:\cfg\router.txt" the index is 6, so
                    ' Substring(6) is "\router.txt", which is appended to tftp.Path, and
                    ' Substring(7) is the bare name used in messages.
                    index = droppedFile.LastIndexOfAny({"\"c, "/"c})
                    If System.IO.File.Exists(tftp.Path + droppedFile.Substring(index)) Then
                        result = MessageBox.Show(Me, "The file " + droppedFile.Substring(index + 1) + " already exists, replace?", "Replace?", MessageBoxButtons.YesNo)
                        If result = Windows.Forms.DialogResult.Yes Then
                            System.IO.File.Copy(droppedFile, tftp.Path + droppedFile.Substring(index), True)
                            ' These lines are added without a Guid Tag, so timerEvents_Tick never
                            ' matches them to a process.
                            lvEvents.Items.Add("Copied file " + droppedFile.Substring(index + 1) + " to " + tftp.Path)
                        End If
                    Else
                        System.IO.File.Copy(droppedFile, tftp.Path + droppedFile.Substring(index))
                        lvEvents.Items.Add("Copied file " + droppedFile.Substring(index + 1) + " to " + tftp.Path)
                    End If
                Next s

            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    Private Sub tsbUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Process.Start("www.garlavo.com")
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    ''' <summary>
    ''' Returns the response body read as UTF-8. It returns Nothing when the request or the read
    ''' fails, because the inner Catch swallows those errors.
    ''' </summary>
    Private Function GetTextFromURL(ByVal URL As String) As String
        Dim ret As String = Nothing
        Try
            Dim wreq As HttpWebRequest = CType(WebRequest.Create(URL), HttpWebRequest)
            Try
                'Get the response stream.
                Dim wresp As System.Net.HttpWebResponse = CType(wreq.GetResponse(), HttpWebResponse)
                Dim resStream As Stream = wresp.GetResponseStream()
                Dim reader = New StreamReader(resStream, System.Text.Encoding.UTF8)
                ret = reader.ReadToEnd()
                'Cleanup the stuff...
                reader.Close()
                wresp.Close()
            Catch
            End Try
            Return ret
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
            Return ret
        End Try
    End Function

    Private Sub Client_Click()
        Try
            ' Starts the helper program with an argument and does not wait for it to exit.
            Shell("Splash.exe TFTPServerClient", AppWinStyle.NormalFocus, False, -1)
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    Private Sub tsslStates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            UpdateActiveTransfers()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    ''' <summary>
    ''' "1 Active Transfer" for one session, the plural otherwise, so zero shows "0 Active
    ''' Transfers".
    ''' </summary>
    Private Sub UpdateActiveTransfers()
        Try
            If tftp.NumberSessions = 1 Then
                UpdateStatesText("1 Active Transfer")
            Else
                UpdateStatesText(tftp.NumberSessions.ToString & " Active Transfers")
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the log panel and updates both the menu and the toolbar caption to offer the
    ''' opposite action.
    ''' </summary>
    Private Sub ViewLog_Click()

        Me.spConInformation.Panel2Collapsed = Not Me.spConInformation.Panel2Collapsed
        ' Sets the splitter to half of Panel2's height. For a height of 301, 150.5 is rounded by
        ' CInt to the even value 150.
        Me.spConInformation.SplitterDistance = CInt(CInt(Me.spConInformation.Panel2.Height.ToString()) / 2)
        If Me.spConInformation.Panel2Collapsed Then
            Me.ShowLogToolStripMenuItem.Text = "Show &Log"
            Me.UltraToolbarsManager1.Tools("ViewLog").SharedProps.Caption = "Show &Log"
        Else
            Me.ShowLogToolStripMenuItem.Text = "Hide &Log"
            Me.UltraToolbarsManager1.Tools("ViewLog").SharedProps.Caption = "Hide &Log"
        End If

    End Sub

#Region "tmrEvents"
    ''' <summary>
    ''' Walks every tracked process and finds its list item by Guid. It rewrites that item as timed
    ''' out, finished or in progress, removes finished processes, and reports files requested over
    ''' UDP back to the command's sender.
    ''' </summary>
    Private Sub timerEvents_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrEvents.Tick
        Dim doneProcess As Boolean = False
        Dim donelist As New ArrayList(5)
        Dim i As Integer
        Dim ident As Guid
        Dim link As TFTPServerProcess
        Try
            'check if any of the processes have completed. if so update the processing
            SyncLock ProcessesLock
                For i = 0 To Processes.Count - 1
                    link = CType(Processes(i), TFTPServerProcess)
                    For Each itm As ListViewItem In lvEvents.Items
                        If itm.Tag IsNot Nothing Then
                            ident = CType(itm.Tag, Guid)
                            If ident = link.ident AndAlso Not link.CurrState Is Nothing Then
                                Dim tstate As TFTPTransferState = link.CurrState.TransferState
                                ' A process that stopped listening while its transfer was still
                                ' open is reported as timed out and stops being tracked.
                                If Not link.IsListening AndAlso tstate.Opened Then
                                    itm.Text = "Connection timed out for remote host " + tstate.RemoteIPAddress
                                    donelist.Add(i)
                                ElseIf tstate.Closed Then
                                    ' Errors take priority, including "Transfer manually stopped"
                                    ' set by the stop-transfer handlers. Next, a closed read whose
                                    ' byte count differs from the file length is reported as
                                    ' partial.
                                    If link.CurrState.ErrorOccurred Then
                                        itm.Text = link.CurrState.ErrorMsg
                                    ElseIf tstate.TransferType = TFTPServ.TransferType.ReadRequest AndAlso tstate.BytesTransfered <> tstate.FileLength Then
                                        itm.Text = ("Only transfered " & tstate.BytesTransfered.ToString() & " bytes for file " & tstate.Filename & " to remote host " & tstate.RemoteIPAddress)
                                    Else
                                        ' The tick difference is divided by 10,000,000, the number
                                        ' of 100 ns ticks in a second, with CLng rounding to even.
                                        ' For example, 25,000,000 ticks gives 2.5, which rounds to
                                        ' 2 s, and a 5,000,000-byte file then shows 2,500,000
                                        ' bytes/sec. Under half a second rounds to 0, and the
                                        ' speed is then the file size.
                                        Dim seconds As Long = CLng((link.CurrState.StopTransferTicks - link.CurrState.StartTransferTicks) / 10000000)
                                        Dim speed As Long = link.CurrState.Filesize
                                        If seconds > 0 Then
                                            speed = CLng(link.CurrState.Filesize / seconds)
                                        End If
                                        If tstate.TransferType = TFTPServ.TransferType.ReadRequest Then
                                            itm.Text = ("Successfully sent file " & tstate.Filename & " (" & link.CurrState.Filesize.ToString() & " bytes) to " & tstate.RemoteIPAddress & " @ " & Now.ToString() & " (" & speed.ToString() & " bytes/sec).")
                                            ' Only the file named by the last UDP command triggers
                                            ' a reply, and only while RunBoolean is set. This
                                            ' branch clears RunBoolean, so the sender is told
                                            ' once.
                                            If FileName = tstate.Filename Then
                                                If RunBoolean = True Then
                                                    RunBoolean = False
                                                    If FileSender.Contains("ConfigViewer") Then
                                                        contactconfigviewer("Successfully sent file " & tstate.Filename & " to " & tstate.RemoteIPAddress & " @ " & Now.ToString())
                                                    ElseIf FileSender.Contains("ConfigUP") Then
                                                        contactconfiguploader("Successfully sent file " & tstate.Filename & " to " & tstate.RemoteIPAddress & " @ " & Now.ToString())
                                                    End If
                                                End If
                                                ' Restores the server directory saved before the UDP
                                                ' command redirected it, whether or not a reply was
                                                ' sent.
                                                FixDirInfo()
                                            End If

                                        ElseIf tstate.TransferType = TFTPServ.TransferType.WriteRequest Then
                                            itm.Text = ("Successfully received file " & tstate.Filename & " (" & link.CurrState.Filesize.ToString() & " bytes) from " & tstate.RemoteIPAddress & " @ " & Now.ToString() & " (" & speed.ToString() & " bytes/sec).")
                                            If FileName = tstate.Filename Then
                                                If RunBoolean = True Then
                                                    If FileSender.Contains("ConfigViewer") Then
                                                        contactconfigviewer("Successfully received file " & tstate.Filename & " From " & tstate.RemoteIPAddress & " @ " & Now.ToString())
                                                    ElseIf FileSender.Contains("ConfigComparer") Then
                                                        contactconfigviewer("Successfully received file " & tstate.Filename & " From " & tstate.RemoteIPAddress & " @ " & Now.ToString())
                                                    ElseIf FileSender.Contains("ConfigDown") Then
                                                        ' A write requested by a "ConfigDown" sender is not
                                                        ' replied to. Instead, the received file is opened
                                                        ' after the lock is released.
                                                        doneProcess = True
                                                    End If
                                                End If
                                                FixDirInfo()
                                            End If
                                        End If
                                    End If
                                    ' Every closed transfer is marked for removal, whatever its
                                    ' outcome.
                                    donelist.Add(i)
                                ElseIf tstate.TransferType = TFTPServ.TransferType.ReadRequest Then
                                    ' Read progress is bytes sent over file length. For example,
                                    ' 512 of 2048 bytes shows "25%".
                                    Dim percent As Double = Math.Round(Convert.ToDouble(tstate.BytesTransfered) / Convert.ToDouble(tstate.FileLength) * 100)

                                    itm.Text = ("Remote host " & tstate.RemoteIPAddress & " is retrieving file " & tstate.Filename & " " & percent.ToString & "%")
                                ElseIf tstate.TransferType = TFTPServ.TransferType.WriteRequest Then
                                    ' For writes, a percentage is shown only when the
                                    ' transfer-size option supplied the size. Otherwise the raw
                                    ' byte count is shown.
                                    If link.CurrState.TransferSizeOption Then
                                        Dim percent As Double = Math.Round(Convert.ToDouble(tstate.BytesTransfered) / Convert.ToDouble(link.CurrState.Filesize) * 100)
                                        itm.Text = ("Remote host " & tstate.RemoteIPAddress & " is sending file " & tstate.Filename & " " & percent.ToString & "%")
                                    Else
                                        itm.Text = ("Remote host " & tstate.RemoteIPAddress & " is sending file " & tstate.Filename & " " & tstate.BytesTransfered.ToString() & " bytes received")
                                    End If
                                End If
                            End If
                        End If
                    Next
                Next

                ' Removes from the highest index down so earlier indexes stay valid. donelist {1,
                ' 3} removes 3 first, then 1.
                For i = donelist.Count - 1 To 0 Step -1
                    Processes.RemoveAt(CInt(Fix(donelist(i))))
                Next
            End SyncLock

            If doneProcess = True Then
                ' FileDir and FileName are joined directly, so the path works only if FileDir ends
                ' with a separator.
                Dim checkstr As String = FileDir + FileName
                Try
                    ' The received file is opened for reading in Notepad, never started itself.
                    Process.Start("notepad.exe", """" & checkstr & """")
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub
#End Region
#Region "Ultra ToolBar Manager"
    Private Sub UltraStatusBar1_Click(sender As System.Object, e As System.EventArgs) Handles UltraStatusBar1.Click
        Try
            UpdateActiveTransfers()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches toolbar clicks by tool key. Unknown keys do nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case Is = "tsbStartStop"
                    StartStop_Click()
                Case Is = "TFTPClient"
                    Client_Click()
                Case Is = "Options"
                    ShowOptionsForm()
                Case Is = "ViewLog"
                    ViewLog_Click()
                Case Is = "Exit"
                    Me.Close()
                Case Is = "About"
                    About_Click()
                Case Is = "Events"
                    ExportEvents()
                Case Is = "Log"
                    ExportLog()
                Case Is = "Both"
                    ExportBoth()
                Case Is = "Contents"
                    Try
                        ' Opens the help file through its file association. Failures are ignored.
                        Process.Start("garlavo.chm")
                    Catch e1 As Exception
                    End Try
                Case Is = "Submit Feedback"
                    mainModule.SubmitFeedback()
            End Select
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    ''' <summary>
    ''' Writes a "TFTP Server Events" header, then one line per event item, to a text file the user
    ''' chooses. Nothing is written if the dialog is cancelled.
    ''' </summary>
    Public Sub ExportEvents()
        Try
            Dim z As Integer
            Dim SaveString As String = ""
            Dim saveDialog As New SaveFileDialog
            Dim fileWriter As IO.StreamWriter
            saveDialog.AddExtension = True
            saveDialog.Filter = "Text File | *.txt"
            saveDialog.DefaultExt = "*.txt"
            SaveString &= "TFTP Server Events" & vbNewLine
            For z = 0 To lvEvents.Items.Count - 1
                SaveString &= lvEvents.Items(z).Text.ToString & vbNewLine
            Next
            saveDialog.FilterIndex = 0
            saveDialog.RestoreDirectory = True
            If saveDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                fileWriter = New IO.StreamWriter(saveDialog.FileName)
                fileWriter.Write(SaveString)
                fileWriter.Close()
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub
    ''' <summary>
    ''' Same as ExportEvents but for the lbLog lines, under a "TFTP Server Log" header.
    ''' </summary>
    Public Sub ExportLog()
        Try
            Dim z As Integer
            Dim SaveString As String = ""
            Dim saveDialog As New SaveFileDialog
            Dim fileWriter As IO.StreamWriter
            saveDialog.AddExtension = True
            saveDialog.Filter = "Text File | *.txt"
            saveDialog.DefaultExt = "*.txt"
            SaveString &= "TFTP Server Log" & vbNewLine
            For z = 0 To lbLog.Items.Count - 1
                SaveString &= lbLog.Items(z).ToString & vbNewLine
            Next
            saveDialog.FilterIndex = 0
            saveDialog.RestoreDirectory = True
            If saveDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                fileWriter = New IO.StreamWriter(saveDialog.FileName)
                fileWriter.Write(SaveString)
                fileWriter.Close()
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub
    ''' <summary>
    ''' Writes the events section, a blank line, then the log section into a single file.
    ''' </summary>
    Public Sub ExportBoth()
        Try
            Dim z As Integer
            Dim SaveString As String = ""
            Dim saveDialog As New SaveFileDialog
            Dim fileWriter As IO.StreamWriter
            saveDialog.AddExtension = True
            saveDialog.Filter = "Text File | *.txt"
            saveDialog.DefaultExt = "*.txt"
            SaveString &= "TFTP Server Events" & vbNewLine
            For z = 0 To lvEvents.Items.Count - 1
                SaveString &= lvEvents.Items(z).Text.ToString & vbNewLine
            Next
            SaveString &= vbNewLine
            SaveString &= "TFTP Server Log" & vbNewLine
            For z = 0 To lbLog.Items.Count - 1
                SaveString &= lbLog.Items(z).ToString & vbNewLine
            Next
            saveDialog.FilterIndex = 0
            saveDialog.RestoreDirectory = True
            If saveDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                fileWriter = New IO.StreamWriter(saveDialog.FileName)
                fileWriter.Write(SaveString)
                fileWriter.Close()
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Handles a comma-separated command
    ''' "TFTPServer,sender,replyPort,directory,fileName,runFlag[,replyHost]". It points the server
    ''' at the given directory and records what timerEvents_Tick needs to report completion. The
    ''' previous fields are cleared first, so a failed or unknown command leaves no stale request.
    ''' </summary>
    Private Sub Udpport2_OnDataIn(ByVal sender As Object, ByVal e As nsoftware.IPWorks.UdpportDataInEventArgs) Handles Udpport2.OnDataIn
        Try
            FileDir = ""
            FileName = ""
            RunBoolean = False
            FileSender = ""
            Dim SplitArray(6) As String
            ' Split returns a new array sized to the fields present, replacing the one declared
            ' above. A command with fewer than six fields throws here, and the inner Catch handles
            ' it.
            SplitArray = Split(e.Datagram, ",")
            ' Saves the current directory before any change. FixDirInfo and the error path restore
            ' it from here.
            tempdir = tftp.Path
            Try
                Select Case SplitArray(0).ToString
                    Case Is = "TFTPServer"
                        FileSender = SplitArray(1).ToString
                        Dim listenport As String = SplitArray(2).ToString
                        Udpport2.RemotePort = CInt(listenport)
                        FileDir = SplitArray(3).ToString
                        FileName = SplitArray(4).ToString

                        Dim oRunBoolean As String
                        oRunBoolean = SplitArray(5).ToString
                        Try
                            Dim listenip As String = SplitArray(6).ToString
                            Udpport2.RemoteHost = listenip
                        Catch exE As Exception
                        End Try
                        savefiledir = tempdir
                        ' CBool throws on text that is not a Boolean. The inner Catch then
                        ' restores the old directory and clears RunBoolean.
                        RunBoolean = CBool(oRunBoolean)

                        Try
                            Dim TFTPFILEPATH As New TFTPServ.TFTPServer
                            ' The assignment makes the local refer to the running server, so the
                            ' new Path applies to tftp itself. The newly constructed TFTPServer is
                            ' discarded.
                            TFTPFILEPATH = tftp
                            TFTPFILEPATH.Path = FileDir
                            tftp = TFTPFILEPATH
                        Catch ex As Exception
                        End Try

                        ' The temporary directory is also saved to the registry. It stays there
                        ' until FixDirInfo writes tempdir back.
                        If regkey IsNot Nothing Then
                            regkey.SetValue("Path", FileDir)
                        End If
                End Select
            Catch ex As Exception
                tftp.Path = tempdir
                If regkey IsNot Nothing Then
                    regkey.SetValue("Path", tempdir)
                End If
                RunBoolean = False
            End Try
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub
    ''' <summary>
    ''' Replies with the "ConfigUp," prefix through Udpport2, to the port and host taken from the
    ''' last command.
    ''' </summary>
    Public Sub contactconfiguploader(ByVal sendstring As String)
        Try
            Udpport2.DataToSend = "ConfigUp," & sendstring
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub
    ''' <summary>
    ''' Replies prefixed with the sender name from the last command, so ConfigComparer completions
    ''' also reach their sender through this method.
    ''' </summary>
    Public Sub contactconfigviewer(ByVal sendstring As String)
        Try
            Udpport2.DataToSend = FileSender & "," & sendstring
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub
    ''' <summary>
    ''' Puts back the directory saved in tempdir, in both the server and the registry.
    ''' </summary>
    Public Sub FixDirInfo()
        Try
            tftp.Path = tempdir
            If regkey IsNot Nothing Then
                regkey.SetValue("Path", tempdir)
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub


    Private Sub btnLaunch_Click(sender As System.Object, e As System.EventArgs)
        Client_Click()
    End Sub


    Private Sub clearLogToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles clearLogToolStripMenuItem.Click
        Try
            lbLog.Items.Clear()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    ''' <summary>
    ''' Stops the selected transfer by matching its item's Guid against the tracked processes. The
    ''' process is marked with an error first, so the next timer tick shows "Transfer manually
    ''' stopped" rather than a timeout. An untagged item compares as Guid.Empty.
    ''' </summary>
    Private Sub stopTransferToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles stopTransferToolStripMenuItem.Click
        Try
            If lvEvents.SelectedIndices.Count > 0 Then
                Dim itm As ListViewItem = lvEvents.Items.Item(lvEvents.SelectedIndices(0))
                SyncLock ProcessesLock
                    For i As Integer = 0 To Processes.Count - 1
                        Dim link As TFTPServerProcess = CType(Processes(i), TFTPServerProcess)
                        Dim ident As Guid
                        If itm.Tag IsNot Nothing Then
                            ident = CType(itm.Tag, Guid)
                        End If
                        If ident = link.ident Then
                            link.CurrState.ErrorOccurred = True
                            link.CurrState.ErrorMsg = "Transfer manually stopped"
                            link.StopListener()
                        End If
                    Next
                End SyncLock
            Else
                MessageBox.Show("You must first select an event")
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    ''' <summary>
    ''' Removes only the first selected event line. Its process stays in Processes.
    ''' </summary>
    Private Sub clearEventToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles clearEventToolStripMenuItem.Click
        Try
            If lvEvents.SelectedIndices.Count > 0 Then
                lvEvents.Items.RemoveAt(lvEvents.SelectedIndices(0))
            Else
                MessageBox.Show("You must first select an event")
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub


    ''' <summary>
    ''' Enables the stop and clear commands only while an event is selected.
    ''' </summary>
    Private Sub lvEvents_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles lvEvents.SelectedIndexChanged
        Try
            If lvEvents.SelectedIndices.Count > 0 Then
                stopTransferToolStripMenuItem.Enabled = True
                clearEventToolStripMenuItem.Enabled = True
                btnstoptrans.Enabled = True
            Else
                stopTransferToolStripMenuItem.Enabled = False
                clearEventToolStripMenuItem.Enabled = False
                btnstoptrans.Enabled = False
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    Private Sub UltraButton4_Click(sender As System.Object, e As System.EventArgs)
        lbLog.Items.Clear()
    End Sub

    Private Sub btnclearall_Click(sender As System.Object, e As System.EventArgs)
        Try
            lvEvents.Items.Clear()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    Private Sub btnClearevent_Click(sender As System.Object, e As System.EventArgs)
        If lvEvents.SelectedIndices.Count > 0 Then
            lvEvents.Items.RemoveAt(lvEvents.SelectedIndices(0))
        Else
            MessageBox.Show("You must first select an event")
        End If
    End Sub

    ''' <summary>
    ''' Same matching and stop logic as the context-menu item, for the toolbar button.
    ''' </summary>
    Private Sub btnstoptrans_Click(sender As System.Object, e As System.EventArgs) Handles btnstoptrans.Click
        Try
            If lvEvents.SelectedIndices.Count > 0 Then
                Dim itm As ListViewItem = lvEvents.Items.Item(lvEvents.SelectedIndices(0))
                SyncLock ProcessesLock
                    For i As Integer = 0 To Processes.Count - 1
                        Dim link As TFTPServerProcess = CType(Processes(i), TFTPServerProcess)
                        Dim ident As Guid
                        If itm.Tag IsNot Nothing Then
                            ident = CType(itm.Tag, Guid)
                        End If
                        If ident = link.ident Then
                            link.CurrState.ErrorOccurred = True
                            link.CurrState.ErrorMsg = "Transfer manually stopped"
                            link.StopListener()
                        End If
                    Next
                End SyncLock
            Else
                MessageBox.Show("You must first select an event")
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
            lbLog.Items.Add("Error Log Location - " & UserAppData.AppPath & "\Errors\" & My.Application.ToString & "\")
        End Try
    End Sub

    Private Sub btnStarttftpt_Click(sender As System.Object, e As System.EventArgs) Handles btnStarttftpt.Click
        StartStop_Click()
    End Sub

    Private Sub LaunchTFTPServerClientToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles LaunchTFTPServerClientToolStripMenuItem.Click
        Client_Click()
    End Sub

    ''' <summary>
    ''' Both the settings and options menu items open the same options dialog.
    ''' </summary>
    Private Sub SettingsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SettingsToolStripMenuItem.Click, optionsToolStripMenuItem.Click
        ShowOptionsForm()
    End Sub

    Private Sub ShowLogToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ShowLogToolStripMenuItem.Click
        ViewLog_Click()
    End Sub
End Class
End Namespace
