Imports System.IO
Imports System.Net
Imports System.Text
Imports Infragistics.Win.UltraWinToolbars
Imports Microsoft.Win32
Imports TFTP_Server_Plus.TFTPUtil

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The server's jobs through its main form, with a test socket on loopback as the remote host.</summary>
Public Class ServerTests
    Implements IDisposable

    Private Const Key As String = "Software\TFTPServerPlus"
    Private ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "tftp023-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Port As Integer = FreePort()
    ' Mono keeps the registry in ~/.mono/registry, shared by every process of the user: another run of these tests
    ' (a second checkout, a CI run) would rewrite or delete the key mid-test. Each test holds a lock on this file
    ' (fcntl, freed with the process too) while it uses the key.
    Private ReadOnly RegistryLock As New FileStream(Path.Combine(Path.GetTempPath(), "tftp023-registry.lock"), FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite)
    Private Form As frmMain

    Public Sub New()
        ' Each test loads the main form, whose start-up version check leaves its web response open (the
        ' program loads it once per run); Mono keeps such a connection busy, so past the default limit of
        ' two per host a later load would wait out the 100 s request timeout.
        ServicePointManager.DefaultConnectionLimit = 100
        Dim waited = Stopwatch.StartNew()
        Do
            Try
                RegistryLock.Lock(0, 1)
                Exit Do
            Catch ex As IOException When waited.ElapsedMilliseconds < 120000
                Threading.Thread.Sleep(100)
            End Try
        Loop
        Directory.CreateDirectory(Root)
        File.WriteAllText(Path.Combine(Root, "hello.txt"), "hello tftp!")
        File.WriteAllBytes(Path.Combine(Root, "big.bin"), New Byte(1999) {})
    End Sub

    ''' <summary>Saves the settings (defaults here, then name=value pairs) and starts the form as the program does.</summary>
    Private Function Start(ParamArray settings As String()) As frmMain
        Registry.CurrentUser.DeleteSubKeyTree(Key, False)
        Using k = Registry.CurrentUser.CreateSubKey(Key)
            For Each kv In {"ServerUDPPort=" & Port, "Path=" & Root, "ServerIPAddr=127.0.0.1", "FileAccess=Read and Write", "ConnectionAlert=False",
                            "Resend=1", "Timeout=3", "LoggingMethod=Text File", "LoggingOptions=" & Path.Combine(Root, "tftp.log")}.Concat(settings)
                k.SetValue(kv.Substring(0, kv.IndexOf("="c)), kv.Substring(kv.IndexOf("="c) + 1))
            Next
        End Using
        Form = TFTP_Server_Plus.My.MyProject.Forms.frmMain
        Using New Dialogs(DialogResult.OK)
            Form.Show()
            WaitFor(Function() Server.IsListening)
        End Using
        Return Form
    End Function

    Private ReadOnly Property Server As TFTPServ.TFTPServer
        Get
            Return CType(Field(Form, "tftp"), TFTPServ.TFTPServer)
        End Get
    End Property

    Private ReadOnly Property Events As ListView
        Get
            Return CType(Field(Form, "lvEvents"), ListView)
        End Get
    End Property

    Private ReadOnly Property Log As ListBox
        Get
            Return CType(Field(Form, "lbLog"), ListBox)
        End Get
    End Property

    ''' <summary>Reads a one-block file from the server as a client would; returns its text.</summary>
    Private Function Fetch(ByVal file As String) As String
        Using p As New Peer("127.0.0.1", Port)
            p.Send(1, file, "octet")
            Dim d = p.Receive()
            Assert.Equal(3, Peer.Op(d))
            p.Send(4, 1)
            Return Encoding.ASCII.GetString(d, 4, d.Length - 4)
        End Using
    End Function

    Private Sub Tool(ByVal key As String)
        CallMember(Form, "UltraToolbarsManager1_ToolClick", Form.UltraToolbarsManager1, New ToolClickEventArgs(Form.UltraToolbarsManager1.Tools(key)))
    End Sub

    <Fact>
    Public Sub ServerStartsOnItsPortAndStartStopToggles()
        Start()
        Assert.Equal(Port.ToString(), Form.UltraStatusBar1.Panels("tsslPort").Text)
        Assert.Equal("Stop TFTP Server", Form.btnStarttftpt.Text)
        Click(Form, "btnStarttftpt_Click")
        Assert.False(Server.IsListening)
        Assert.Equal("Start TFTP Server", Form.btnStarttftpt.Text)
        Click(Form, "tsmiStartStop_Click")
        Assert.True(Server.IsListening)
        Assert.Equal("Stop TFTP Server", Form.btnStarttftpt.Text)
        Assert.Equal("hello tftp!", Fetch("hello.txt"))
    End Sub

    <Fact>
    Public Sub ReadAndWriteShowInTheListAndTheLog()
        Start()
        Assert.Equal("hello tftp!", Fetch("hello.txt"))
        WaitFor(Function() Events.Items.Count = 1 AndAlso Events.Items(0).Text.StartsWith("Successfully sent file hello.txt (11 bytes) to 127.0.0.1"))
        Using p As New Peer("127.0.0.1", Port)
            p.Send(2, "up.txt", "octet")
            Assert.Equal(4, Peer.Op(p.Receive()))
            p.Send(3, 1, Encoding.ASCII.GetBytes("uploaded"))
            Assert.Equal(4, Peer.Op(p.Receive()))
        End Using
        WaitFor(Function() Events.Items.Count = 2 AndAlso Events.Items(1).Text.StartsWith("Successfully received file up.txt (8 bytes) from 127.0.0.1"))
        Assert.Equal("uploaded", File.ReadAllText(Path.Combine(Root, "up.txt")))
        WaitFor(Function() Log.Items.Cast(Of String)().Any(Function(l) l.Contains("Received file up.txt (8 bytes)")))
        Assert.Contains("Sent file hello.txt", File.ReadAllText(Path.Combine(Root, "tftp.log")))
    End Sub

    <Fact>
    Public Sub StopSelectedTransferThenClearEventsAndLog()
        Start()
        Using p As New Peer("127.0.0.1", Port)
            p.Send(1, "big.bin", "octet")
            Assert.Equal(3, Peer.Op(p.Receive()))
            WaitFor(Function() Events.Items.Count = 1)
            Events.Items(0).Selected = True
            Click(Form, "btnstoptrans_Click")
            Dim d As Byte()
            Do
                d = p.Receive()
            Loop Until d Is Nothing OrElse Peer.Op(d) = 5
            Assert.NotNull(d)
        End Using
        WaitFor(Function() Events.Items(0).Text = "Transfer manually stopped")
        Fetch("hello.txt")
        WaitFor(Function() Events.Items.Count = 2)
        Click(Form, "clearEventToolStripMenuItem_Click")
        Assert.Equal(1, Events.Items.Count)
        Assert.StartsWith("Remote host 127.0.0.1 is retrieving file hello.txt", Events.Items(0).Text)
        Click(Form, "tsmiClear_Click")
        Assert.Equal(0, Events.Items.Count)
        Click(Form, "clearLogToolStripMenuItem_Click")
        Assert.Equal(0, Log.Items.Count)
    End Sub

    <Fact>
    Public Sub ExportWritesEventsAndLogToATextFile()
        Start()
        Fetch("hello.txt")
        WaitFor(Function() Events.Items.Count = 1 AndAlso Events.Items(0).Text.StartsWith("Successfully"))
        Dim out As String = Path.Combine(Root, "both.txt")
        Using New Answer(Answer.FileName(out))
            Tool("Both")
        End Using
        Dim text As String = File.ReadAllText(out)
        Assert.Contains("TFTP Server Events" & vbNewLine & "Successfully sent file hello.txt", text)
        Assert.Contains("TFTP Server Log", text)
        Assert.Contains("Sent file hello.txt (11 bytes)", text)
    End Sub

    <Fact>
    Public Sub SettingsApplyPortAccessOptionsAndBlockedAddresses()
        Start()
        Dim newPort As Integer = FreePort()
        Using New Answer(Sub(o)
                             Dim opt = DirectCast(o, frmOptions)
                             opt.txtport.Text = newPort.ToString()
                             opt.cboFileAccess.SelectedIndex = Enumerable.Range(0, opt.cboFileAccess.Items.Count).First(Function(i) opt.cboFileAccess.Items(i).DisplayText = "Read Only")
                             opt.chkTFTPOptions.Checked = False
                             opt.lstIPs.Items.Add("127.0.0.2")
                             opt.btnok.PerformClick()
                         End Sub)
            Click(Form, "SettingsToolStripMenuItem_Click")
        End Using
        Using k = Registry.CurrentUser.OpenSubKey(Key)
            Assert.Equal(newPort.ToString(), k.GetValue("ServerUDPPort"))
            Assert.Equal("Read Only", k.GetValue("FileAccess"))
            Assert.Equal("127.0.0.2", k.GetValue("BlockedIPs"))
            Assert.Equal(Root, k.GetValue("Path"))
        End Using
        Assert.Equal(newPort.ToString(), Form.UltraStatusBar1.Panels("tsslPort").Text)
        Using blocked As New Peer("127.0.0.2", newPort)
            blocked.Send(1, "hello.txt", "octet")
            Dim d = blocked.Receive()
            Assert.Equal(5, Peer.Op(d))
            Assert.Contains("Access denied", Peer.Text(d, 4))
        End Using
        Using p As New Peer("127.0.0.1", newPort)
            p.Send(2, "new.txt", "octet")
            Dim d = p.Receive()
            Assert.Equal(5, Peer.Op(d))
            Assert.Equal(2, d(3))
            p.Target = New IPEndPoint(IPAddress.Loopback, newPort)
            p.Send(1, "big.bin", "octet", "blksize", "1024")
            d = p.Receive()
            Assert.Equal(3, Peer.Op(d))
            Assert.Equal(516, d.Length)
        End Using
    End Sub

    <Fact>
    Public Sub AlertPopsUpPerTransferAndTrayRestores()
        Start("ConnectionAlert=True", "CloseAlertWindow=False", "FadeConnectionAlert=False")
        Fetch("hello.txt")
        WaitFor(Function() Application.OpenForms.OfType(Of frmTransferAlert)().Any())
        Dim alert = Application.OpenForms.OfType(Of frmTransferAlert)().First()
        WaitFor(Function() alert.lblInfo.Text = "Remote host 127.0.0.1 finished receiving file hello.txt")
        alert.Invoke(New Action(AddressOf alert.Close))
        Click(Form, "tsmiConnectionAlert_Click")
        Using k = Registry.CurrentUser.OpenSubKey(Key)
            Assert.Equal("False", k.GetValue("ConnectionAlert"))
        End Using
        Form.Hide()
        CallMember(Form, "notifyIcon1_MouseDoubleClick", Nothing, Nothing)
        Assert.True(Form.Visible)
        Assert.Equal(FormWindowState.Normal, Form.WindowState)
    End Sub

    <Fact>
    Public Sub ControlMessagePointsTheRootAtAFolderAndReportsTheSentFile()
        Start()
        Dim other As String = Path.Combine(Root, "other")
        Directory.CreateDirectory(other)
        File.WriteAllText(Path.Combine(other, "cfg.txt"), "config")
        Using caller As New Peer("127.0.0.1", 64000)
            caller.Send(Encoding.ASCII.GetBytes("TFTPServer,ConfigViewer," & caller.Port & "," & other & ",cfg.txt,True,127.0.0.1"))
            WaitFor(Function() Server.Path = other)
            Assert.Equal("config", Fetch("cfg.txt"))
            Dim reply = caller.Receive(5000)
            Assert.StartsWith("ConfigViewer,Successfully sent file cfg.txt to 127.0.0.1", Encoding.UTF8.GetString(reply))
        End Using
        Assert.Equal(Root, Server.Path)
    End Sub

    <Fact>
    Public Sub AboutOpensFromTheHelpMenu()
        Start()
        Using d As New Dialogs(DialogResult.OK)
            Tool("About")
            Assert.Contains(d.Seen, Function(s) s.StartsWith("About GARLAVO"))
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Form IsNot Nothing Then
            Using New Dialogs(DialogResult.Yes)
                Form.Close()
            End Using
            Form.Dispose()
        End If
        Registry.CurrentUser.DeleteSubKeyTree(Key, False)
        RegistryLock.Dispose()
        Try
            Directory.Delete(Root, True)
        Catch
        End Try
    End Sub
End Class
