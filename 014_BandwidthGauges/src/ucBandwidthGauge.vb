' Shows live inbound and outbound throughput for one router interface as two radial percentage
' gauges fed by SNMP polling. The constructor looks up the device name, loads the gauge presets
' and sets both scales to 0–100 %. Monitor then loops on a worker thread, reading the interface's
' octet counters, turning each change into bits per second and pushing the result to the needles
' and group-box captions. Writes to controls from the worker thread go through SetContolVisible
' and SetControlText, which re-invoke themselves on the UI thread. The isMonitoring, First and
' Worker fields, set by the Pause and Remove buttons, decide when a polling loop stops and when a
' reading only becomes a baseline.
Imports Infragistics.UltraGauge.Resources
Imports Infragistics.Win.UltraWinGauge
Imports nsoftware.IPWorksSSNMP
Imports System.Threading

Public Class ucBandwidthGauge
   ''' <summary>
   ''' Shared by the UI thread, which sets or clears it in the button handlers, and the polling
   ''' loop, which reads it at several points in each pass.
   ''' </summary>
   Private isMonitoring As Boolean = True
   Private MasterRouterinfo As MainForm.ThreadInfo
   ''' <summary>
   ''' True until the first sleep of a polling run completes. While it is set, a pass only records
   ''' the counters as a baseline and leaves the gauges and captions untouched.
   ''' </summary>
   Private First As Boolean = True
   Private Worker As Thread ' the thread that the last Resume started

   ''' <summary>
   ''' Callable from any thread. Off the UI thread it calls itself again through Invoke, and that
   ''' nested call runs on the control's thread and takes the Else branch. Errors are logged, not
   ''' rethrown.
   ''' </summary>
   Sub SetContolVisible(ByVal TempControl As Control, ByVal Value As Boolean)
      Try
         If TempControl.InvokeRequired Then
            Dim d As New SetContolVisibleCallback(AddressOf SetContolVisible)
            Me.Invoke(d, New Object() {TempControl, Value})
         Else
            TempControl.Visible = Value
         End If
      Catch ex As Exception
         WriteToErrorLog(ex, False)
      End Try
   End Sub

   Delegate Sub SetContolVisibleCallback(ByVal Control As Control, ByVal Value As Boolean)

   ''' <summary>
   ''' Needle of the inbound gauge, taken from the first marker of its first scale after the preset
   ''' loads.
   ''' </summary>
   Private MyMarker As Infragistics.UltraGauge.Resources.RadialGaugeMarker

   ''' <summary>
   ''' Needle of the outbound gauge, taken the same way from GaugeOutbound.
   ''' </summary>
   Private MyMarker3 As Infragistics.UltraGauge.Resources.RadialGaugeMarker

   Public Sub New(ByVal RouterInfo As MainForm.ThreadInfo)
      Try
         InitializeComponent()

         MasterRouterinfo = RouterInfo ' to obtain information about host and interface
         ' create a Snmpmgr component

         Dim snmp = New Snmpmgr
         SNMPModule.SetSNMP(snmp, RouterInfo.IPAdd)

         ' The value returned for this single object becomes RouterInfo.Name, which appears in the
         ' main caption and in Monitor's log lines.
         snmp.Objects.Add(New SNMPObject("1.3.6.1.2.1.1.5"))

         ' send request - the router must accept our settings
         snmp.Timeout = 2

         Try
            ' A failed request is only logged, and the constructor still reads the first object's
            ' value below.
            snmp.SendGetNextRequest()
         Catch ex As Exception
            LoggingForm.LogData(RouterInfo.RouterName_IPAdd & " - SNMP Error Occured : " & snmp.ErrorDescription.ToString)
         End Try

         RouterInfo.Name = snmp.Objects(0).Value.ToString

         LoggingForm.LogData(RouterInfo.RouterName_IPAdd & " - Initializing Controls")

         ' Both gauges load the same preset, chosen by GaugeIndex. The axis and label settings
         ' that follow override its range to 0–100.
         Dim PrestPath As String = ".\GaugePrests\RouterCPULoadGauge" & RouterInfo.GaugeIndex.ToString & ".xml"
         GaugeInbound.LoadPreset(PrestPath, True)
         GaugeOutbound.LoadPreset(PrestPath, True)


         Dim gauge As RadialGauge = CType(GaugeInbound.Gauges(0), RadialGauge)
         Dim numAxis As NumericAxis = (CType(gauge.Scales(0), GaugeScale)).Axis
         Dim labels = gauge.Scales(0).Labels
         numAxis.StartValue = 0
         numAxis.EndValue = 100
         ' On a 0–100 axis, a 2.5 interval gives 40 tick intervals.
         numAxis.TickmarkInterval = 2.5
         labels.FormatString = "<DATA_VALUE:0> %"
         labels.SpanMaximum = 50

         MyMarker = gauge.Scales(0).Markers(0)
         Dim MyMarker2 = gauge.Scales(0).Markers(1)

         Dim gauge3 As RadialGauge = CType(GaugeOutbound.Gauges(0), RadialGauge)
         Dim numAxis3 As NumericAxis = (CType(gauge3.Scales(0), GaugeScale)).Axis
         Dim labels3 = gauge3.Scales(0).Labels
         numAxis3.StartValue = 0
         numAxis3.EndValue = 100
         numAxis3.TickmarkInterval = 2.5
         labels3.FormatString = "<DATA_VALUE:0> %"
         labels3.SpanMaximum = 50

         MyMarker3 = gauge3.Scales(0).Markers(0)
         Dim MyMarker23 = gauge3.Scales(0).Markers(1)


         ' An error here is swallowed, so the captions below are still set.
         Try
            CType(MyMarker, Infragistics.UltraGauge.Resources.GaugeMarker).Value = 0
         Catch : End Try

         Try
            CType(MyMarker3, Infragistics.UltraGauge.Resources.GaugeMarker).Value = 0
         Catch : End Try

         GrpbxMain.Text = RouterInfo.IPAdd.ToString & " : " & RouterInfo.Name.ToString & " : " & RouterInfo.InterfaceName.ToString
         GroupbxIN.Text = RouterInfo.InterfaceName.ToString & " - Inbound"
         GroupbxOut.Text = RouterInfo.InterfaceName.ToString & " - Outbound"
      Catch ex As Exception
         WriteToErrorLog(ex, False)
      End Try
   End Sub

   Delegate Sub SetControlTextCallBack(ByVal Control As Control, ByVal text As String)

   ''' <summary>
   ''' Polls the interface until isMonitoring is cleared, the control is disposed, or a newer Worker
   ''' thread exists. It writes counters and rates into the shared MasterRouterinfo object, so each
   ''' pass depends on the Old values that the previous pass left.
   ''' </summary>
   Public Sub Monitor()
      Try
         Dim snmp = New Snmpmgr
         snmp.RemoteHost = MasterRouterinfo.IPAdd

         SNMPModule.SetSNMP(snmp, MasterRouterinfo.IPAdd)


         Do
            ' isMonitoring is cleared from the UI thread by Pause or Remove, and is checked here,
            ' after the request and after the sleep, so the loop stops at the next check. A worker
            ' that a later Resume replaced stops after its sleep.
            If Not isMonitoring Then
               Exit Do
            End If

            snmp.Objects.Clear()

            Try
               LoggingForm.LogData("Monitoring Interface " & MasterRouterinfo.InterfaceName.ToString & " on " & MasterRouterinfo.IPAdd.ToString & " : " & MasterRouterinfo.Name.ToString)
            Catch ex As Exception
               Try
                  LoggingForm.LogData("Monitoring Interface " & MasterRouterinfo.InterfaceName.ToString & " on " & MasterRouterinfo.IPAdd.ToString)
               Catch : End Try
            End Try

            LoggingForm.LogData(MasterRouterinfo.RouterName_IPAdd.ToString & " - Creating Query Information")


            snmp.Objects.Clear()
            ' The results are read back by position: object 0 is compared with the interface name,
            ' and objects 1 and 2 are taken as the inbound and outbound counters.
            snmp.Objects.Add(New SNMPObject("1.3.6.1.2.1.2.2.1.2." & MasterRouterinfo.interfaceIfIndex.ToString())) 'Name
            snmp.Objects.Add(New SNMPObject("1.3.6.1.2.1.2.2.1.10." & MasterRouterinfo.interfaceIfIndex.ToString())) 'ifInOctets
            snmp.Objects.Add(New SNMPObject("1.3.6.1.2.1.2.2.1.16." & MasterRouterinfo.interfaceIfIndex.ToString())) 'OutOctets

            LoggingForm.LogData("Querying " & MasterRouterinfo.IPAdd.ToString & " using SNMP If-MIB")

            snmp.Timeout = 2

            ' send request - the router must accept our settings

            Try
               snmp.SendGetRequest()
            Catch ex As Exception
               Dim ErrorDesc As String = snmp.ErrorDescription.ToString
               ' When the component reports no error of its own, the exception message is logged
               ' instead.
               If LCase(ErrorDesc) = "noerror" Then
                  ErrorDesc = ex.Message
               End If


               LoggingForm.LogData("An error Occured connection to " & MasterRouterinfo.IPAdd.ToString & ". Error : " & ErrorDesc.ToString)

               WriteToErrorLog(ex, False)
            End Try

            ' Counters are updated only when the returned name matches the configured interface.
            ' Otherwise the Cur values keep the previous reading, so this pass's difference is
            ' zero.
            If snmp.Objects(0).Value.ToString = MasterRouterinfo.InterfaceName.ToString Then
               MasterRouterinfo.CurInbound = snmp.Objects(1).Value
               MasterRouterinfo.CurOutBound = snmp.Objects(2).Value
            Else
               If Not isMonitoring Then
                  Exit Do
               End If

               LoggingForm.LogData("There has been an Error monitoring " & MasterRouterinfo.IPAdd.ToString & "'s " & MasterRouterinfo.InterfaceName.ToString & " If this continue please remove this monitor and retry.")
               MessageBox.Show("An error occured whilte monitoring " & MasterRouterinfo.IPAdd.ToString & "'s " & MasterRouterinfo.InterfaceName.ToString & " If this continue please remove this monitor and retry.", "Error Monitoring " & MasterRouterinfo.IPAdd.ToString & " : " & MasterRouterinfo.InterfaceName.ToString, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            ' A current reading below the old one means the 32-bit counter wrapped, so 2^32 is
            ' taken off the old reading before the difference.
            If MasterRouterinfo.CurInbound < MasterRouterinfo.OldInbound Then MasterRouterinfo.OldInbound -= 4294967296L
            If MasterRouterinfo.CurOutBound < MasterRouterinfo.OldOutBound Then MasterRouterinfo.OldOutBound -= 4294967296L
            ' Multiplying the octet difference by 8 and dividing by the poll interval in seconds
            ' gives bits per second. For example, 1,250,000 octets over 10 seconds gives
            ' 1,000,000. The result is stored as a string and is converted back to Long when
            ' passed to BitToOther.
            MasterRouterinfo.InBandwidth = CStr((((MasterRouterinfo.CurInbound - MasterRouterinfo.OldInbound) * 8) / CInt(My.Settings.Gaugefreq.ToString)))
            MasterRouterinfo.OutBandwidth = CStr((((MasterRouterinfo.CurOutBound - MasterRouterinfo.OldOutBound) * 8) / CInt(My.Settings.Gaugefreq.ToString)))
            If Not First Then

               ' The same rate, rounded to Long by CLng, feeds the percentage calculation.
               Dim InBand As Long = CLng(((MasterRouterinfo.CurInbound - MasterRouterinfo.OldInbound) * 8) / CInt(My.Settings.Gaugefreq.ToString))
               Dim OutBand As Long = CLng(((MasterRouterinfo.CurOutBound - MasterRouterinfo.OldOutBound) * 8) / CInt(My.Settings.Gaugefreq.ToString))

               ' "/" is floating division, and the Integer assignment rounds. For example,
               ' 1,000,000 bps on a 100,000,000 link gives 1 %. A link speed of zero shows 0 %.
               Dim InBandPercentage As Integer = If(MasterRouterinfo.IfspeedIN > 0, InBand / MasterRouterinfo.IfspeedIN * 100, 0)
               Dim OutBandPercentage As Integer = If(MasterRouterinfo.IFspeedOut > 0, OutBand / MasterRouterinfo.IFspeedOut * 100, 0)

               ' Hides lblbuffer once real readings start.
               SetContolVisible(lblbuffer, False)
               CType(MyMarker, Infragistics.UltraGauge.Resources.GaugeMarker).Value = InBandPercentage
               CType(MyMarker3, Infragistics.UltraGauge.Resources.GaugeMarker).Value = OutBandPercentage


               LoggingForm.LogData("Updating data for interface " & MasterRouterinfo.InterfaceName & " on " & MasterRouterinfo.IPAdd)

               SetControlText(GroupbxIN, "Inbound Bandwith : " & BitToOther(MasterRouterinfo.InBandwidth).ToString)
               SetControlText(GroupbxOut, "Outbound Bandwith : " & BitToOther(MasterRouterinfo.OutBandwidth).ToString)

            End If


            If Not isMonitoring Then
               Exit Do
            End If

            ' The current readings become the baseline for the next pass. This step is skipped
            ' when the loop exits just above.
            MasterRouterinfo.OldInbound = MasterRouterinfo.CurInbound
            MasterRouterinfo.OldOutBound = MasterRouterinfo.CurOutBound

            ' Appending three zeros to the setting's text turns seconds into milliseconds. A
            ' Gaugefreq of 5 gives "5000", which is converted implicitly to 5000.
            Dim sleep As Integer = My.Settings.Gaugefreq.ToString & "000"

            LoggingForm.LogData("Done monitoring " & MasterRouterinfo.IPAdd.ToString & ". Going to sleep for " & My.Settings.Gaugefreq.ToString & " seconds")


            Thread.Sleep(sleep)
            ' First is cleared only after a full interval has passed, so the next pass's
            ' difference covers one Gaugefreq period.
            First = False
            If Me.IsDisposed Then
               Exit Do
            End If

            Dim SleepSucceed As Boolean = False

            Application.DoEvents()

            ' Worker stays Nothing until the first Resume, so a loop started elsewhere keeps
            ' running until then. Once Resume has started a newer thread, any other loop exits
            ' here.
            If Not isMonitoring OrElse (Worker IsNot Nothing AndAlso Worker IsNot Thread.CurrentThread) Then
               Exit Do
            End If

         Loop Until Not isMonitoring
      Catch ex As Exception
         WriteToErrorLog(ex, False)
      End Try
   End Sub

   ''' <summary>
   ''' Picks the unit from the number of characters in Bits: 10 or more gives Gbps, 7 to 9 gives
   ''' Mbps, 4 to 6 gives Kbps, and fewer gives plain bps. The scaled value is cut, not rounded, to
   ''' two decimals by keeping the text up to two characters past the point, so 1,234,567 becomes
   ''' 1.234567 and then "1.23 Mbps". A minus sign counts as a character. On an exception the
   ''' function logs it and returns Nothing.
   ''' </summary>
   Public Function BitToOther(ByVal Bits As Long) As String
      Try
         If Bits.ToString.Count >= 4 Then
            If Bits.ToString.Count >= 7 Then
               If Bits.ToString.Count >= 10 Then
                  Dim StringInBand As Decimal = CDec(Bits / 1000000000)
                  If StringInBand.ToString.Contains(".") Then
                     Dim decimalplace As Integer = InStr(StringInBand, ".")
                     StringInBand = Mid(StringInBand, 1, decimalplace + 2)
                  End If
                  Return StringInBand.ToString & " Gbps"
               Else
                  Dim StringInBand As Decimal = CDec(Bits / 1000000)
                  If StringInBand.ToString.Contains(".") Then
                     Dim decimalplace As Integer = InStr(StringInBand, ".")
                     StringInBand = Mid(StringInBand, 1, decimalplace + 2)
                  End If
                  Return StringInBand.ToString & " Mbps"
               End If
            Else
               Dim StringInBand As Decimal = CDec(Bits / 1000)
               If StringInBand.ToString.Contains(".") Then
                  Dim decimalplace As Integer = InStr(StringInBand, ".")
                  StringInBand = Mid(StringInBand, 1, decimalplace + 2)
               End If
               Return StringInBand.ToString & " Kbps"
            End If

         Else
            Return Bits.ToString & " bps"
         End If
      Catch ex As Exception
         WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)

      End Try
   End Function

   ''' <summary>
   ''' Uses the same UI-thread marshalling as SetContolVisible, but sets Text.
   ''' </summary>
   Sub SetControlText(ByVal TempControl As Control, ByVal Text As String)
      Try
         If TempControl.InvokeRequired Then
            Dim d As New SetControlTextCallBack(AddressOf SetControlText)
            Me.Invoke(d, New Object() {TempControl, Text})
         Else
            TempControl.Text = Text
         End If
      Catch ex As Exception
         WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)

      End Try
   End Sub


   ''' <summary>
   ''' Pause only clears the flag, so the running loop finishes its current request or sleep before
   ''' stopping. Resume sets First again, so the first reading after the gap becomes a new baseline
   ''' instead of spreading the paused period's traffic over one interval. It also starts a
   ''' background thread and records it in Worker, so older loops can see that they were replaced.
   ''' </summary>
   Private Sub btnPause_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPause.Click
      Try
         If isMonitoring = True Then
            isMonitoring = False
            btnPause.Text = "Resume"
         Else
            isMonitoring = True
            btnPause.Text = "Pause"
            First = True
            Worker = New Thread(New ThreadStart(AddressOf Monitor))
            Worker.IsBackground = True
            Worker.Start()
         End If


      Catch ex As Exception
         WriteToErrorLog(ex, False)
      End Try

   End Sub

   ''' <summary>
   ''' Frees this monitor's slot at IdIndex in the main form's shared lists, flagging the entry
   ''' IsDeleted before setting the slot to Nothing. It then clears isMonitoring, so the loop ends
   ''' at its next check, and removes the control from the panel.
   ''' </summary>
   Sub btnRemove_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRemove.Click
      Dim idex As Integer = MasterRouterinfo.IdIndex
      MainForm.MasterThreadInfoList(idex).IsDeleted = -1
      MainForm.MasterThreadInfoList(idex) = Nothing

      MainForm.ThreadRun(idex) = False
      MainForm.IPInterfaceCheck(idex) = Nothing
      isMonitoring = False
      MainForm.FlowLayoutPanel1.Controls.Remove(Me)

   End Sub
End Class
