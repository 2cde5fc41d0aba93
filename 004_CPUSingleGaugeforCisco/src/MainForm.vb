' Shows one network device's CPU load on a radial gauge, polling it over SNMP on each timer tick
' and raising warnings as tray balloon tips. Load restores the saved address, warning options,
' address mode and default credential set. The Monitor button validates the address, resolves a
' hostname when that mode is chosen, rebuilds the SNMP manager and reads a device name before it
' starts the timer. Each tick then pings the host, reconfigures and queries the same manager,
' updates running minimum and maximum readings and moves both needles. The zzMonitor flag,
' Timer1.Enabled and the button caption are changed together, and the manager field is shared by
' the button, tick and reset handlers.
Imports System.Security.Cryptography
Imports System.Data.SQLite
Public Class MainForm

    ''' <summary>
    ''' Grid row of the chosen credential set. Load and the address handler take it from the saved
    ''' default, and btnSet_Click takes it from the dialog's active row and then reads that row's
    ''' cells with it.
    ''' </summary>
    Private RowIndex As Integer

    Private Sub zSnmpmgr1_OnResponse(ByVal sender As Object, ByVal e As nsoftware.IPWorksSSNMP.SnmpmgrResponseEventArgs)
        Try
            Dim PName As String = zSnmpmgr1.Objects(0).Value.ToString
            Exit Sub
        Catch ex As Exception
            ' As throughout this form, the exception goes to the error log and is swallowed, so no
            ' failure escapes the handler.
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' True while polling runs. btnMonitor_Click branches on it, and every place that changes it
    ''' also changes Timer1.Enabled and the button caption.
    ''' </summary>
    Private zzMonitor As Boolean = False
    ''' <summary>
    ''' Lowest and highest positive readings since monitoring started. btnMonitor_Click seeds them
    ''' at 99 and 0 so the first positive reading replaces both: a first reading of 12 passes 12
    ''' &gt; 0 and gives max 12 and min 12.
    ''' </summary>
    Private MINCPU As Integer
    Private MAXCPU As Integer
    ''' <summary>
    ''' When True, minimizing hides the window and leaves only the tray icon; read from settings at
    ''' load.
    ''' </summary>
    Public Minimizeme As Boolean = True
    ''' <summary>
    ''' A reading must be strictly above this percentage to raise a balloon, and only while WarnMe
    ''' is True.
    ''' </summary>
    Public WarnAt As Integer
    Public WarnMe As Boolean = False
    Public warned As Boolean = False
    ''' <summary>
    ''' Address polled on every tick. btnMonitor_Click sets it after trimming and, in hostname mode,
    ''' after resolving the name; it stays empty until then.
    ''' </summary>
    Private RemoteAddress As String = ""

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' DoEvents lets queued window messages run between the blocking steps of a tick,
            ' because the ping and the SNMP request run inside this handler.
            Application.DoEvents()
            ' The ping waits up to 2000 ms. Its result only chooses the wording of the failure
            ' balloon: a host that answers echoes but not SNMP, or one that answers neither.
            Dim ca As Boolean = My.Computer.Network.Ping(RemoteAddress, 2000)
            Application.DoEvents()
            ' The address family and target are applied again on each tick. Interrupt stops
            ' anything still pending, and the object list is rebuilt so exactly one object is
            ' queried.
            setipv(zSnmpmgr1)
            SetSNMP(zSnmpmgr1, RemoteAddress)
            zSnmpmgr1.Interrupt()
            zSnmpmgr1.Objects.Clear()
            ' A get-next request returns the object after this one in the device's tree, and the
            ' value read back below is treated as the load percentage.
            zSnmpmgr1.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.4.1.9.2.1.56"))
            ' A short timeout bounds how long a silent device can block the tick.
            zSnmpmgr1.Timeout = 1
            Try
                Try
                    ' A failed or timed-out request throws. It is caught here to show a tray
                    ' warning and leave the tick early, so Reset below is skipped on this path,
                    ' and the next tick tries again.
                    zSnmpmgr1.SendGetNextRequest()
                Catch ex As Exception
                    Dim zzCaption As String = "Warning " & zlblDeviceName.Text & " has stopped responding."
                    Dim zMessage As String = ""
                    If ca Then
                        zMessage = zlblDeviceName.Text.ToString & " is responding to ICMP echoes, but is not responding to SNMP requests."
                    Else
                        zMessage = zlblDeviceName.Text.ToString & " is not responding to ICMP echoes or SNMP requests."
                    End If
                    NotifyIcon1.ShowBalloonTip(2000, zzCaption, zMessage, ToolTipIcon.Warning)
                    Application.DoEvents()
                    Exit Sub
                End Try
                Application.DoEvents()
                ' The value string is converted to Integer implicitly. A non-numeric value throws
                ' into the empty catch below, which leaves the labels and gauge as they were for
                ' this tick.
                Dim CPU As Integer = zSnmpmgr1.Objects(0).Value.ToString
                ' Zero or negative readings are kept out of the minimum and maximum, yet they
                ' still appear in the current label and on the current needle.
                If CPU > 0 Then
                    If CPU > MAXCPU Then
                        MAXCPU = CPU
                    End If

                    If CPU < MINCPU Then
                        MINCPU = CPU
                    End If
                End If
                Application.DoEvents()
                zMinCPULoad.Text = MINCPU.ToString & "%"
                zMaxCPULoad.Text = MAXCPU.ToString & "%"
                zCPULoad.Text = CPU.ToString & "%"
                Application.DoEvents()
                ' The tray tooltip carries the device name and current load, so they can be read
                ' while the window is hidden.
                NotifyIcon1.Text = zlblDeviceName.Text & " - " & CPU.ToString & "%"
                ' A balloon is shown again on every tick that stays over the threshold. With
                ' WarnAt 80, a reading of 81 warns and 80 does not.
                If WarnMe = True Then
                    If CPU > WarnAt Then
                        Dim CPUCaption As String = "Warning " & zlblDeviceName.Text & "'s CPU is at " & CPU.ToString & "%."
                        Dim CPUMessage As String = zlblDeviceName.Text.ToString & " has exceeded " & WarnAt.ToString & "%"
                        NotifyIcon1.ShowBalloonTip(2000, CPUCaption, CPUMessage, ToolTipIcon.Warning)
                    End If
                End If
                Application.DoEvents()
                ' The maximum needle follows MAXCPU, so it only rises until monitoring is started
                ' again or Reset zeroes the gauge.
                ConfigGauge(CPU.ToString, MAXCPU.ToString)
                Application.DoEvents()
            Catch ex As Exception
            End Try
            ' The manager is cleared after a successful read, and also after a failure that the
            ' inner catch swallowed.
            zSnmpmgr1.Reset()
            Application.DoEvents()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex, True)
        End Try
    End Sub

    Private Sub Mainform_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' The tray icon is hidden before the shutdown work. Of the settings, only the typed
            ' address is written here, for the next Load to restore.
            NotifyIcon1.Visible = False
            lblStatus.Text = "Good-Bye"
            My.Settings.ipadd = txtIPAddress.Text
            My.Settings.Save()
            FormClosingCode()
            Exit Sub
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            Exit Sub
        End Try
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            txtIPAddress.Text = My.Settings.ipadd
            WarnAt = My.Settings.warnat
            Minimizeme = My.Settings.sendtotray
            WarnMe = My.Settings.warnme
            warned = My.Settings.warnme
            ' Both needles start at zero before any device is polled.
            ConfigGauge(0, 0)
            lblStatus.Text = "Ready"
            ' The saved default credential set supplies the grid row and the label text.
            ' Ampersands are doubled so the label shows them literally and not as mnemonic
            ' markers.
            Dim loadsnmp As SNMPLoadSaveModule.loadsnmpinfo = SNMPLoadSaveModule.LoadDefaultSNMP()
            RowIndex = loadsnmp.Rowindex
            txtSNMP.Text = Replace(loadsnmp.ztype, "&", "&&")
            ' Setting CheckedIndex raises optsetipv_ValueChanged, which blanks the address,
            ' applies that mode's mask and saves the settings; the saved address is shown again after it.
            optsetipv.CheckedIndex = My.Settings.optset
            txtIPAddress.Text = My.Settings.ipadd
            Exit Sub
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Marker 1 of the first scale is the current-load needle and marker 0 the maximum needle. The
    ''' tick passes string values, which convert implicitly to these Integer parameters.
    ''' </summary>
    Public Sub ConfigGauge(ByVal percent As Integer, ByVal maxpercent As Integer)
        Try
            'Get a reference to the RadialGauge
            Dim gauge As Infragistics.UltraGauge.Resources.RadialGauge = Me.UltraGauge1.Gauges(0)

            'Get a reference to the current needle
            Dim CurrentNeedle As Infragistics.UltraGauge.Resources.RadialGaugeMarker = gauge.Scales(0).Markers(1)
            CurrentNeedle.Value = percent

            Dim maxNeedle As Infragistics.UltraGauge.Resources.RadialGaugeMarker = gauge.Scales(0).Markers(0)
            maxNeedle.Value = maxpercent
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Toggles monitoring. When stopped, it validates, resolves and probes the device before
    ''' starting the timer. When running, it stops polling and lets the address be edited again.
    ''' </summary>
    Private Sub btnMonitor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMonitor.Click
        Try
            If zzMonitor = False Then
                ' The untrimmed text is checked here, and only an Invalid result is refused.
                If detectIPversion(txtIPAddress.Text) = AddressType.Invalid Then
                    MessageBox.Show("Please verify the host address and try again.", "Invalid Host Address", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Exit Sub
                End If
                If txtSNMP.Text = "" Then
                    MessageBox.Show("Please select a credential set to use.", "Select a credential set", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                Dim StrX As String = Trim(txtIPAddress.Text)
                ' Index 2 is the hostname option. The name is resolved once, here, so later ticks
                ' poll the resulting address and do not look it up again.
                If optsetipv.CheckedIndex = 2 Then
                    'Hostname
                    Try
                        'code here to resolve potential hostname
                        StrX = Ipinfo1.ResolveName(StrX)
                    Catch ex As Exception
                        MessageBox.Show("Unable to resolve hostname to IP Address, Please Verify the hostname and try again.", "Unable to resolve hostname to IP Address", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End Try
                    ' An empty resolution is handled the same way as a failed lookup.
                    If StrX = "" Then
                        MessageBox.Show("Unable to resolve hostname to IP Address, Please Verify the hostname and try again.", "Unable to resolve hostname to IP Address", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                End If
                lblStatus.Text = "Monitoring"
                RemoteAddress = StrX
                btnMonitor.Text = "&Stop"
                zlblDeviceName.Text = ""
                zCPULoad.Text = "---------"
                zMaxCPULoad.Text = "---------"
                zMinCPULoad.Text = "---------"
                ' The old manager is interrupted and disposed, and a new one is created, so
                ' nothing configured or pending in an earlier session carries into this one.
                zSnmpmgr1.Interrupt()
                zSnmpmgr1.Dispose()
                zSnmpmgr1 = New nsoftware.IPWorksSSNMP.Snmpmgr
                setipv(zSnmpmgr1)
                SetSNMP(zSnmpmgr1, RemoteAddress)
                zSnmpmgr1.Objects.Clear()
                ' This first query fetches the value shown as the device name. It also proves that
                ' the address and credentials work before the timer starts, and it gets a longer
                ' timeout than the per-tick query.
                zSnmpmgr1.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.1.4.0"))
                zSnmpmgr1.Timeout = 2
                Try
                    zSnmpmgr1.SendGetNextRequest()
                Catch ex As Exception
                    ' On failure the timer, caption, status and flag all go back to the stopped
                    ' state, so the button starts monitoring again on the next click.
                    MessageBox.Show("There seems to be an error with the IP address and/or SNMP settings given.", "Invalide IP Address and/or SNMP Settings", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Timer1.Enabled = False
                    btnMonitor.Text = "&Monitor"
                    lblStatus.Text = "Ready"
                    zzMonitor = False
                    zSnmpmgr1.Reset()
                    Exit Sub
                End Try
                ' The address box is locked while polling, because the polled address is fixed in
                ' RemoteAddress until monitoring stops.
                txtIPAddress.Enabled = False
                Dim zName As String = zSnmpmgr1.Objects(0).Value.ToString
                zlblDeviceName.Text = zName
                ' The string literals convert to Integer, giving the 0 and 99 seeds described at
                ' the declarations.
                MAXCPU = "0"
                MINCPU = "99"
                zSnmpmgr1.Reset()
                zzMonitor = True
                Timer1.Enabled = True
                Exit Sub
            End If
            ' Reached only when monitoring was already on at entry, because the start branch
            ' always exits before this point.
            If zzMonitor = True Then
                txtIPAddress.Enabled = True
                Timer1.Enabled = False
                btnMonitor.Text = "&Monitor"
                lblStatus.Text = "Ready"
                zzMonitor = False
                zSnmpmgr1.Reset()
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Stops polling if it is running, blanks the labels, resets the manager and zeroes both
    ''' needles. MINCPU and MAXCPU keep their values until the next start seeds them.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        Try
            lblStatus.Text = "Reset"
            If zzMonitor = True Then
                ConfigGauge(0, 0)
                Timer1.Enabled = False
                btnMonitor.Text = "&Monitor"
                zzMonitor = False
            End If
            zlblDeviceName.Text = "-------"
            zMinCPULoad.Text = "-------"
            zMaxCPULoad.Text = "-------"
            zCPULoad.Text = "-------"
            zSnmpmgr1.Reset()
            ConfigGauge(0, 0)
            Exit Sub
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Saves the address and runs FormClosingCode, then ends the process with End, which does not
    ''' raise the FormClosing event.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            lblStatus.Text = "Good-Bye"
            My.Settings.ipadd = txtIPAddress.Text
            My.Settings.Save()
            FormClosingCode()
            End
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Enter works like a click on Monitor, so it starts or stops polling. In IPv6 mode (index 1),
    ''' only hex digits, colon, dot, percent and backspace are accepted: 'g' is swallowed, while 'F'
    ''' and ':' pass.
    ''' </summary>
    Private Sub txtIPAddress_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIPAddress.KeyPress
        Try
            If e.KeyChar = ChrW(Keys.Enter) Then
                e.Handled = True
                btnMonitor_Click(sender, e)
            End If
            If optsetipv.CheckedIndex = 1 Then
                Select Case e.KeyChar
                    Case "0"c To "9"c, "a"c To "f"c, "A"c To "F"c, ":"c, "."c, "%"c, ControlChars.Back
                    Case Else
                        e.Handled = True
                End Select
            End If
            Exit Sub
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Applies the selected address family to the given manager. Index 0 turns the IPv6 option off
    ''' and index 1 turns it on, while the hostname option (2) leaves the manager's setting
    ''' unchanged.
    ''' </summary>
    Public Sub setipv(ByVal snmpmgr As nsoftware.IPWorksSSNMP.Snmpmgr)
        Try
            If optsetipv.CheckedIndex = 0 Then
                snmpmgr.Config("USEIPv6=False")
            ElseIf optsetipv.CheckedIndex = 1 Then
                snmpmgr.Config("USEIPv6=True")
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches toolbar clicks by the tool's key; keys not listed do nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Options"
                    If OptionsForm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    End If
                Case "Exit"
                    lblStatus.Text = "Good-Bye"
                    ' Closing the main form runs Mainform_FormClosing (saves the address, FormClosingCode)
                    ' and ends the program.
                    Me.Close()
                Case "About"
                    About.ShowDialog()
                Case "Contents"
                    LoadHelpFile()
                Case "Submit Feedback"
                    SubmitFeedback()
                Case Else
            End Select
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' With Minimizeme on, minimizing hides the window and leaves only the tray icon. The tray
    ''' Restore item is offered only while the window is minimized.
    ''' </summary>
    Private Sub Mainform_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            If Me.WindowState = System.Windows.Forms.FormWindowState.Minimized Then
                If Minimizeme = True Then
                    Me.Hide()
                    NotifyIcon1.ShowBalloonTip(2000, "CPU Router Gauge", "Router CPU Gauge has been minimized to systemtray.", ToolTipIcon.Info)
                End If
            End If
            If Me.WindowState = FormWindowState.Normal Or Me.WindowState = FormWindowState.Maximized Then
                RestoreToolStripMenuItem.Available = False
            End If
            If Me.WindowState = FormWindowState.Minimized Then
                RestoreToolStripMenuItem.Available = True
            End If
            Exit Sub
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Close runs Mainform_FormClosing, which saves the address and runs FormClosingCode.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Try
            lblStatus.Text = "Good-Bye"
            Me.Close()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Brings the window back whichever warning raised the balloon.
    ''' </summary>
    Private Sub NotifyIcon1_BalloonTipClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon1.BalloonTipClicked
        Try
            ' Minimizing to the tray hides the window, so it is shown again first.
            Me.Show()
            If Me.WindowState = FormWindowState.Minimized Then
                Me.WindowState = FormWindowState.Normal
            End If
            Me.BringToFront()
            Me.Activate()
            Exit Sub
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Same restore steps as the balloon handler; BringToFront and Activate return focus to the
    ''' form.
    ''' </summary>
    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        Try

            ' Minimizing to the tray hides the window, so it is shown again first.
            Me.Show()
            If Me.WindowState = FormWindowState.Minimized Then
                Me.WindowState = FormWindowState.Normal
            End If
            Me.BringToFront()
            Me.Activate()
            Exit Sub
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Third copy of the restore steps, used by the tray menu. Any change to one copy belongs in
    ''' all three.
    ''' </summary>
    Private Sub RestoreToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreToolStripMenuItem.Click
        Try
            ' Minimizing to the tray hides the window, so it is shown again first.
            Me.Show()
            If Me.WindowState = FormWindowState.Minimized Then
                Me.WindowState = FormWindowState.Normal
            End If
            Me.BringToFront()
            Me.Activate()
            Exit Sub
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' When the credential dialog returns OK, the active grid row becomes the chosen set. Its Type
    ''' is shown with doubled ampersands, and its Credential value is stored as the new default.
    ''' </summary>
    Private Sub btnSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSet.Click
        Try
            Dim userresponse As DialogResult = SNMPCredForm.ShowDialog()
            If userresponse = System.Windows.Forms.DialogResult.OK Then
                If SNMPCredForm.UltraGrid22.ActiveRow.Index <> -1 Then
                    RowIndex = SNMPCredForm.UltraGrid22.ActiveRow.Index
                    Dim credType As String = SNMPCredForm.UltraGrid22.Rows(RowIndex).Cells("Type").Value
                    txtSNMP.Text = Replace(credType, "&", "&&")
                    Dim cid As Object = SNMPCredForm.UltraGrid22.Rows(RowIndex).Cells("Credential").Value
                    SNMPLoadSaveModule.SaveDefaultSNMP(cid.ToString)
                End If
            End If
            Exit Sub
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Only indices 0 and 1 are written to the mode setting; choosing 2 leaves the earlier value
    ''' stored.
    ''' </summary>
    Private Sub optsetipv_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optsetipv.ValueChanged
        Try
            If optsetipv.CheckedIndex = 0 Then
                My.Settings.optset = optsetipv.CheckedIndex
            ElseIf optsetipv.CheckedIndex = 1 Then
                My.Settings.optset = optsetipv.CheckedIndex
            End If
            ' The address is set to a single space so text entered for one mode is not carried
            ' into the other mode's mask.
            txtIPAddress.Text = " "
            ' IPv4 uses a four-section numeric mask, each section limited to 0 to 255, as in
            ' 10.0.0.1. The other modes switch to hex editing with an empty mask.
            If optsetipv.CheckedIndex = 0 Then
                txtIPAddress.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Number
                txtIPAddress.InputMask = "nnn\.nnn\.nnn\.nnn"
                For Each item As Infragistics.Win.UltraWinMaskedEdit.SectionBase In txtIPAddress.Sections
                    Dim Number As Infragistics.Win.UltraWinMaskedEdit.NumberSection = TryCast(item, Infragistics.Win.UltraWinMaskedEdit.NumberSection)
                    If (Number IsNot Nothing) Then
                        Number.MaxValue = 255
                        Number.MinValue = 0
                    End If
                Next
            Else
                txtIPAddress.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.HexNumber
                txtIPAddress.InputMask = ""
            End If
            ' The mode setting is saved at once, not at closing.
            My.Settings.Save()

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Any key pressed in the credential box opens the credential dialog through btnSet_Click.
    ''' </summary>
    Private Sub txtSNMP_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            btnSet_Click(sender, e)
            Exit Sub
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' On each address change, the credential set associated with that exact text is shown if one
    ''' exists; otherwise the default set is loaded again. The mask for the current mode is then
    ''' applied again, as in optsetipv_ValueChanged.
    ''' </summary>
    Private Sub txtIPAddress_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIPAddress.ValueChanged
        Try
            ' Only truly empty text skips the lookup. The single space written on a mode change is
            ' not empty, so it is looked up too.
            If txtIPAddress.Text <> "" Then
                Dim assoccred As New SNMPLoadSaveModule.AssociatedCred
                assoccred = SNMPLoadSaveModule.getassocCredential(txtIPAddress.Text)
                If assoccred.Found = True Then
                    txtSNMP.Text = Replace(assoccred.ztype, "&", "&&")
                Else
                    Dim loadsnmp As SNMPLoadSaveModule.loadsnmpinfo = SNMPLoadSaveModule.LoadDefaultSNMP()
                    RowIndex = loadsnmp.Rowindex
                    txtSNMP.Text = Replace(loadsnmp.ztype, "&", "&&")
                End If
            End If
            If optsetipv.CheckedIndex = 0 Then
                txtIPAddress.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Number
                txtIPAddress.InputMask = "nnn\.nnn\.nnn\.nnn"
                For Each item As Infragistics.Win.UltraWinMaskedEdit.SectionBase In txtIPAddress.Sections
                    Dim Number As Infragistics.Win.UltraWinMaskedEdit.NumberSection = TryCast(item, Infragistics.Win.UltraWinMaskedEdit.NumberSection)
                    If (Number IsNot Nothing) Then
                        Number.MaxValue = 255
                        Number.MinValue = 0
                    End If
                Next
                Exit Sub
            Else
                txtIPAddress.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.HexNumber
                txtIPAddress.InputMask = ""
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            Exit Sub
        End Try
    End Sub
End Class
