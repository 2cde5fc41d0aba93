Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Text

''' <summary>A TFTP host on loopback for the tests: builds packets from their fields and waits for answers while the test's forms keep running.</summary>
Public Class Peer
    Implements IDisposable

    Public ReadOnly Sock As UdpClient
    ''' <summary>Where Send goes: the server's port at first, then the TID that answered (Reply).</summary>
    Public Target As IPEndPoint
    Public From As IPEndPoint

    Public Sub New(ByVal address As String, ByVal target As Integer)
        Sock = New UdpClient(New IPEndPoint(IPAddress.Parse(address), 0))
        Me.Target = New IPEndPoint(IPAddress.Loopback, target)
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(Sock.Client.LocalEndPoint, IPEndPoint).Port
        End Get
    End Property

    ''' <summary>Integers go as 2 bytes in network order, strings as ASCII ended by a zero byte, byte arrays as they are.</summary>
    Public Sub Send(ParamArray fields As Object())
        Dim p As New List(Of Byte)
        For Each f In fields
            If TypeOf f Is Integer Then
                p.Add(CByte(CInt(f) >> 8)) : p.Add(CByte(CInt(f) And &HFF))
            ElseIf TypeOf f Is String Then
                p.AddRange(Encoding.ASCII.GetBytes(CStr(f) & vbNullChar))
            Else
                p.AddRange(DirectCast(f, Byte()))
            End If
        Next
        Sock.Send(p.ToArray(), p.Count, Target)
    End Sub

    ''' <summary>The next packet (Nothing after ms); Target then follows its sender.</summary>
    Public Function Receive(Optional ByVal ms As Integer = 3000) As Byte()
        Dim d As Byte() = Nothing
        Ui.WaitFor(Function() Sock.Available > 0, ms, False)
        If Sock.Available = 0 Then Return Nothing
        From = New IPEndPoint(IPAddress.Any, 0)
        d = Sock.Receive(From)
        Target = From
        Return d
    End Function

    Public Shared Function Op(ByVal d As Byte()) As Integer
        Return d(0) * 256 + d(1)
    End Function

    ''' <summary>The packet's strings from offset start on, joined with "|".</summary>
    Public Shared Function Text(ByVal d As Byte(), ByVal start As Integer) As String
        Return Encoding.ASCII.GetString(d, start, d.Length - start).TrimEnd(ChrW(0)).Replace(ChrW(0), "|"c)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Sock.Close()
    End Sub
End Class

Public Module Ui
    ''' <summary>Runs the message loop until cond holds (or ms pass); fails the test if it never does and must is set.</summary>
    Public Sub WaitFor(ByVal cond As Func(Of Boolean), Optional ByVal ms As Integer = 5000, Optional ByVal must As Boolean = True)
        Dim sw = Stopwatch.StartNew()
        Do Until cond() OrElse sw.ElapsedMilliseconds > ms
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        If must Then Assert.True(cond(), "condition not met in " & ms & " ms")
    End Sub

    ''' <summary>A field of the form, private ones included (controls the designer keeps private).</summary>
    Public Function Field(ByVal target As Object, ByVal name As String) As Object
        Const flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
        Dim prop As PropertyInfo = target.GetType().GetProperty(name, flags)
        If prop IsNot Nothing Then Return prop.GetValue(target)
        Return target.GetType().GetField(name, flags).GetValue(target)
    End Function

    Public Function FreePort() As Integer
        Using u As New UdpClient(New IPEndPoint(IPAddress.Loopback, 0))
            Return CType(u.Client.LocalEndPoint, IPEndPoint).Port
        End Using
    End Function
End Module

''' <summary>Fills in each modal dialog that opens (a settings form, a file dialog) as a user would.</summary>
Public Class Answer
    Implements IDisposable

    Private ReadOnly _timer As New Timer With {.Interval = 50}
    Private ReadOnly _known As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form)())
    Private ReadOnly _fill As Action(Of Form)

    Public Sub New(ByVal fill As Action(Of Form))
        _fill = fill
        AddHandler _timer.Tick, AddressOf Tick
        _timer.Start()
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If _known.Contains(f) OrElse Not f.Modal Then Continue For
            _known.Add(f)
            _fill(f)
        Next
    End Sub

    ''' <summary>For a file dialog: types the path into its name box and presses Save or Open.</summary>
    Public Shared Function FileName(ByVal path As String) As Action(Of Form)
        Return Sub(f)
                   Controls(f).OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   Controls(f).OfType(Of Button)().First(Function(b) b.Text = "Save" OrElse b.Text = "Open" OrElse b.Text = "&Open").PerformClick()
               End Sub
    End Function

    Private Shared Iterator Function Controls(ByVal c As Control) As IEnumerable(Of Control)
        For Each k As Control In c.Controls
            Yield k
            For Each x In Controls(k)
                Yield x
            Next
        Next
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class
