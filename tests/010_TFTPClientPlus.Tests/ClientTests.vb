Imports System.IO
Imports System.Net
Imports System.Threading
Imports Infragistics.Win.UltraWinToolbars
Imports Microsoft.Win32
Imports TFTP_Client_Plus.TFTPUtil

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The client's jobs through its main form, against the suite's TFTP server (or a test socket) on loopback.</summary>
Public Class ClientTests
    Implements IDisposable

    Private Const Key As String = "Software\TFTPUtil Client"
    Private ReadOnly Local As String = Path.Combine(Path.GetTempPath(), "tftp010-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly Remote As String = Path.Combine(Local, "server")
    Private ReadOnly Port As Integer = FreePort()
    Private ReadOnly Server As New TFTPServ.TFTPServer(Port, Remote, "Info", "Info", "Read and Write", True, True, 1, 5, {"Text File", ""}, "", IPAddress.Loopback)
    Private Form As frmMain

    Public Sub New()
        ' Each test loads the main form, whose start-up version check leaves its web response open (the
        ' program loads it once per run); Mono keeps such a connection busy, so past the default limit of
        ' two per host a later load would wait out the 100 s request timeout.
        ServicePointManager.DefaultConnectionLimit = 100
        Directory.CreateDirectory(Remote)
        File.WriteAllBytes(Path.Combine(Remote, "remote.txt"), Enumerable.Repeat(CByte(65), 1500).ToArray())
        File.WriteAllText(Path.Combine(Local, "mine.txt"), "upload me")
        Dim t As New Thread(AddressOf Server.StartListener) With {.IsBackground = True}
        t.Start()
        Registry.CurrentUser.DeleteSubKeyTree(Key, False)
        Using k = Registry.CurrentUser.CreateSubKey(Key)
            For Each kv In {"Path=" & Local, "FileSize=True", "LoggingMethod=Text File", "LoggingOptions=" & Path.Combine(Local, "client.log")}
                k.SetValue(kv.Substring(0, kv.IndexOf("="c)), kv.Substring(kv.IndexOf("="c) + 1))
            Next
        End Using
        Form = TFTP_Client_Plus.My.MyProject.Forms.frmMain
        Using New Dialogs(DialogResult.OK)
            Form.Show()
            Application.DoEvents()
        End Using
        WaitFor(Function() Server.IsListening)
    End Sub

    Private ReadOnly Property Events As List(Of String)
        Get
            Return CType(Field(Form, "lbEvents"), ListBox).Items.Cast(Of String)().ToList()
        End Get
    End Property

    Private Sub Transfer(ByVal handler As String, ByVal file As String, ByVal toPort As Integer)
        Form.txtHost.Text = "127.0.0.1"
        CType(Field(Form, "txtPort"), TextBox).Text = toPort.ToString()
        Form.txtFilename.Text = file
        Click(Form, handler)
    End Sub

    Private Sub Tool(ByVal key As String)
        CallMember(Form, "UltraToolbarsManager1_ToolClick", Form.UltraToolbarsManager1, New ToolClickEventArgs(Form.UltraToolbarsManager1.Tools(key)))
    End Sub

    <Fact>
    Public Sub DownloadAndUploadShowProgressAndEvents()
        Transfer("btnGetFile_Click", "remote.txt", Port)
        WaitFor(Function() Events.Any(Function(e) e.Contains("Downloaded file remote.txt (1500 bytes) from 127.0.0.1")))
        Assert.Equal(1500, New FileInfo(Path.Combine(Local, "remote.txt")).Length)
        Assert.Contains(Events, Function(e) e.Contains("remote.txt: 512 of 1500 bytes (30%)"))
        Transfer("btnPutFile_Click", Path.Combine(Local, "mine.txt"), Port)
        WaitFor(Function() Events.Any(Function(e) e.Contains("Uploaded file mine.txt (9 bytes) to 127.0.0.1")))
        Assert.Equal("upload me", File.ReadAllText(Path.Combine(Remote, "mine.txt")))
    End Sub

    <Fact>
    Public Sub MissingRemoteFileShowsTheServersErrorAndClearEmptiesTheList()
        Transfer("btnGetFile_Click", "nope.txt", Port)
        WaitFor(Function() Events.Any(Function(e) e.Contains("Error from 127.0.0.1: File not found")))
        Assert.False(File.Exists(Path.Combine(Local, "nope.txt")))
        Click(Form, "clearLogToolStripMenuItem_Click")
        Assert.Empty(Events)
    End Sub

    <Fact>
    Public Sub BrowsePutsTheChosenFileInTheNameBox()
        Dim chosen As String = Path.Combine(Local, "mine.txt")
        Using New Answer(Answer.FileName(chosen))
            Click(Form, "btnBrowse_Click")
        End Using
        Assert.Equal(chosen, Form.txtFilename.Text)
    End Sub

    <Fact>
    Public Sub SettingsAreSavedAndTheNextTransferAsksForThem()
        Using New Answer(Sub(o)
                             Dim opt = DirectCast(o, frmOptions)
                             opt.txtBlockSize.Text = "1024"
                             opt.txtTimeout.Text = "5"
                             opt.chkFileSize.Checked = True
                             opt.btnOK.PerformClick()
                         End Sub)
            Tool("Settings")
        End Using
        Using k = Registry.CurrentUser.OpenSubKey(Key)
            Assert.Equal("1024", k.GetValue("BlockSize"))
            Assert.Equal("5", k.GetValue("Timeout"))
            Assert.Equal("True", k.GetValue("FileSize"))
            Assert.Equal("Text File", k.GetValue("LoggingMethod"))
            Assert.Equal(Path.Combine(Local, "client.log"), k.GetValue("LoggingOptions"))
        End Using
        Using p As New Peer("127.0.0.1", 0)
            Transfer("btnGetFile_Click", "x.txt", p.Port)
            Dim rrq = p.Receive()
            Assert.Equal("x.txt|octet|timeout|5|blksize|1024|tsize|0", Peer.Text(rrq, 2))
            p.Send(5, 1, "File not found")
        End Using
        WaitFor(Function() File.ReadAllText(Path.Combine(Local, "client.log")).Contains("Requesting file x.txt"))
    End Sub

    <Fact>
    Public Sub ClosingWithATransferRunningAsksFirst()
        Using p As New Peer("127.0.0.1", 0)
            Transfer("btnGetFile_Click", "slow.txt", p.Port)
            Assert.Equal(1, Peer.Op(p.Receive()))
            Using d As New Dialogs(DialogResult.No)
                Form.Close()
                Assert.Equal("Options", d.Seen.Single().Split(":"c)(0))
            End Using
            Assert.False(Form.IsDisposed)
            Using New Dialogs(DialogResult.Yes)
                Form.Close()
            End Using
            Assert.True(Form.IsDisposed)
            Dim d2 As Byte()
            Do
                d2 = p.Receive()
            Loop Until d2 Is Nothing OrElse Peer.Op(d2) = 5
            Assert.Equal("Transfer cancelled", Peer.Text(d2, 4))
        End Using
    End Sub

    <Fact>
    Public Sub HelpMenuOpensAboutAndAsksBeforeFeedback()
        Using d As New Dialogs(DialogResult.OK, DialogResult.No)
            Tool("About")
            Tool("Submit Feedback")
            Assert.Contains(d.Seen, Function(s) s.StartsWith("About GARLAVO"))
            Assert.Contains(d.Seen, Function(s) s.StartsWith("Submit Feedback?"))
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Form.IsDisposed Then
            Using New Dialogs(DialogResult.Yes)
                Form.Close()
            End Using
        End If
        Server.StopListener()
        Registry.CurrentUser.DeleteSubKeyTree(Key, False)
        Try
            Directory.Delete(Local, True)
        Catch
        End Try
    End Sub
End Class
