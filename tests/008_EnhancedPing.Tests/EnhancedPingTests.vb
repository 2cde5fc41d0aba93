Imports Enhanced_Ping
Imports Infragistics.UltraChart.Shared.Styles

' The program's own window (My.Forms.MainForm), as AddRangeForm and SettingsForm reach it; each test
' starts from a stopped window with an empty host list.
Public Class EnhancedPingTests
    Implements IDisposable

    Private ReadOnly f As MainForm
    Private ReadOnly settings As Enhanced_Ping.My.MySettings = Enhanced_Ping.My.MySettings.Default

    Public Sub New()
        settings.Pingdelay = "500"
        settings.timeout = 1000
        f = Enhanced_Ping.My.MyProject.Forms.MainForm
        f.Show()
        Application.DoEvents()
        If f.btnStart.Text = "Stop" Then Click(f, "UltraButton1_Click")
        f.ListBox_IPorHostname.Items.Clear()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not f.IsDisposed AndAlso f.btnStart.Text = "Stop" Then
            ' Start builds the run on its own thread (mainStart), which sets the run flag and ends with the
            ' loss row; a Stop before that leaves the flag set, or the columns being rebuilt, under the next test.
            WaitFor(Function() CBool(GetType(MainForm).GetField("runthread", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)) AndAlso f.UltraDataSource2.Rows.Count = 1)
            Click(f, "UltraButton1_Click")
        End If
    End Sub

    Private Shared Function WaitFor(ByVal done As Func(Of Boolean), Optional ByVal ms As Integer = 8000) As Boolean
        Dim sw = Diagnostics.Stopwatch.StartNew()
        Dim ok = Function()
                     Try
                         Return done()
                     Catch ex As ArgumentException
                         Return False ' the grid has not shown the new columns yet
                     End Try
                 End Function
        Do Until ok() OrElse sw.ElapsedMilliseconds > ms
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return ok()
    End Function

    Private Function Hosts() As String()
        Return f.ListBox_IPorHostname.Items.Cast(Of Object).Select(Function(i) i.ToString()).ToArray()
    End Function

    <Fact>
    Public Sub AddAHostByButtonOrEnterAndRefuseBlankOrRepeated()
        f.TextBox_IPorHostname.Text = "127.0.0.1"
        Click(f, "Button_Add_Click")
        f.TextBox_IPorHostname.Text = "localhost"
        CallMember(f, "TextBox_IPorHostname_KeyPress", f.TextBox_IPorHostname, New KeyPressEventArgs(ChrW(13)))
        Assert.Equal({"127.0.0.1", "localhost"}, Hosts())
        Assert.Equal("", f.TextBox_IPorHostname.Text)
        Using d As New Dialogs(DialogResult.OK)
            Click(f, "Button_Add_Click")
            f.TextBox_IPorHostname.Text = "localhost"
            Click(f, "Button_Add_Click")
            Assert.StartsWith("IP address or Hostname box blank", d.Seen(0))
            Assert.StartsWith("IP address or Hostname already exists", d.Seen(1))
        End Using
        Assert.Equal(2, Hosts().Length)
    End Sub

    <Fact>
    Public Sub AddARangeAddsEachAddressOfIt()
        f.ListBox_IPorHostname.Items.Add("127.0.0.3")
        Using r As New AddRangeForm()
            r.Show()
            r.StartIp.Text = "127.0.0.1"
            r.EndIP.Text = "127.0.0.5"
            Click(r, "btnOK_Click")
            Assert.Equal(DialogResult.OK, r.DialogResult)
        End Using
        Assert.Equal({"127.0.0.3", "127.0.0.1", "127.0.0.2", "127.0.0.4", "127.0.0.5"}, Hosts())
    End Sub

    <Fact>
    Public Sub ALargeRangeIsConfirmedAndABackwardsOneRefused()
        Using r As New AddRangeForm(), d As New Dialogs(DialogResult.No, DialogResult.OK)
            r.Show()
            r.StartIp.Text = "127.0.1.1"
            r.EndIP.Text = "127.0.1.12"
            Click(r, "btnOK_Click")
            Assert.StartsWith("Add Address Range", d.Seen(0))
            Assert.Empty(Hosts())
            r.EndIP.Text = "127.0.0.1"
            Click(r, "btnOK_Click")
            Assert.StartsWith("End IP Address Error", d.Seen(1))
        End Using
    End Sub

    <Fact>
    Public Sub RemoveSelectedThenAll()
        f.ListBox_IPorHostname.Items.AddRange({"127.0.0.1", "127.0.0.2", "127.0.0.3"})
        f.ListBox_IPorHostname.SetSelected(0, True)
        f.ListBox_IPorHostname.SetSelected(2, True)
        Click(f, "RemoveButton_Click")
        Assert.Equal({"127.0.0.2"}, Hosts())
        Click(f, "ClearButton_Click")
        Assert.Empty(Hosts())
    End Sub

    <Fact>
    Public Sub StartPingsEveryHostEachRoundAndStopEndsIt()
        f.ListBox_IPorHostname.Items.AddRange({"127.0.0.1", "127.0.0.2"})
        Click(f, "UltraButton1_Click")
        Assert.Equal("Stop", f.btnStart.Text)
        Assert.False(f.btnAdd.Enabled)
        Assert.Equal(500, f.Timer1.Interval)
        Assert.True(WaitFor(Function() f.UltraGrid1.Rows.Count >= 3 AndAlso f.UltraGrid1.Rows(1).Cells("127.0.0.2").Value IsNot Nothing AndAlso Not IsDBNull(f.UltraGrid1.Rows(1).Cells("127.0.0.2").Value)))
        Assert.True(f.UltraGroupBox1.Visible)
        Assert.IsType(Of Integer)(f.UltraGrid1.Rows(0).Cells("127.0.0.1").Value)
        Click(f, "UltraButton1_Click")
        Assert.Equal("Start", f.btnStart.Text)
        Assert.False(f.Timer1.Enabled)
        WaitFor(Function() False, 800)
        Dim rounds = f.UltraGrid1.Rows.Count
        WaitFor(Function() False, 1200)
        Assert.Equal(rounds, f.UltraGrid1.Rows.Count)
    End Sub

    <Fact>
    Public Sub StartAndStopInGridViewChangeTheGridOnItsOwnThread()
        f.cmbChartType.SelectedIndex = f.cmbChartType.Items.Cast(Of Infragistics.Win.ValueListItem).ToList().FindIndex(Function(i) CInt(i.DataValue) = -1)
        f.ListBox_IPorHostname.Items.AddRange({"127.0.0.1", "127.0.0.2"})
        Dim offThread As New Concurrent.ConcurrentQueue(Of ComponentModel.ListChangedType)
        AddHandler CType(CType(f.UltraGrid1, DataGridView).DataSource, ComponentModel.IBindingList).ListChanged,
            Sub(o, e) If f.UltraGrid1.InvokeRequired Then offThread.Enqueue(e.ListChangedType)
        For round = 1 To 3
            Click(f, "UltraButton1_Click")
            Assert.True(WaitFor(Function() f.UltraDataSource2.Rows.Count = 1 AndAlso f.UltraGrid1.Rows.Any(Function(r) Not IsDBNull(r.Cells("127.0.0.2").Value))), "round " & round & ": " & f.UltraGrid1.Rows.Count & " rows")
            Assert.True(f.UltraGrid1.Visible)
            Click(f, "UltraButton1_Click")
        Next
        Assert.Empty(offThread)
    End Sub

    <Fact>
    Public Sub StartWithAnEmptyListIsRefused()
        Using d As New Dialogs(DialogResult.OK)
            Click(f, "UltraButton1_Click")
            Assert.StartsWith("Blank ping list", d.Seen.Single())
        End Using
        Assert.Equal("Start", f.btnStart.Text)
    End Sub

    <Fact>
    Public Sub TheViewShowsTheGridOrTheChosenChart()
        f.UltraGroupBox1.Visible = True
        Dim pick = Sub(value As Integer) f.cmbChartType.SelectedIndex = f.cmbChartType.Items.Cast(Of Infragistics.Win.ValueListItem).ToList().FindIndex(Function(i) CInt(i.DataValue) = value)
        pick(-1)
        Assert.True(f.UltraGrid1.Visible)
        Assert.False(f.UltraChart1.Visible)
        pick(3)
        Assert.True(f.UltraChart1.Visible)
        Assert.Equal(ChartType.LineChart, f.UltraChart1.ChartType)
        Assert.Equal(3, settings.charttype)
        pick(-2)
        Assert.Equal(ChartType.ColumnChart, f.UltraChart1.ChartType)
        Assert.Same(f.UltraDataSource2, f.UltraChart1.DataSource)
        pick(49)
        Assert.Equal(ChartType.SplineChart3D, f.UltraChart1.ChartType)
    End Sub

    <Fact>
    Public Sub TrackBarsTurnAndZoomTheChartAndWrapAtTheirEnds()
        f.trackbarX.Value = 200
        f.TrackBarY.Value = 30
        f.TrackbarZOOM.Value = 80
        Assert.Equal(200, f.UltraChart1.Transform3D.XRotation)
        Assert.Equal(30, f.UltraChart1.Transform3D.YRotation)
        Assert.Equal(80, f.UltraChart1.Transform3D.Scale)
        f.trackbarX.Value = f.trackbarX.MaxValue
        Assert.Equal(1, f.UltraChart1.Transform3D.XRotation)
        CallMember(f, "UltraChart1_MouseWheel", f.UltraChart1, New MouseEventArgs(MouseButtons.None, 0, 0, 0, 120))
        Assert.Equal(85, f.UltraChart1.Transform3D.Scale)
        Click(f, "UltraButton1_Click_1")
        Assert.Equal(121, f.UltraChart1.Transform3D.XRotation)
        Assert.Equal(55, f.UltraChart1.Transform3D.Scale)
    End Sub

    <Fact>
    Public Sub SettingsDialogSavesAndTheNextRunUsesThem()
        Using s As New SettingsForm()
            s.Show()
            s.txtpingdelay.Text = "700"
            s.txtpingTimeout.Text = "900"
            s.UltraColorPicker1.Color = Drawing.Color.Khaki
            Click(s, "UltraButton1_Click")
            Assert.Equal(DialogResult.OK, s.DialogResult)
        End Using
        Assert.Equal("700", settings.Pingdelay)
        Assert.Equal(900, settings.timeout)
        Assert.Equal(Drawing.Color.Khaki, f.UltraChart1.BackColor)
        f.ListBox_IPorHostname.Items.Add("127.0.0.1")
        Click(f, "UltraButton1_Click")
        Assert.Equal(700, f.Timer1.Interval)
    End Sub

    <Fact>
    Public Sub ABadDelayThenCancelChangesNoSetting()
        Using s As New SettingsForm()
            s.Show()
            s.txtpingdelay.Text = "soon"
            s.txtpingTimeout.Text = "900"
            Click(s, "UltraButton1_Click")
            Click(s, "btnCancel_Click")
        End Using
        Assert.Equal(1000, settings.timeout)
    End Sub

    <Fact>
    Public Sub ToolsAboutFeedbackContentsAndExit()
        Using d As New Dialogs(DialogResult.OK, DialogResult.No)
            f.UltraToolbarsManager1.PerformToolClick("About")
            f.UltraToolbarsManager1.PerformToolClick("Submit Feedback")
            Assert.StartsWith("Submit Feedback?", d.Seen(1))
        End Using
        f.UltraToolbarsManager1.PerformToolClick("Contents")
        settings.charttype = 21
        f.UltraToolbarsManager1.PerformToolClick("Exit")
        Assert.True(WaitFor(Function() f.IsDisposed OrElse Not f.Visible, 3000))
    End Sub
End Class
