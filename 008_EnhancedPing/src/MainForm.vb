' Pings a user-built list of IP addresses or host names again and again, and shows round-trip
' times or lost-packet counts in a grid or a 3D chart. The Start button runs mainStart on a worker
' thread. mainStart rebuilds two data sources with one Int32 column per list entry and starts the
' first DoPinging round, and after that each Timer1 tick starts another DoPinging thread.
' DoPinging adds one latency row and starts one Ping thread per host, and each Ping writes its
' result into the latency grid or the drop-count grid. The shared runthread flag gates every Ping,
' and applySettings picks which data source and view are shown.
Imports System.Net.NetworkInformation
Imports System.Threading
Imports Enhanced_Ping.Errors
Public Class MainForm
    ''' <summary>
    ''' Set True by mainStart and False by the Stop branch of the start button; Ping checks it
    ''' before sending, so a Ping thread that starts after Stop sends nothing.
    ''' </summary>
    Dim runthread As Boolean = False
    ''' <summary>
    ''' Signature matching HidShowGroupBox1, so that method can pass itself to Invoke when called
    ''' from a worker thread.
    ''' </summary>
    Public Delegate Sub HidShowGroupBox1Caller(ByVal Value As Boolean)
    ''' <summary>
    ''' Stays True until MainForm_Load has selected the saved chart type, so
    ''' cmbChartType_SelectionChanged ignores the selection made during loading instead of writing
    ''' it back to the settings.
    ''' </summary>
    Public formload As Boolean = True
    Public timeout As Integer = 4000
    ''' <summary>
    ''' Copies the saved settings onto the timer, the chart colours, the model style and the visible
    ''' view, then saves them; it is called on load, on Start, after a chart type change and after
    ''' the settings dialog returns OK.
    ''' </summary>
    Sub applySettings()
        Try
            Timer1.Interval = My.Settings.Pingdelay
            UltraChart1.BackColor = My.Settings.color1
            UltraChart1.Axis.BackColor = My.Settings.color2
            UltraChart1.ColorModel.ColorBegin = My.Settings.BeginColor
            UltraChart1.ColorModel.ColorEnd = My.Settings.EndColor
            ' A ModelStyle string that matches none of these cases leaves the chart's current
            ' model style unchanged.
            Select Case My.Settings.ModelStyle
                Case "Linear Range"
                    UltraChart1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.LinearRange
                Case "Linear Random"
                    UltraChart1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.LinearRandom
                Case "Pure Random"
                    UltraChart1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.PureRandom
                Case "Wireframe"
                    UltraChart1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.Wireframe
                Case "Custom Linear"
                    UltraChart1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
                Case "Custom Random"
                    UltraChart1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomRandom
                Case "Custom Skin"
                    UltraChart1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
            End Select
            ' charttype is an integer code: -1 shows the latency grid instead of the chart, -2
            ' shows lost packets as a column chart, and any other value is used as the chart type
            ' itself.
            Select Case My.Settings.charttype
                Case -1
                    UltraChart1.Visible = False
                    UltraGrid1.Visible = True
                Case Else
                    UltraGrid1.Visible = False
                    UltraChart1.Visible = True
                    ' The -2 view binds UltraDataSource2, whose single row holds one drop count
                    ' per host, so each host becomes one column.
                    If My.Settings.charttype = -2 Then
                        UltraChart1.DataSource = UltraDataSource2
                        UltraChart1.DataBind()
                        UltraChart1.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.ColumnChart
                        UltraChart1.Axis.X.Labels.ItemFormatString = ""
                        UltraChart1.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##> Packets Lost"
                        UltraChart1.Legend.Visible = False
                    Else
                        UltraChart1.DataSource = UltraDataSource1
                        UltraChart1.DataBind()
                        ' Any value other than -1 and -2 is assigned straight to ChartType, so the
                        ' combo's DataValue must be a valid chart type number.
                        UltraChart1.ChartType = My.Settings.charttype
                        UltraChart1.Legend.Visible = True
                        UltraChart1.Axis.X.Labels.ItemFormatString = "Ping"
                        UltraChart1.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##> ms"
                    End If

            End Select
            ' Saving here also persists a charttype just written by cmbChartType_SelectionChanged.
            My.Settings.Save()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    ''' <summary>
    ''' Pings one host once and records the result in the column whose name is exactly Ipadd, the
    ''' same string mainStart used when it built the columns.
    ''' </summary>
    Public Sub Ping(ByVal Ipadd As String)
        Try
            If runthread = True Then
                Application.DoEvents()
                Dim QPing As New Ping
                ' The timeout is the one set in Settings. If Send throws, for example on a host name
                ' that cannot be resolved, the outer Catch logs it and no loss is counted.
                Dim reply As PingReply = QPing.Send(Ipadd, My.Settings.timeout)
                Application.DoEvents()
                ' Any status other than Success counts as one lost packet, so timeouts and
                ' unreachable replies are counted alike.
                If reply.Status = IPStatus.Success Then
                    Application.DoEvents()
                    Try
                        ' The round-trip time in milliseconds goes into whatever grid row was
                        ' added last when the reply arrives. If there is no row or no such column,
                        ' the exception is swallowed and this reply is not recorded.
                        UltraGrid1.Rows(UltraGrid1.Rows.Count - 1).Cells(Ipadd).Value = CInt(reply.RoundtripTime.ToString)
                        Application.DoEvents()
                    Catch
                    End Try
                Else
                    Application.DoEvents()
                    ' Starts at 0 so that an empty cell, which fails the CInt conversion inside
                    ' the empty Catch, counts as zero lost packets.
                    Dim DroppedPackets As Integer = 0
                    Try
                        Application.DoEvents()
                        DroppedPackets = CInt(UltraGrid2.Rows(0).Cells(Ipadd).Value)
                    Catch
                    End Try
                    Application.DoEvents()
                    ' Row 0 is the single row mainStart adds to UltraDataSource2. Example: a cell
                    ' holding 3 becomes 4 after another timeout.
                    UltraGrid2.Rows(0).Cells(Ipadd).Value = DroppedPackets + 1
                End If
                Application.DoEvents()
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub Button_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try


            ' A colon is taken as a sign of an IPv6 address; if DetectIPv6.detect returns False,
            ' the entry is neither added nor reported here.
            If TextBox_IPorHostname.Text.Contains(":") Then
                If Not (DetectIPv6.detect()) Then
                    Exit Sub
                End If
            End If
            Dim already As Boolean = False
            ' The duplicate check compares strings exactly, so "Host" and "host" are both accepted
            ' and get separate columns later.
            For Each temp1 In ListBox_IPorHostname.Items
                Application.DoEvents()
                If temp1.ToString = Me.TextBox_IPorHostname.Text Then
                    Application.DoEvents()
                    already = True
                End If
            Next
            ' In Visual Basic an empty string compares equal to Nothing, so blank text skips the
            ' add and reaches the last branch.
            If TextBox_IPorHostname.Text <> Nothing And already = False Then
                ListBox_IPorHostname.Items.Add(Me.TextBox_IPorHostname.Text)
                TextBox_IPorHostname.Text = Nothing
            ElseIf already Then
                MessageBox.Show("IP address or Hostname is already in the ping list.", "IP address or Hostname already exists", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ElseIf TextBox_IPorHostname.Text = Nothing Then
                MessageBox.Show("Please type in an IP address or Hostname.", "IP address or Hostname box blank", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    ''' <summary>
    ''' Toggles between starting and stopping. While running, the list-editing controls are
    ''' disabled, so the list stays in step with the columns built by mainStart.
    ''' </summary>
    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Try
            If runthread = False Then
                If ListBox_IPorHostname.Items.Count > 0 Then
                    ' The interval is read again here so a Pingdelay changed since loading takes
                    ' effect on the next run.
                    Timer1.Interval = My.Settings.Pingdelay
                    Timer1.Enabled = True
                    Timer1.Start()
                    Application.DoEvents()
                    Me.btnStart.Text = "Stop"
                    btnAdd.Enabled = False
                    btnAddRange.Enabled = False
                    btnRemoveSelected.Enabled = False
                    btnRemoveAll.Enabled = False
                    Me.TextBox_IPorHostname.Enabled = False
                    applySettings()
                    ' runthread becomes True only inside mainStart, on this new thread, after the
                    ' data sources have been rebuilt.
                    Dim td As New Thread(AddressOf mainStart)
                    td.Start()
                Else
                    MessageBox.Show("Please add at least one IP or Hostname to the list before clicking start.", "Blank ping list", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                btnAdd.Enabled = True
                btnAddRange.Enabled = True
                btnRemoveSelected.Enabled = True
                btnRemoveAll.Enabled = True
                Me.TextBox_IPorHostname.Enabled = True
                ' Clearing the flag stops later Ping calls from sending; Ping threads already
                ' waiting on a reply still record it.
                runthread = False
                Timer1.Enabled = False
                Timer1.Stop()
                Me.btnStart.Text = "Start"
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' When called from a non-UI thread, Invoke runs this same method on the form's thread and
    ''' waits for it, and that call then takes the Else branch and sets Visible.
    ''' </summary>
    Public Sub HidShowGroupBox1(ByVal Value As Boolean)
        If UltraGroupBox1.InvokeRequired Then
            Dim x As New HidShowGroupBox1Caller(AddressOf HidShowGroupBox1)
            Me.Invoke(x, New Object() {Value})
        Else
            UltraGroupBox1.Visible = Value
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds both data sources for the current list, hiding UltraGroupBox1 while the columns
    ''' change, then starts the first round of pings.
    ''' </summary>
    Sub mainStart()
        Try
            HidShowGroupBox1(False)
            ' Clearing columns and rows discards the previous session's results and any columns
            ' for hosts removed since then.
            UltraDataSource1.Band.Columns.Clear()
            UltraDataSource1.Rows.Clear()
            Application.DoEvents()
            UltraDataSource2.Band.Columns.Clear()
            UltraDataSource2.Rows.Clear()

            runthread = True

            ' Each list entry becomes a column name in both sources; Button_Add_Click rejects
            ' exact duplicates, so no name is added twice.
            For Each item In ListBox_IPorHostname.Items
                Application.DoEvents()
                UltraDataSource1.Band.Columns.Add(item.ToString, Type.GetType("System.Int32"))
                UltraDataSource2.Band.Columns.Add(item.ToString, Type.GetType("System.Int32"))
            Next
            HidShowGroupBox1(True)
            ' One row only: Ping keeps each host's lost-packet count in row 0.
            UltraDataSource2.Rows.Add()
            ' The first round starts at once instead of waiting for the first Timer1 tick.
            Dim t As New Thread(AddressOf DoPinging)
            t.Start()
        Catch ex As Exception
            WriteToErrorLog(ex, True)
        End Try
    End Sub
    Private Sub ClearButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveAll.Click
        Try
            ListBox_IPorHostname.Items.Clear()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Removing from the highest selected index down keeps the lower indices valid. Example: with
    ''' items 1 and 3 selected, 3 is removed first, then 1.
    ''' </summary>
    Private Sub RemoveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveSelected.Click

        Try
            For i = Me.ListBox_IPorHostname.SelectedIndices.Count - 1 To 0 Step -1
                Me.ListBox_IPorHostname.Items.RemoveAt(Me.ListBox_IPorHostname.SelectedIndices(i))
            Next
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    ''' <summary>
    ''' Each tick starts a new round on its own thread, so a slow round can overlap the next one.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            Application.DoEvents()
            Dim t As New Thread(AddressOf DoPinging)
            t.Start()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub
    ''' <summary>
    ''' Adds one latency row for this round, then starts one Ping thread per host.
    ''' </summary>
    Public Sub DoPinging()

        Try

            UltraDataSource1.Rows.Add()
            Application.DoEvents()
            For Each item In ListBox_IPorHostname.Items
                Application.DoEvents()
                Dim t As New Thread(AddressOf Ping)
                Application.DoEvents()
                ' The 100 ms pause staggers the pings. Example: with five hosts the last ping
                ' starts about 500 ms after the row is added.
                Thread.Sleep(100)
                t.Start(item.ToString)
                Application.DoEvents()
            Next
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            FormClosingCode()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Selects the combo item that matches the saved chart type before applying the settings.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            For i = 0 To cmbChartType.Items.Count - 1
                ' Values are compared as strings, so a DataValue of 2 matches a saved charttype of
                ' 2 whatever its type.
                If (cmbChartType.Items.Item(i).DataValue).ToString = My.Settings.charttype.ToString Then
                    cmbChartType.SelectedIndex = i
                End If
            Next
            formload = False
            applySettings()
            ' Both views stay hidden until Start calls applySettings again, which shows one of
            ' them.
            UltraChart1.Visible = False
            UltraGrid1.Visible = False

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Makes the X rotation bar wrap around: reaching an end jumps to the value one step inside the
    ''' opposite end.
    ''' </summary>
    Private Sub UltraTrackBar1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trackbarX.ValueChanged
        Try
            ' Example: with a range of 0 to 360, reaching 360 sets 1 and reaching 0 sets 359.
            ' Setting Value raises this event again, but the new value is in range, so the second
            ' call only applies the rotation.
            If trackbarX.Value >= trackbarX.MaxValue Then
                trackbarX.Value = trackbarX.MinValue + 1
            ElseIf trackbarX.Value <= trackbarX.MinValue Then
                trackbarX.Value = trackbarX.MaxValue - 1
            End If

            UltraChart1.Transform3D.XRotation = CDbl(trackbarX.Value)
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same wrap-around rule as the X bar, applied to the Y rotation.
    ''' </summary>
    Private Sub UltraTrackBar2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarY.ValueChanged
        Try
            If TrackBarY.Value >= TrackBarY.MaxValue Then
                TrackBarY.Value = TrackBarY.MinValue + 1
            ElseIf TrackBarY.Value <= TrackBarY.MinValue Then
                TrackBarY.Value = TrackBarY.MaxValue - 1
            End If

            UltraChart1.Transform3D.YRotation = CDbl(TrackBarY.Value)
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same wrap-around rule, applied to the chart's 3D scale.
    ''' </summary>
    Private Sub UltraTrackBar4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackbarZOOM.ValueChanged
        Try
            If TrackbarZOOM.Value >= TrackbarZOOM.MaxValue Then
                TrackbarZOOM.Value = TrackbarZOOM.MinValue + 1
            ElseIf TrackbarZOOM.Value <= TrackbarZOOM.MinValue Then
                TrackbarZOOM.Value = TrackbarZOOM.MaxValue - 1
            End If

            UltraChart1.Transform3D.Scale = CDbl(TrackbarZOOM.Value)
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub


    Private Sub btnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            SettingsForm.ShowDialog()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub


    ''' <summary>
    ''' Saves the chosen code as charttype and applies it at once; selections made during loading
    ''' are ignored through formload.
    ''' </summary>
    Private Sub cmbChartType_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbChartType.SelectionChanged
        Try
            If formload Then Exit Sub
            My.Settings.charttype = CType(Me.cmbChartType.SelectedItem.DataValue, Integer)
            applySettings()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same wrap-around rule, applied to the Z rotation.
    ''' </summary>
    Private Sub UltraTrackBar3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBarZ.ValueChanged
        Try
            If TrackBarZ.Value >= TrackBarZ.MaxValue Then
                TrackBarZ.Value = TrackBarZ.MinValue + 1
            ElseIf TrackBarZ.Value <= TrackBarZ.MinValue Then
                TrackBarZ.Value = TrackBarZ.MaxValue - 1
            End If

            UltraChart1.Transform3D.ZRotation = CDbl(TrackBarZ.Value)
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sends each toolbar tool to its action by the tool's key; a key that matches none of these
    ''' cases does nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try

            Select Case e.Tool.Key
                Case "Exit"
                    Application.Exit()

                Case "About"
                    About.ShowDialog()


                Case "Contents"
                    LoadHelpFile()
                Case "Submit Feedback"
                    SubmitFeedback()

                Case "Settings"
                    ' A fresh SettingsForm is shown, and the new settings are applied only when it
                    ' closes with OK.
                    Dim ff As New SettingsForm()
                    If ff.ShowDialog = Windows.Forms.DialogResult.OK Then
                        applySettings()
                    End If

            End Select
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Enter (character 13) adds the typed entry just like the Add button; marking it handled stops
    ''' the text box from processing the key itself.
    ''' </summary>
    Private Sub TextBox_IPorHostname_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox_IPorHostname.KeyPress
        Try
            If e.KeyChar = Convert.ToChar(13) Then
                e.Handled = True
                Button_Add_Click(sender, e)
            End If
        Catch ex As Exception
            WriteToErrorLog(ex, False)
        End Try
    End Sub

    Private Sub Button_AddRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddRange.Click
        Try
            Dim AR As New AddRangeForm
            AR.ShowDialog()
        Catch ex As Exception
            WriteToErrorLog(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the 3D view to fixed values. If 0 is the minimum of the Z or Y bar, their
    ''' ValueChanged handlers wrap it to the maximum minus one.
    ''' </summary>
    Private Sub UltraButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click

        Try
            trackbarX.Value = 121
            TrackbarZOOM.Value = 55
            TrackBarZ.Value = 0
            TrackBarY.Value = 0
        Catch ex As Exception
            WriteToErrorLog(ex, False)
        End Try

    End Sub

    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Application.Exit()
        Catch ex As Exception
            WriteToErrorLog(ex, False)
        End Try
    End Sub
    ''' <summary>
    ''' Set by MouseDown and cleared by MouseUp; the MouseMove handler rotates the chart only while
    ''' it is True.
    ''' </summary>
    Dim zzmousedown As Boolean = False
    ''' <summary>
    ''' Last mouse position seen, updated on every move so each move is measured from the previous
    ''' event.
    ''' </summary>
    Dim zzmousepos As Point
    Private Sub UltraChart1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UltraChart1.MouseDown
        Try
            zzmousedown = True
            zzmousepos = e.Location
            Application.DoEvents()
        Catch ex As Exception
            WriteToErrorLog(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Rotates by a fixed 2 degrees per move event in each axis that changed, however far the mouse
    ''' moved. Example: moving right and down lowers YRotation by 2 and raises XRotation by 2.
    ''' </summary>
    Private Sub UltraChart1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UltraChart1.MouseMove
        Try
            If zzmousedown = True Then
                Dim newlocation As Point
                newlocation = e.Location
                Dim distx As Integer = newlocation.X - zzmousepos.X
                Dim disty As Integer = newlocation.Y - zzmousepos.Y
                zzmousepos = e.Location
                If distx > 0 Then
                    UltraChart1.Transform3D.YRotation = UltraChart1.Transform3D.YRotation - 2
                ElseIf distx < 0 Then
                    UltraChart1.Transform3D.YRotation = UltraChart1.Transform3D.YRotation + 2
                End If
                If disty > 0 Then
                    UltraChart1.Transform3D.XRotation = UltraChart1.Transform3D.XRotation + 2
                ElseIf disty < 0 Then
                    UltraChart1.Transform3D.XRotation = UltraChart1.Transform3D.XRotation - 2
                End If
                UltraChart1.Update()
            End If
        Catch ex As Exception
            WriteToErrorLog(ex, False)
        End Try
    End Sub

    Private Sub UltraChart1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UltraChart1.MouseUp
        Try
            zzmousedown = False
            Application.DoEvents()
        Catch ex As Exception
            WriteToErrorLog(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' The wheel changes the scale in steps of 5, kept between 0 and 100. Example: 97 scrolled up
    ''' becomes 100, and 3 scrolled down becomes 0.
    ''' </summary>
    Private Sub UltraChart1_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UltraChart1.MouseWheel
        Try
            Select Case e.Delta
                Case Is > 0
                    Application.DoEvents()

                    If UltraChart1.Transform3D.Scale >= 95 Then
                        Application.DoEvents()
                        UltraChart1.Transform3D.Scale = 100
                    Else
                        Application.DoEvents()
                        UltraChart1.Transform3D.Scale = UltraChart1.Transform3D.Scale + 5
                    End If
                Case Is < 0
                    Application.DoEvents()
                    If UltraChart1.Transform3D.Scale <= 5 Then
                        Application.DoEvents()
                        UltraChart1.Transform3D.Scale = 0
                    Else
                        Application.DoEvents()
                        UltraChart1.Transform3D.Scale = UltraChart1.Transform3D.Scale - 5
                    End If
            End Select
            UltraChart1.Update()
        Catch ex As Exception
            WriteToErrorLog(ex, False)
        End Try
    End Sub
End Class
