''' <summary>
''' Shows one router's CPU load on a linear gauge and polls the router over SNMP on a background
''' thread. The constructor sets up the 0–100 scale and, if asked, starts Verify_Router on its own
''' thread to check the address and credentials with a single request. GO and STOP clicks run Starty
''' and Stopy, which swap the two pictures and start or stop Contact_Router. Contact_Router reads
''' the router's name, then every CPUFreq seconds reads the CPU object named in settings, writing
''' the values into the ThreadInfo it shares with the main form and onto the two gauge markers.
''' Worker threads change the header, buttons and markers through setUltrtext, runOnUI and the reset
''' methods, which Invoke onto the control's thread.
''' </summary>
Public Class UserControl1

    Dim masterthreadinfo As MainForm.ThreadInfo
    ''' <summary>
    ''' Starts from the saved setting; Start_Monitor sets it True, and Stop_Monitor and Kill set it
    ''' False so the polling loop ends at its next check.
    ''' </summary>
    Dim running As Boolean = My.Settings.running
    ' The main form that adds this gauge (taken on its thread): the polling threads use it, as a
    ' default instance read on another thread would be a new, hidden form.
    Private ReadOnly MainForm As MainForm = My.Forms.MainForm
    ' The polling thread that GO started last; an older one ends at its next check.
    Dim startit As Threading.Thread

    Public Sub New(ByVal routerinfo As MainForm.ThreadInfo, Optional ByVal VerifySNMP_IP As Boolean = False)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        masterthreadinfo = routerinfo
        Dim mygauge As Infragistics.UltraGauge.Resources.LinearGauge = UltraGauge1.Gauges(0)
        ' The axis runs from 0 to 100 with a tick every 20, so it shows ticks at 0, 20, 40, 60, 80
        ' and 100, matching CPU percentages.
        Dim myaxis As Infragistics.UltraGauge.Resources.NumericAxis = mygauge.Scales(0).Axis
        With myaxis
            .StartValue = 0
            .EndValue = 100
            .TickmarkInterval = 20
        End With
        ' Marker 0 later shows the highest CPU value seen (MaxCPU) and marker 1 the latest one
        ' (CurrentCPU); both start at zero.
        Dim mymarker As Infragistics.UltraGauge.Resources.LinearGaugeMarker = mygauge.Scales(0).Markers(0)
        Dim mymarker1 As Infragistics.UltraGauge.Resources.LinearGaugeMarker = mygauge.Scales(0).Markers(1)
        With mymarker
            .Value = 0
        End With
        With mymarker1
            .Value = 0
        End With

        If VerifySNMP_IP = True Then
            UltraGroupBox1.Text = routerinfo.IPAdd & " : Verifing"
            ' The check runs on its own thread, so the constructor returns without waiting for the
            ' two-second SNMP timeout or the three-second ping.
            Dim Verify As New Threading.Thread(AddressOf Verify_Router)
            Verify.Start()
        Else
            UltraGroupBox1.Text = routerinfo.IPAdd & " : Ready"
        End If
    End Sub

    Public Sub Verify_Router()
        Dim errorthrown As Boolean
        Dim SnmpManager As New nsoftware.IPWorksSSNMP.Snmpmgr
        Dim Name As String = ""
        MainForm.setipv(SnmpManager, masterthreadinfo.IPv.ToString)
        ' The credential form that SetSNMP reads is the main form's thread's one.
        MainForm.Invoke(Sub() SetSNMP(SnmpManager, masterthreadinfo.IPAdd))
        SnmpManager.Objects.Clear()
        SnmpManager.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.1.5")) 'Adds 1.3.6.1.2.1.1.5 to the SNMP Query
        SnmpManager.Timeout = 2
        If masterthreadinfo.Resolve = False Then
            masterthreadinfo.Name = MainForm.txtRouterName.Text
        End If
        errorthrown = False
        ' A failure counts whether the request throws or the reply comes back with a nonzero
        ' ErrorStatus.
        Try
            SnmpManager.SendGetNextRequest()
        Catch ex As Exception
            errorthrown = True
        End Try
        If SnmpManager.ErrorStatus <> 0 Then
            errorthrown = True
        End If

        If errorthrown = True Then
            Dim bPingReply As Boolean
            ' A ping separates the two failures: no ping reply gives "No Response", and a ping
            ' reply with a failed SNMP request gives "SNMP Authentication Failure".
            bPingReply = My.Computer.Network.Ping(masterthreadinfo.IPAdd, 3000)
            If bPingReply = False Then
                runOnUI(Sub() UltraGroupBox1.HeaderAppearance.ForeColor = Color.Red)
                setUltrtext(masterthreadinfo.IPAdd & " : No Response")
                If MessageBox.Show("An error occured while trying to verify the IP Address and SNMP Security Settings. Would you like to load the SNMP Secruity Settings now to associate and IP Address to the appropriate Security Settings, or verify default SNMP Security Settings?", "SNMP Authentication Failure for: " & masterthreadinfo.IPAdd.ToString, MessageBoxButtons.YesNo, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Yes Then
                    SNMPCredForm.ShowDialog()
                    Exit Sub
                End If
            Else
                runOnUI(Sub() UltraGroupBox1.HeaderAppearance.ForeColor = Color.Red)
                setUltrtext(masterthreadinfo.IPAdd & " : SNMP Authentication Failure")
                If MessageBox.Show("An error occured while trying to verify the IP Address and SNMP Security Settings. Would you like to load the SNMP Secruity Settings now to associate and IP Address to the appropriate Security Settings, or verify default SNMP Security Settings?", "SNMP Authentication Failure for: " & masterthreadinfo.IPAdd.ToString, MessageBoxButtons.YesNo, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Yes Then
                    SNMPCredForm.ShowDialog()
                    Exit Sub
                End If
            End If
        Else
            Application.DoEvents()
            ' On success the header shows the name already held in masterthreadinfo, which is the
            ' text box value when Resolve is False.
            setUltrtext(masterthreadinfo.IPAdd & " : " & masterthreadinfo.Name & " : Ready")
        End If

    End Sub

    Public Sub Start_Monitor()
        running = True
        ' Each call starts a new thread and replaces startit, so only the newest thread keeps
        ' looping.
        startit = New Threading.Thread(AddressOf Contact_Router)
        startit.Start()
    End Sub

    Public Sub Stop_Monitor()
        running = False
        ' This runs on the UI thread from the STOP click, so it sets the colour directly. A
        ' polling thread that is partway through a pass may still finish it and update the gauge
        ' before it checks the flag.
        UltraGroupBox1.HeaderAppearance.ForeColor = Color.IndianRed
        setUltrtext(masterthreadinfo.IPAdd & " : " & masterthreadinfo.Name & " : Stopped")
    End Sub

    Public Delegate Sub resetstopCaller()
    Public Delegate Sub resetgoCaller()
    Public Delegate Sub setUltrtextCall(ByVal text As String)
    Public Sub setUltrtext(ByVal text As String)
        If UltraGroupBox1.InvokeRequired Then
            Dim setu As New setUltrtextCall(AddressOf setUltrtext)
            ' Invoke waits until the UI thread has set the text, so a worker's later updates are
            ' applied in the order they were made.
            Me.Invoke(setu, New Object() {text})
        Else
            UltraGroupBox1.Text = text
        End If
    End Sub

    ''' <summary>
    ''' The same for the header colour and the gauge markers that the worker threads set.
    ''' </summary>
    Public Sub runOnUI(ByVal work As Action)
        If UltraGroupBox1.InvokeRequired Then
            Me.Invoke(work)
        Else
            work()
        End If
    End Sub

    Public Sub Kill()
        ' Clearing the flag ends the polling thread after its current sleep. The timer is stopped
        ' and disposed so it can't fire after the control is removed.
        running = False
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Dispose()
    End Sub

    Public Sub Contact_Router()
' Each GoTo returns here and builds a fresh SNMP manager with the current IP version and
' credentials.
Contact:
        Dim name As String = ""
        Dim SnmpManager As New nsoftware.IPWorksSSNMP.Snmpmgr
        MainForm.setipv(SnmpManager, masterthreadinfo.IPv.ToString) ' Select IPv4 or IPv6
        MainForm.Invoke(Sub() SetSNMP(SnmpManager, masterthreadinfo.IPAdd))
        SnmpManager.Objects.Clear()
        SnmpManager.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.1.5")) 'Adds 1.3.6.1.2.1.1.5 to the SNMP Query
        SnmpManager.Timeout = 2
        If masterthreadinfo.Resolve = False Then
            masterthreadinfo.Name = MainForm.txtRouterName.Text
        End If
        Dim z As Integer
        Try
            SnmpManager.SendGetNextRequest()
        Catch ex As Exception
            ' If the first request fails, the header is set from the ping result, GO is shown
            ' again and STOP hidden, and the thread ends. Only a failure inside the loop retries.
            Dim bPingReply As Boolean

            bPingReply = My.Computer.Network.Ping(masterthreadinfo.IPAdd, 3000)
            If bPingReply = False Then
                runOnUI(Sub() UltraGroupBox1.HeaderAppearance.ForeColor = Color.Red)
                setUltrtext(masterthreadinfo.IPAdd & " : " & masterthreadinfo.Name & " : No Response")
            Else
                runOnUI(Sub() UltraGroupBox1.HeaderAppearance.ForeColor = Color.Red)
                setUltrtext(masterthreadinfo.IPAdd & " : " & masterthreadinfo.Name & " : SNMP Authentication Failure")
            End If
            resetButtons()
            Exit Sub
        End Try

        If SnmpManager.ErrorStatus <> 0 Then
            Dim bPingReply As Boolean
            bPingReply = My.Computer.Network.Ping(masterthreadinfo.IPAdd, 3000)
            If bPingReply = False Then
                runOnUI(Sub() UltraGroupBox1.HeaderAppearance.ForeColor = Color.Red)
                setUltrtext(masterthreadinfo.IPAdd & " : " & masterthreadinfo.Name & " : No Response")
            Else
                runOnUI(Sub() UltraGroupBox1.HeaderAppearance.ForeColor = Color.Red)
                setUltrtext(masterthreadinfo.IPAdd & " : " & masterthreadinfo.Name & " : SNMP Authentication Failure")
            End If
            resetButtons()
            Exit Sub
        End If
        ' The first object's value is taken as the router's name, but it is stored only when
        ' Resolve is True.
        name = SnmpManager.Objects(0).Value.ToString
        If masterthreadinfo.Resolve = True Then
            masterthreadinfo.Name = name
        End If
        Do

            Application.DoEvents()

            ' If the main form marks this entry paused, the header shows Ready. Later in the same
            ' pass it is set to Monitoring.
            If MainForm.ThreadPauseState(masterthreadinfo.IdIndex) = True Then
                setUltrtext(masterthreadinfo.IPAdd & " : " & masterthreadinfo.Name & " : Ready")
            End If
            'CPU Monitor Before Thread Function
            Try
                runOnUI(Sub() UltraGroupBox1.HeaderAppearance.ForeColor = Color.Green)
                setUltrtext(masterthreadinfo.IPAdd & " : " & masterthreadinfo.Name & " : Monitoring")
                Application.DoEvents()
                SnmpManager.Objects.Clear() ' clears objects
                ' The OID is read from settings on each pass, so a changed setting takes effect on
                ' the next poll. Errors in this block are ignored.
                SnmpManager.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject(My.Settings.SNMPOID.ToString)) 'adds the SNMP OID to check for the CPU level
            Catch
            End Try


            Try
                SnmpManager.SendGetNextRequest()
            Catch ex As Exception
                ' A failed poll shows the cause in red and, unlike a first-contact failure, keeps
                ' the thread alive by reconnecting.
                Dim bPingReply As Boolean
                bPingReply = My.Computer.Network.Ping(masterthreadinfo.IPAdd, 3000)
                runOnUI(Sub() UltraGroupBox1.HeaderAppearance.ForeColor = Color.Red)
                If bPingReply = True Then ' SNMP Authentication Failure
                    setUltrtext(masterthreadinfo.IPAdd & " : " & masterthreadinfo.Name & " : SNMP Authentication Failure")
                ElseIf bPingReply = False Then ' No Response
                    setUltrtext(masterthreadinfo.IPAdd & " : " & masterthreadinfo.Name & " : No Response")
                End If
                ' Contact starts again from the router's name, in this same call.
                GoTo Contact
            End Try


            Application.DoEvents()
            z = CInt(SnmpManager.Objects(0).Value)
            ' MaxCPU keeps the peak value. For example, with MaxCPU 40 a reading of 55 raises it
            ' to 55, and a later 30 leaves it at 55.
            If CInt(masterthreadinfo.MaxCPU.ToString) < z Then
                masterthreadinfo.MaxCPU = z
            End If
            Application.DoEvents()
            masterthreadinfo.CurrentCPU = z
            'CPU Monitor After thread function
            Dim mygauge As Infragistics.UltraGauge.Resources.LinearGauge = UltraGauge1.Gauges(0)
            Dim mymarker As Infragistics.UltraGauge.Resources.LinearGaugeMarker = mygauge.Scales(0).Markers(0)
            Dim mymarker1 As Infragistics.UltraGauge.Resources.LinearGaugeMarker = mygauge.Scales(0).Markers(1)
            ' Both markers are set in one call on the UI thread, so they change together.
            runOnUI(Sub()
                        With mymarker
                            .Value = CInt(masterthreadinfo.MaxCPU.ToString)
                        End With
                        With mymarker1
                            .Value = CInt(masterthreadinfo.CurrentCPU.ToString)
                        End With
                    End Sub)
            Application.DoEvents()

            If My.Settings.chkWarn = True Then

                ' The test is inclusive and runs on every poll. With a warning value of 80, a
                ' reading of 80 sends a warning, and so does each later reading at or above 80.
                If z >= CInt(My.Settings.CPUWarnValue.ToString) Then
                    MainForm.SendWarn(masterthreadinfo.IPAdd & " : " & masterthreadinfo.Name & " CPU has exceeded " & My.Settings.CPUWarnValue.ToString & "%", masterthreadinfo.IPAdd & " : " & masterthreadinfo.Name & " CPU is at " & z.ToString & "%.")
                End If

            End If

            Application.DoEvents()
            Dim y As Integer = My.Settings.CPUFreq
            ' Appending "000" turns seconds into milliseconds. For example, a CPUFreq of 5 becomes
            ' "5000", so the thread sleeps 5000 ms.
            System.Threading.Thread.Sleep(CInt(y.ToString & "000"))

        Loop Until running = False OrElse startit IsNot Threading.Thread.CurrentThread

    End Sub


    Public Sub Verify_SNMP(ByVal SnMpManager As nsoftware.IPWorksSSNMP.Snmpmgr)

    End Sub

    Private Sub PicGO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicGO.Click

        Starty()

    End Sub

    Private Sub PicSTOP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicSTOP.Click

        Stopy()

    End Sub

    Private Sub PicDELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicDELETE.Click
        Dim i As Integer
        ' The IPtoId slots run from 1 to ThreadCount, and every slot holding this IP is cleared,
        ' duplicates included.
        For i = 1 To MainForm.ThreadCount
            If MainForm.IPtoId(i) = masterthreadinfo.IPAdd Then
                MainForm.IPtoId(i) = Nothing
            End If
        Next
        Kill()
        ' Kill runs first, so the polling thread and timer are told to stop before the main form
        ' removes this control.
        MainForm.Remove_Me(Me)
    End Sub

    Public Sub Starty()
        ' GO and STOP are swapped so only one shows at a time.
        PicGO.Visible = False
        PicSTOP.Visible = True
        Start_Monitor()
    End Sub

    Public Sub Stopy()
        PicGO.Visible = True
        PicSTOP.Visible = False
        Stop_Monitor()
    End Sub

    Public Sub resetButtons()
        resetGO()
        resetstop()
    End Sub


    Public Sub resetstop()
        ' This is marshalled through a delegate because resetButtons is called from the polling
        ' thread after a failed first contact.
        If PicSTOP.InvokeRequired Then
            Dim setu As New resetstopCaller(AddressOf resetstop)
            Me.Invoke(setu, New Object() {})
        Else
            PicSTOP.Visible = False
        End If
    End Sub

    Public Sub resetGO()
        If PicGO.InvokeRequired Then
            Dim setu As New resetgoCaller(AddressOf resetGO)
            Me.Invoke(setu, New Object() {})
        Else
            PicGO.Visible = True
        End If
    End Sub


    Private Sub UltraGauge1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGauge1.Click

    End Sub
End Class
