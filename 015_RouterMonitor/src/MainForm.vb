' A Windows Forms window that keeps a list of network nodes in a grid and, while monitoring is on,
' pings every node on each tick of Timer1 and colours its row by the result. Nodes are added by
' IPv4 address, IPv6 address or host name; host names are resolved on a background thread, and
' when SNMP is enabled each node's name and credential set are read on a background thread. Each
' ping runs on its own thread and counts consecutive misses per grid row in ReplyInfo, which
' GetSNMPInfo must size before the first tick. Past a configured number of misses, warnings turn
' into alerts, written to the log box and shown as desktop pop-ups. Recently used hosts are stored
' in settings as one comma-joined string when the form closes and read back when it loads.
Imports System.Collections.Generic

Public Class MainForm

    ''' <summary>
    ''' True between starting and stopping the monitor; btnStart_Click and the toolbar's "Monitor"
    ''' item both flip it.
    ''' </summary>
    Private Monitoring As Boolean = False
    Private showtask As Boolean = False
    ''' <summary>
    ''' Consecutive-miss counters, one row per grid row, kept in column 1 as strings; column 0 is
    ''' not used. GetSNMPInfo resizes it when monitoring starts, so grid row indexes must not change
    ''' while the timer runs.
    ''' </summary>
    Private ReplyInfo(0, 1) As String

    ''' <summary>
    ''' The per-row data handed to the ping and SNMP worker threads. It is a value type passed
    ''' ByVal, so each thread works on its own copy and changes such as PingNode swapping IPaddress
    ''' for hostname never reach the caller.
    ''' </summary>
    Public Structure PingInfo
        Public IPaddress As String
        Public hostname As String
        Public RowIndex As Integer
        Public Ipv As String
    End Structure

    ''' <summary>
    ''' Used with Invoke so the desktop alert is created and shown on the form's thread even when
    ''' PingNode raises it from a worker thread.
    ''' </summary>
    Delegate Sub DesktopAlertCallBack(ByVal DeskAlert As Infragistics.Win.Misc.UltraDesktopAlert, ByVal Info As Infragistics.Win.Misc.UltraDesktopAlertShowWindowInfo)
    ''' <summary>
    ''' Lets appendtext call itself again on the thread that owns the text box.
    ''' </summary>
    Delegate Sub appendtextcallback(ByVal control As TextBox, ByVal value As String, ByVal advbcrlf As Boolean)

    ''' <summary>
    ''' Win32 SendMessage; with EM_SCROLL and SB_BOTTOM below it scrolls a multi-line text box to
    ''' its last line.
    ''' </summary>
    Private Declare Function SendMessage Lib "user32.dll" Alias "SendMessageA" (ByVal winHandle As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    Private Const EM_SCROLL As Integer = &HB5
    Private Const SB_TOP As Integer = 6
    Private Const SB_BOTTOM As Integer = 7

    ''' <summary>
    ''' Replaced by a fresh alert component on every DesktopAlert call, so the field only ever holds
    ''' the most recent one.
    ''' </summary>
    Public WithEvents clsUltraDesktopAlert1 As Infragistics.Win.Misc.UltraDesktopAlert

    ''' <summary>
    ''' Builds a pop-up shown at the bottom right that closes after 5000 ms; stacked display lets
    ''' several misses show at once. image 1 adds the abort icon and, when the sound setting is on,
    ''' a notification sound; image 0 shows neither; any other value shows nothing at all.
    ''' </summary>
    Public Sub DesktopAlert(ByVal Caption As String, ByVal Text As String, ByVal image As Integer)
        Dim sa As New DesktopAlertCallBack(AddressOf desktopAlertSend)

        clsUltraDesktopAlert1 = New Infragistics.Win.Misc.UltraDesktopAlert
        clsUltraDesktopAlert1.AnimationSpeed = Infragistics.Win.Misc.AnimationSpeed.Medium
        clsUltraDesktopAlert1.AnimationStyleShow = Infragistics.Win.Misc.AnimationStyle.Scroll
        clsUltraDesktopAlert1.AutoCloseDelay = 5000
        clsUltraDesktopAlert1.Style = Infragistics.Win.Misc.DesktopAlertStyle.Office2007
        clsUltraDesktopAlert1.MultipleWindowDisplayStyle = Infragistics.Win.Misc.MultipleWindowDisplayStyle.Stacked
        clsUltraDesktopAlert1.Opacity = 1

        Dim Info As New Infragistics.Win.Misc.UltraDesktopAlertShowWindowInfo
        ' The time of day in ticks gives each pop-up its own key, so stacked alerts don't share
        ' one.
        Info.Key = Now.TimeOfDay.Ticks.ToString
        Info.Caption = "<span style=""font-weight:bold_x003B_"">" + Caption.ToString + "</span><br/><br/>"
        Info.Text = Text.ToString + "<BR/><BR/>"
        Info.FooterText = Now.ToShortTimeString.ToString
        Info.ScreenPosition = Infragistics.Win.Misc.ScreenPosition.BottomRight
        If image = 1 Then
            Info.Image = My.Resources.Abort.ToBitmap()
            If My.Settings.sound = True Then
                Info.Sound = My.Resources.notify
                Invoke(sa, clsUltraDesktopAlert1, Info)
            Else
                Invoke(sa, clsUltraDesktopAlert1, Info)
            End If

        ElseIf image = 0 Then
            Invoke(sa, clsUltraDesktopAlert1, Info)
        End If

    End Sub

    ''' <summary>
    ''' Runs on the form's thread through the Invoke calls in DesktopAlert; both handlers only bring
    ''' the window back into view.
    ''' </summary>
    Public Sub desktopAlertSend(ByVal DeskAlert As Infragistics.Win.Misc.UltraDesktopAlert, ByVal Info As Infragistics.Win.Misc.UltraDesktopAlertShowWindowInfo)

        AddHandler DeskAlert.DesktopAlertLinkClicked, AddressOf DesktopAlert1_DesktopAlertLinkClicked
        AddHandler DeskAlert.AlertButtonClicked, AddressOf DesktopAlert1_AlertButtonClicked


        DeskAlert.Show(Info)
    End Sub

    ''' <summary>
    ''' Saves the host combo as one comma-joined string with a trailing comma, e.g. hosts a and b
    ''' become "a,b,", which Form1_Load splits again. It then disposes the tray icon so it doesn't
    ''' stay in the tray after exit.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Dim tempcmb As String = ""
            For i As Integer = 0 To CmbHostBox.Items.Count - 1
                tempcmb = tempcmb + CmbHostBox.Items.Item(i).ToString + ","

                My.Settings.Save()
            Next
            My.Settings.CmbBox = tempcmb.ToString
            My.Settings.Save()
            NotifyIcon1.Dispose()
            FormClosingCode()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try


    End Sub

    ''' <summary>
    ''' The first block shows a one-time hint on first run, restores the pop-up checkbox, clears the
    ''' red-alert flag and starts the clock; any failure in it is ignored so the host list below
    ''' still loads.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If My.Settings.FirstLoad = True Then
                MessageBox.Show("It is recommended that you open the Credential Set Manager , Credential Set Manager can be opened by selecting File > SNMP Credential Settings, and associate the IP Addresses of SNMP enabled devices on your network with there appropriate SNMP Credential Sets.", "SNMP Credential Configuration Recommended", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            chkDesktopNote.Checked = My.Settings.chkDesktop
            My.Settings.redalert = False
            My.Settings.FirstLoad = False

            My.Settings.Save()
            CurrentTime.Enabled = True
        Catch
        End Try

        Try
            ' Restores at most five hosts. Worked example: "a,b,c,d,e,f," splits into seven
            ' pieces, more than five, so only a to e are added; "a,b," splits into three, so all
            ' are walked and the empty piece after the trailing comma is skipped.
            If My.Settings.CmbBox.Length > 0 Then
                Try
                    Dim tempstr As Array = Split(My.Settings.CmbBox.ToString, ",")
                    If tempstr.Length > 5 Then
                        For intCntr As Integer = 0 To 4
                            If tempstr(intCntr).ToString <> "" Then
                                AddtoCMB(CmbHostBox, tempstr(intCntr).ToString)
                            End If
                        Next
                    Else
                        For intCntr2 As Integer = 0 To tempstr.Length - 1
                            If tempstr(intCntr2).ToString <> "" Then
                                AddtoCMB(CmbHostBox, tempstr(intCntr2).ToString)
                            End If
                        Next
                    End If
                Catch ex2 As Exception
                End Try
            End If
            ' Setting the address mode raises optsetipv_ValueChanged, which stores the mode again
            ' and switches the input mask.
            optsetipv.CheckedIndex = My.Settings.optset
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub
    ''' <summary>
    ''' Adds StringCheck only when no item with exactly the same text is present, and selects the
    ''' new item; duplicates leave the list and the selection unchanged.
    ''' </summary>
    Public Sub AddtoCMB(ByVal cmbDefault As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal StringCheck As String)
        Try
            Dim Contains As Boolean = False
            For i = 0 To cmbDefault.Items.Count - 1
                If cmbDefault.Items.Item(i).ToString = StringCheck Then
                    Contains = True
                End If
            Next
            If Contains = False Then
                cmbDefault.SelectedItem = cmbDefault.Items.Add(StringCheck)
            End If


        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)

        End Try
    End Sub
    ''' <summary>
    ''' Adds the typed host as a new row according to the chosen mode: 0 for IPv4 and 1 for IPv6
    ''' store the address directly, and 2 stores a host name and resolves it in the background.
    ''' Duplicates are detected by comparing against the grid column that mode fills. The text is
    ''' also added to the recent-host combo, even when the node turns out to be a duplicate.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            txthostadd.Text = Trim(txthostadd.Text)
            ' "..." is what the IPv4 mask shows when its four sections are empty, so it counts as
            ' no input.
            If Trim(txthostadd.Text) = "" Or Trim(txthostadd.Text) = "..." Then
                MessageBox.Show("Please enter the host information of the device you would like to monitor.", "No Host Info", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' A four-slot row for UltraDataSource1: slot 0 is read back as "Node IP Address", slot
            ' 1 as "Node Name" and slot 3 holds the address type; slot 2 stays empty.
            Dim returninfo(3) As String
            AddtoCMB(CmbHostBox, txthostadd.Text)
            If optsetipv.CheckedIndex = 0 Then

                For x = 0 To UltraGrid1.Rows.Count - 1

                    If UltraGrid1.Rows(x).Cells("Node IP Address").Value = Trim(txthostadd.Text) Then

                        MessageBox.Show(CmbHostBox.Text.ToString + " is Already in Node List.", "Node IP Address Already In Node List.", MessageBoxButtons.OK)
                        Exit Sub
                    End If
                Next

                returninfo(0) = Trim(txthostadd.Text)
                returninfo(3) = "IPv4"
                UltraDataSource1.Rows.Add(returninfo)
            ElseIf optsetipv.CheckedIndex = 1 Then
                For x = 0 To UltraGrid1.Rows.Count - 1
                    If UltraGrid1.Rows(x).Cells("Node IP Address").Value = Trim(txthostadd.Text) Then
                        MessageBox.Show(CmbHostBox.Text.ToString + " is Already in Node List.", "Node IP Address Already In Node List.", MessageBoxButtons.OK)
                        Exit Sub
                    End If
                Next
                returninfo(0) = Trim(txthostadd.Text)
                returninfo(3) = "IPv6"
                UltraDataSource1.Rows.Add(returninfo)
            ElseIf optsetipv.CheckedIndex = 2 Then
                For x = 0 To UltraGrid1.Rows.Count - 1
                    If UltraGrid1.Rows(x).Cells("Node Name").Value = Trim(txthostadd.Text) Then
                        MessageBox.Show(CmbHostBox.Text.ToString + " is Already in Node List.", "Node Name Already In Node List.", MessageBoxButtons.OK)
                        Exit Sub
                    End If
                Next
                ' "Resolving..." marks the row until GetIPAdd writes the real address; PingNode
                ' pings the host name in the meantime.
                returninfo(0) = "Resolving..."
                returninfo(1) = Trim(txthostadd.Text)
                UltraDataSource1.Rows.Add(returninfo)
                ' Resolution runs off the form's thread so a slow DNS lookup doesn't freeze the
                ' window; GetIPAdd finds the row again by its name.
                Dim GetIPThread = New Threading.Thread(AddressOf GetIPAdd)
                GetIPThread.Start(Trim(txthostadd.Text))
            End If

            txthostadd.Text = ""
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    ''' <summary>
    ''' Runs on a worker thread. For every row whose "Node Name" equals Host, it first tries
    ''' Ipinfo1.ResolveName and, if that fails or returns nothing, takes the first address from
    ''' System.Net.Dns. It then writes the address and its IPv4/IPv6 type into the row.
    ''' </summary>
    Public Sub GetIPAdd(ByVal Host As String)
        Try
            For x = 0 To UltraGrid1.Rows.Count - 1
                If UltraGrid1.Rows(x).Cells("Node Name").Value = Host Then
                    Dim tempip As String = ""
                    Try
                        Try
                            tempip = Ipinfo1.ResolveName(Host)
                        Catch
                            tempip = ""
                        End Try
                        If tempip = "" Then
                            Dim hostEntry As System.Net.IPHostEntry
                            hostEntry = System.Net.Dns.GetHostEntry(Host)
                            tempip = hostEntry.AddressList(0).ToString
                        End If
                    Catch ex As Exception
                        ' A failed lookup blanks the IP cell and ends the loop, so later rows with
                        ' the same name keep "Resolving...".
                        MessageBox.Show("Unable to resolve host name to IP address. Reason: " + ex.Message + ".", "Unable to Resolve", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        UltraGrid1.Rows(x).Cells("Node IP Address").Value = ""
                        Exit Sub
                    End Try
                    ' A result equal to the name itself carries no address, so the cell is blanked
                    ' instead.
                    If tempip <> Host Then
                        UltraGrid1.Rows(x).Cells("Node IP Address").Value = tempip

                        If detectIPversion(tempip) = AddressType.IPv4 Then
                            UltraGrid1.Rows(x).Cells("AddressType").Value = "IPv4"
                        ElseIf detectIPversion(tempip) = AddressType.IPv6 Then
                            UltraGrid1.Rows(x).Cells("AddressType").Value = "IPv6"
                        End If
                    Else
                        UltraGrid1.Rows(x).Cells("Node IP Address").Value = ""
                    End If
                End If
            Next
        Catch ex As Exception
            LogFromWorker(ex, True)
        End Try
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Try
            If (MessageBox.Show("This will remove all devices from the nodes list. Are you sure you wish to continue?", "Clear Nodes", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes) Then
                UltraDataSource1.Rows.Clear()
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            ' ToArray takes a copy of the selection first, so deleting rows doesn't change the
            ' collection being walked.
            For Each x As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid1.Selected.Rows.ToArray()
                UltraGrid1.Rows(x.Index).Delete()
            Next
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Appends to a text box from any thread: off the owning thread it re-calls itself through
    ''' Invoke, which waits until the text has been added.
    ''' </summary>
    Private Sub appendtext(ByVal control As Windows.Forms.TextBox _
                  , ByVal value As String, Optional ByVal advbcrlf As Boolean = False)
        If control.InvokeRequired Then
            Dim d As New appendtextcallback(AddressOf appendtext)
            Me.Invoke(d, New Object() {control, value, advbcrlf})
        Else
            If advbcrlf = True Then
                control.AppendText(value & vbCrLf)
            Else
                control.AppendText(value)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Logs a worker thread's error on the form's thread: on a worker thread the log's MainForm
    ''' (whose title names the log folder) would be a new form of that thread.
    ''' </summary>
    Private Sub LogFromWorker(ByVal ex As Exception, ByVal NotifyUser As Boolean)
        Try
            ' BeginInvoke queues the call and returns at once, so the worker doesn't wait for the
            ' log write; if the form's handle is not available the call throws and the entry is
            ' dropped.
            BeginInvoke(New Action(Sub() WriteToErrorLog(ex, NotifyUser)))
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Runs on its own thread for one grid row on each Timer1 tick. A reply resets the row's miss
    ''' counter, paints it green and stamps the heartbeat time. A miss increments the counter, shows
    ''' the time since the last heartbeat, and then either warns (yellow) or alerts (red), depending
    ''' on whether the counter has passed MonitorAttempts.
    ''' </summary>
    Public Sub PingNode(ByVal Info As PingInfo)
        Try

            ' A row whose address isn't a valid IP, including one still marked "Resolving...", is
            ' pinged by its host name when it has one.
            If detectIPversion(Info.IPaddress) = AddressType.Invalid Then
                UltraGrid1.Rows(Info.RowIndex).Appearance.BackColor = Color.Yellow
                If Info.hostname <> "" Then Info.IPaddress = Info.hostname
            ElseIf Info.IPaddress = "Resolving..." Then
                Info.IPaddress = Info.hostname
            End If
            Dim PingResult As Boolean = False


            Dim Pingreq As New System.Net.NetworkInformation.Ping

            ' Seconds become milliseconds by appending "000" to the text: a setting of 2 gives
            ' "2000", which converts to 2000 ms.
            Dim timeout As Integer = My.Settings.MonitorTimout.ToString + "000"
            Dim pReply As System.Net.NetworkInformation.PingReply = Pingreq.Send(Info.IPaddress, timeout)
            Dim sw As New System.Diagnostics.Stopwatch

            If pReply.Status <> Net.NetworkInformation.IPStatus.Success Then
                PingResult = True
                ' ReplyInfo holds strings; VB's late-bound + turns "2" + 1 into 3, so the counter
                ' counts consecutive misses.
                ReplyInfo(Info.RowIndex, 1) += 1
            Else
                PingResult = False

                ReplyInfo(Info.RowIndex, 1) = 0

                UltraGrid1.Rows(Info.RowIndex).Appearance.BackColor = Color.Chartreuse
                ' The stored text is parsed back into a Date on a later miss to work out the time
                ' since the last reply, so this format must stay one that CType can read.
                Dim temp As String = Format(Now, "hh:mm:ss tt  MM/dd/yy").ToString
                UltraGrid1.Rows(Info.RowIndex).Cells("Last Heartbeat").Value = temp

                UltraGrid1.Rows(Info.RowIndex).Cells("Seconds Since Last Heartbeat").Value = "0sec"
            End If


            If PingResult = True Then
                Dim LastContact As TimeSpan = Nothing
                Try
                    If UltraGrid1.Rows(Info.RowIndex).Cells("Last Heartbeat").Value <> Nothing Then
                        LastContact = DateAndTime.Now() - CType(UltraGrid1.Rows(Info.RowIndex).Cells("Last Heartbeat").Value, Date)
                        ' Drops the fraction by cutting the text before the last "."; e.g. 12.345
                        ' seconds shows as "12 sec".
                        UltraGrid1.Rows(Info.RowIndex).Cells("Seconds Since Last Heartbeat").Value = Mid(LastContact.TotalSeconds.ToString, 1, InStrRev(LastContact.TotalSeconds.ToString, ".") - 1) + " sec"
                    Else
                        ' No heartbeat has been recorded yet for this row, so a fallback symbol is
                        ' shown instead of a number.
                        UltraGrid1.Rows(Info.RowIndex).Cells("Seconds Since Last Heartbeat").Value = ChrW(8734)

                    End If
                Catch ex As Exception
                    UltraGrid1.Rows(Info.RowIndex).Cells("Seconds Since Last Heartbeat").Value = ChrW(8734)

                End Try

                ' Alerts only once the miss count is greater than MonitorAttempts: with 3
                ' attempts, misses 1 to 3 give yellow warnings and the 4th turns the row red.
                If ReplyInfo(Info.RowIndex, 1) > CInt(My.Settings.MonitorAttempts.ToString) Then

                    If My.Settings.chkAlert = True Then

                        ' The chkDesktop setting follows chkDesktopNote; when it is checked,
                        ' pop-ups are suppressed and only the log line is written.
                        If My.Settings.chkDesktop = False Then
                            DesktopAlert("TIMEOUT ALERT!", Info.IPaddress.ToString + "  has missed " + ReplyInfo(Info.RowIndex, 1).ToString + " consecutive heartbeats!", 1)
                        End If

                        ' Converts the counter to a number and adds one before it is put into the
                        ' log line, so the logged figure is one higher than the one in the pop-up.
                        Dim warlogmessage As String = ReplyInfo(Info.RowIndex, 1)
                        warlogmessage += 1
                        Dim thewarnmessage As String = Format(Now, "hh:mm:ss tt  MM/dd/yy").ToString + "   TIMEOUT ALERT: " + Info.IPaddress + "  has missed " + warlogmessage + " consecutive heartbeats!" & vbCrLf


                        appendtext(txtLogger, thewarnmessage)
                        ' The red-alert flag is cleared again by Form1_Load and by btnStart_Click
                        ' when monitoring stops.
                        My.Settings.redalert = True

                    End If


                    ' The row is painted red whether or not alerts are enabled.
                    UltraGrid1.Rows(Info.RowIndex).Appearance.BackColor = Color.Red
                Else
                    Dim warlogmessage As String = ReplyInfo(Info.RowIndex, 1)
                    warlogmessage += 1
                    Dim thewarnmessage As String = Format(Now, "hh:mm:ss tt  MM/dd/yy").ToString + "  Warning: " + Info.IPaddress + " missed " + warlogmessage + " heartbeat(s)." & vbCrLf


                    appendtext(txtLogger, thewarnmessage)
                    If My.Settings.chkWarn = True AndAlso My.Settings.chkDesktop = False Then
                        DesktopAlert("Warning:", Info.IPaddress.ToString + "  missed " + ReplyInfo(Info.RowIndex, 1).ToString + " heartbeat(s).", 0)
                    End If
                    UltraGrid1.Rows(Info.RowIndex).Appearance.BackColor = Color.Yellow
                End If
            End If
        Catch ex As Exception
            LogFromWorker(ex, False)
        End Try

    End Sub

    ''' <summary>
    ''' Toggles monitoring. Starting requires at least one row, locks the node-editing controls,
    ''' resets the miss counters and launches the SNMP reads before the timer is enabled, so
    ''' ReplyInfo is sized before the first tick. Stopping only disables the timer; threads already
    ''' running still finish and update their rows.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Try
            For y = 0 To UltraGrid1.Rows.Count - 1
                UltraGrid1.Rows(y).Selected = False
                UltraGrid1.Rows(y).Activated = False

            Next
            System.Windows.Forms.Application.DoEvents()
            If Monitoring = False Then

                If UltraGrid1.Rows.Count <> 0 Then
                    Monitoring = True
                    Enablebtn(False)

                    GetSNMPInfo()
                    ' Same seconds-to-milliseconds trick as the ping timeout: a MonFreq of 10
                    ' gives an interval of 10000 ms.
                    Timer1.Interval = My.Settings.MonFreq.ToString + "000"
                    Timer1.Enabled = True


                Else
                    MessageBox.Show("Please add at least one Node to Node list before starting monitor.", "No Available Nodes", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If
            ElseIf Monitoring = True Then
                Monitoring = False
                Enablebtn(True)
                Timer1.Enabled = False
                My.Settings.redalert = False


            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
     
    End Sub
    ''' <summary>
    ''' Adds the typed host like btnAdd_Click, but silently does nothing when the node is already
    ''' listed or the box is empty. It reports an addition with an information box and clears the
    ''' grid selection afterwards.
    ''' </summary>
    Public Sub checkandaddd()
        Try

            txthostadd.Text = Trim(txthostadd.Text)
            If Trim(txthostadd.Text.ToString) <> "" Then
                If optsetipv.CheckedIndex = 0 Then

                    For x = 0 To UltraGrid1.Rows.Count - 1

                        ' In IPv4 mode the comparison is made on the cell's text rather than on
                        ' the raw value.
                        If UltraGrid1.Rows(x).Cells("Node IP Address").Value.ToString = txthostadd.Text.ToString Then
                            Exit Sub
                        End If
                    Next

                    Dim returninfo(3) As String
                    AddtoCMB(CmbHostBox, txthostadd.Text)
                    returninfo(0) = txthostadd.Text
                    returninfo(3) = "IPv4"
                    UltraDataSource1.Rows.Add(returninfo)
                ElseIf optsetipv.CheckedIndex = 1 Then
                    For x = 0 To UltraGrid1.Rows.Count - 1

                        If UltraGrid1.Rows(x).Cells("Node IP Address").Value = txthostadd.Text Then
                            Exit Sub
                        End If
                    Next

                    Dim returninfo(3) As String
                    AddtoCMB(CmbHostBox, txthostadd.Text)
                    returninfo(0) = txthostadd.Text
                    returninfo(3) = "IPv6"
                    UltraDataSource1.Rows.Add(returninfo)

                ElseIf optsetipv.CheckedIndex = 2 Then
                    For x = 0 To UltraGrid1.Rows.Count - 1

                        If UltraGrid1.Rows(x).Cells("Node Name").Value = txthostadd.Text Then
                            Exit Sub
                        End If
                    Next
                    Dim returninfo(3) As String
                    AddtoCMB(CmbHostBox, txthostadd.Text)
                    returninfo(0) = "Resolving..."
                    returninfo(1) = txthostadd.Text
                    UltraDataSource1.Rows.Add(returninfo)
                    Dim GetIPThread = New Threading.Thread(AddressOf GetIPAdd)
                    GetIPThread.Start(txthostadd.Text)

                End If
                If MessageBox.Show("Node " + txthostadd.Text.ToString + " automatically added to node list.", "Node automatically added", MessageBoxButtons.OK, MessageBoxIcon.Information) = Windows.Forms.DialogResult.OK Then

                End If

                System.Windows.Forms.Application.DoEvents()

                For y = 0 To UltraGrid1.Rows.Count - 1
                    UltraGrid1.Rows(y).Selected = False
                    UltraGrid1.Rows(y).Activated = False

                Next

            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    ''' <summary>
    ''' Allocates one counter row per grid row, plus one spare at the upper bound, and starts every
    ''' counter at 0. When SNMP is enabled, it then starts one SNMPGet thread per row. It must run
    ''' before Timer1 is enabled, because PingNode indexes ReplyInfo by row.
    ''' </summary>
    Public Sub GetSNMPInfo()
        Try
            ReDim ReplyInfo(UltraGrid1.Rows.Count, 1)
            For x = 0 To UltraGrid1.Rows.Count - 1
                ReplyInfo(x, 1) = 0

            Next

            If My.Settings.chkSNMP Then
                For i = 0 To UltraGrid1.Rows.Count - 1
                    Dim Info As PingInfo
                    ' Nulling struct
                    Info = Nothing
                    'Getting Paramaters
                    Info.IPaddress = UltraGrid1.Rows(i).Cells("Node IP Address").Value.ToString
                    Info.hostname = UltraGrid1.Rows(i).Cells("Node Name").Value.ToString
                    Info.RowIndex = i
                    Info.Ipv = UltraGrid1.Rows(i).Cells("AddressType").Value.ToString
                    '1) Create SNMP Thread
                    Dim SNMPThread = New Threading.Thread(AddressOf SNMPGet)
                    '2) Start thread
                    SNMPThread.Start(Info)

                Next
            End If

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on a worker thread for one row. It picks the credential set associated with the row's
    ''' address, or the default set when none is associated, and shows its type in the grid. It then
    ''' asks the device for the standard SNMP sysName object and, if one comes back, writes it as
    ''' the row's "Node Name".
    ''' </summary>
    Public Sub SNMPGet(ByVal info As PingInfo)
        Try
            Dim foundname As Boolean = False
            Dim tzSnmp As New nsoftware.IPWorksSSNMP.Snmpmgr

            SetSNMP(tzSnmp, info.IPaddress)

            Dim snmpcred As SNMPLoadSaveModule.AssociatedCred
            Dim credindex As Integer
            snmpcred = New SNMPLoadSaveModule.AssociatedCred
            If info.IPaddress <> "" Then

                snmpcred = SNMPLoadSaveModule.getassocCredential(info.IPaddress)
                If snmpcred.Found = True Then
                    credindex = snmpcred.Rowindex
                Else
                    Dim loadsnmpset As SNMPLoadSaveModule.loadsnmpinfo = SNMPLoadSaveModule.LoadDefaultSNMP()
                    snmpcred.Rowindex = loadsnmpset.Rowindex
                    snmpcred.ztype = loadsnmpset.ztype
                    snmpcred.CredentialName = loadsnmpset.CredentialName
                End If
            ElseIf info.hostname <> "" Then
                ' With no address, the row's host name is assigned to the SNMP component and the
                ' value read back is used as the address for the credential lookup.
                tzSnmp.RemoteHost = info.hostname
                info.IPaddress = tzSnmp.RemoteHost
                snmpcred = SNMPLoadSaveModule.getassocCredential(info.IPaddress)
                If snmpcred.Found = True Then
                    credindex = snmpcred.Rowindex
                Else
                    Dim loadsnmpset As SNMPLoadSaveModule.loadsnmpinfo = SNMPLoadSaveModule.LoadDefaultSNMP()
                    snmpcred.Rowindex = loadsnmpset.Rowindex
                    snmpcred.ztype = loadsnmpset.ztype
                    snmpcred.CredentialName = loadsnmpset.CredentialName
                End If
            End If
            UltraGrid1.Rows(info.RowIndex).Cells("Credential Set").Value = snmpcred.ztype
            ' Only the sysName object (1.3.6.1.2.1.1.5.0) is requested; the request is cleared
            ' first so nothing from a previous call is carried along.
            tzSnmp.Objects.Clear()
            tzSnmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.1.5.0"))
            tzSnmp.Timeout = My.Settings.SNMPTimeOut
            ' A failed or timed-out request is ignored; the object's value is then checked for a
            ' reply.
            Try
                tzSnmp.SendGetRequest()
            Catch ex As Exception

            End Try


            If tzSnmp.Objects(0).Value.ToString <> "" Then

                foundname = True
                ' Replacing "Node Name" also changes what GetIPAdd matches on and what PingNode
                ' uses when the address is invalid.
                UltraGrid1.Rows(info.RowIndex).Cells("Node Name").Value = tzSnmp.Objects(0).Value.ToString
            End If

            If foundname Then Exit Sub

        Catch ex As Exception
            LogFromWorker(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Locks the controls that change the node list while monitoring, so grid row indexes stay
    ''' matched to ReplyInfo, and relabels the start button to show which action it performs next.
    ''' </summary>
    Public Sub Enablebtn(ByVal value As Boolean)
        Try
            btnAdd.Enabled = value
            btnClear.Enabled = value
            btnDelete.Enabled = value
            txthostadd.Enabled = value

            If value = True Then
                btnStart.Text = "Monitor"
            ElseIf value = False Then
                btnStart.Text = "Stop Monitoring"
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Reads each row's values on the form's thread, then hands a copy to a new PingNode thread;
    ''' one thread per row is started on every tick, whether or not the previous tick's pings have
    ''' finished.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            For i = 0 To UltraGrid1.Rows.Count - 1
                Dim Info As PingInfo
                ' Nulling struct
                Info = Nothing

                Info.IPaddress = UltraGrid1.Rows(i).Cells("Node IP Address").Value.ToString
                Info.hostname = UltraGrid1.Rows(i).Cells("Node Name").Value.ToString
                Info.RowIndex = i
                Info.Ipv = UltraGrid1.Rows(i).Cells("AddressType").Value.ToString
                '1) Create Ping Thread 
                Dim pingThread = New Threading.Thread(AddressOf PingNode)
                '2) Start thread 
                pingThread.Start(Info)
            Next
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Minimising hides the window and leaves only the tray icon, with a two-second balloon; the
    ''' tray icon and the alert handlers below bring it back.
    ''' </summary>
    Private Sub Mainform_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try


            If Me.WindowState = FormWindowState.Minimized Then
                Me.Hide()
                NotifyIcon1.ShowBalloonTip(2000, "Router Monitor", "Router Monitor Minimized to System Tray", ToolTipIcon.Info)
            ElseIf Me.WindowState = FormWindowState.Normal Or Me.WindowState = FormWindowState.Maximized Then

            End If
            If Me.WindowState = FormWindowState.Minimized Then

            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub NotifyIcon1_BalloonTipClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon1.BalloonTipClicked
        Try
            Me.Show()
            Me.WindowState = FormWindowState.Normal
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub NotifyIcon1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon1.Click
        Try
            Me.Show()
            Me.WindowState = FormWindowState.Normal
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        Try
            Me.Show()
            Me.WindowState = FormWindowState.Normal
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub DesktopAlert1_DesktopAlertLinkClicked(ByVal sender As Object, ByVal e As Infragistics.Win.Misc.DesktopAlertLinkClickedEventArgs)
        Try
            Me.Show()
            Me.WindowState = FormWindowState.Normal
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub DesktopAlert1_AlertButtonClicked(ByVal sender As Object, ByVal e As Infragistics.Win.Misc.AlertButtonClickedEventArgs)
        Try
            Me.Show()
            Me.WindowState = FormWindowState.Normal
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches the menu and toolbar commands by tool key; "File", "Help" and "Nodes" have no
    ''' action of their own.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "File"
            Case "Help"
            Case "Exit"
                ' End stops the process without raising FormClosing, so the window is closed
                ' first: Form1_FormClosing saves the host list and calls FormClosingCode.
                Close()
                End

            Case "About"
                About.ShowDialog()

            Case "Monitor"
                Try
                    ' Repeats the start/stop logic of btnStart_Click, except that stopping here
                    ' leaves the red-alert flag set.
                    If Monitoring = False Then

                        If UltraGrid1.Rows.Count <> 0 Then
                            Monitoring = True
                            Enablebtn(False)

                            GetSNMPInfo()
                            Timer1.Interval = My.Settings.MonFreq.ToString + "000"
                            Timer1.Enabled = True

                        Else
                            MessageBox.Show("Please add atleast one Node to Node list before Starting Monitor.", "No Available Nodes", MessageBoxButtons.OK, MessageBoxIcon.Error)

                        End If
                    ElseIf Monitoring = True Then
                        Monitoring = False
                        Enablebtn(True)
                        Timer1.Enabled = False

                    End If
                Catch ex As Exception
                    WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
                End Try

            Case "Nodes"
            Case "Settings"
                Dim s As New MonitorSettingsForm()
                s.ShowDialog()
            Case "SNMP Credential Settings"
                Dim sf As New SNMPCredForm()
                sf.ShowDialog()
            Case "Contents"

                LoadHelpFile()

            Case "Submit Feedback"
                SubmitFeedback()

        End Select


    End Sub

    ''' <summary>
    ''' Changing the address mode blanks the host box, which makes txthostadd_ValueChanged apply the
    ''' matching input mask. IPv6 mode is kept only when DetectIPv6.detect returns True; otherwise
    ''' the mode falls back to IPv4 and optset is not changed in this branch.
    ''' </summary>
    Private Sub optsetipv_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optsetipv.ValueChanged
        txthostadd.Text = " "

        If optsetipv.CheckedIndex = 0 Then
            My.Settings.optset = optsetipv.CheckedIndex
            My.Settings.Save()
        ElseIf optsetipv.CheckedIndex = 1 Then
            If (DetectIPv6.detect()) = True Then
                My.Settings.optset = optsetipv.CheckedIndex
                My.Settings.Save()

            Else
                optsetipv.CheckedIndex = 0

                My.Settings.Save()
            End If
        ElseIf optsetipv.CheckedIndex = 2 Then
            My.Settings.optset = optsetipv.CheckedIndex
            My.Settings.Save()
        End If
    End Sub


    ''' <summary>
    ''' Enter adds the node through btnAdd_Click. In IPv6 mode every other key is swallowed unless
    ''' it is a hex digit, ':', '.', '%' or Backspace.
    ''' </summary>
    Private Sub txthostadd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txthostadd.KeyPress

        If e.KeyChar = ChrW(Keys.Return) Then
            e.Handled = True
            btnAdd_Click(sender, e)
        End If

            If optsetipv.CheckedIndex = 1 Then

                Select Case e.KeyChar

                    Case "0"c
                    Case "1"c
                    Case "2"c
                    Case "3"c
                    Case "4"c
                    Case "5"c
                    Case "6"c
                    Case "7"c
                    Case "8"c
                    Case "9"c
                    Case "A"c
                    Case "B"c
                    Case "C"c
                    Case "D"c
                    Case "E"c
                    Case "F"c
                    Case ChrW(Keys.Back)
                    Case "a"c
                    Case "b"c
                    Case "c"c
                    Case "d"c
                    Case "e"c
                    Case "f"c
                    Case ":"c
                    Case "."c
                    Case "%"c
                    Case Else
                        e.Handled = True
                End Select
            End If
    End Sub
    ''' <summary>
    ''' In IPv4 mode the box takes four number sections separated by dots, each limited to 0 to 255;
    ''' the other modes accept free text.
    ''' </summary>
    Private Sub txthostadd_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txthostadd.ValueChanged
        If optsetipv.CheckedIndex = 0 Then
            txthostadd.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.UseSpecifiedMask
            txthostadd.InputMask = "nnn\.nnn\.nnn\.nnn"

            For Each section As Infragistics.Win.UltraWinMaskedEdit.SectionBase In Me.txthostadd.Sections
                Dim ns As Infragistics.Win.UltraWinMaskedEdit.NumberSection = TryCast(section, Infragistics.Win.UltraWinMaskedEdit.NumberSection)
                If ns IsNot Nothing Then
                    ns.MaxValue = 255
                    ns.MinValue = 0
                End If
            Next
        ElseIf optsetipv.CheckedIndex = 1 Then
            txthostadd.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.[String]
            txthostadd.InputMask = ""
        ElseIf optsetipv.CheckedIndex = 2 Then
            txthostadd.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.[String]
            txthostadd.InputMask = ""
        End If
    End Sub

    ''' <summary>
    ''' Picks the address mode from the chosen host's text, then shows it in the host box. Text with
    ''' at least three dots counts as IPv4, text with fewer dots as a host name, text with a colon
    ''' as IPv6, and anything else as a host name. The mode is set before the text because
    ''' optsetipv_ValueChanged blanks the host box.
    ''' </summary>
    Private Sub CmbHostBox_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbHostBox.SelectionChanged
        Try
            Dim selecteditem As String = CmbHostBox.Items.Item(CmbHostBox.SelectedIndex).ToString
            If selecteditem.ToString.Contains(".") Then
                Dim tempip As String = selecteditem
                Dim PeriodLoc1 As Integer = InStr(tempip, ".")
                Dim PeriodLoc2 As Integer = InStr(PeriodLoc1 + 1, tempip, ".")

                Dim PeriodLoc3 As Integer = InStr(PeriodLoc2 + 1, tempip, ".")

                If PeriodLoc3 > PeriodLoc1 Then
                    optsetipv.CheckedIndex = 0
                Else
                    optsetipv.CheckedIndex = 2
                End If
            ElseIf selecteditem.ToString.Contains(":") Then
                optsetipv.CheckedIndex = 1
            Else
                optsetipv.CheckedIndex = 2
            End If
            txthostadd.Text = selecteditem
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    ''' <summary>
    ''' Clicking the group box clears the selection and the active row in the grid.
    ''' </summary>
    Private Sub UltraGroupBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraGroupBox1.Click
        For x = 0 To UltraGrid1.Rows.Count - 1
            UltraGrid1.Rows(x).Selected = False
            UltraGrid1.Rows(x).Activated = False
        Next

    End Sub

    ''' <summary>
    ''' Only updates the in-memory setting; it is written to disk by the next My.Settings.Save, such
    ''' as the one in Form1_FormClosing.
    ''' </summary>
    Private Sub chkDesktopNote_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDesktopNote.CheckedChanged
        If chkDesktopNote.Checked = True Then
            My.Settings.chkDesktop = True
        Else
            My.Settings.chkDesktop = False
        End If
    End Sub

    ''' <summary>
    ''' Scrolls the log box to its last line so the newest entry stays visible.
    ''' </summary>
    Private Sub txtlogger_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SendMessage(txtLogger.Handle.ToInt32, EM_SCROLL, SB_BOTTOM, 0)
    End Sub

    

    ''' <summary>
    ''' Clock label, updated by the CurrentTime timer that Form1_Load enables.
    ''' </summary>
    Private Sub CurrentTime_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentTime.Tick
        lbltime.Text = Format(Now, "hh:mm:ss tt")
    End Sub

End Class
