' Runs a repeating ping from a Windows Forms window and shows each reply in two rich text panes,
' on gauges and in the status bar. Clicking Ping resolves the host and sets is_pinging, and each
' tick of Timer1 then starts newping on a new thread. newping updates the shared counters and
' reaches the controls through output_text, Logger_Text, their red variants and set_status, which
' marshal onto the UI thread. The timeout, packet size and frequency controls all funnel through
' set_dashvalue, while the TTL gauge, the check boxes and the radio write the zz fields read by
' the next ping.
Option Explicit On

Imports System.Threading
Imports System.Net
Imports System.Net.NetworkInformation
Imports System.Text
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinScrollBar
Imports Infragistics.Win.UltraWinGauge
Imports Infragistics.UltraGauge.Resources

Partial Public Class MainForm
	Inherits System.Windows.Forms.Form


	''' <summary>
	''' The tick only starts a thread and returns, so Send, which can block for up to zzTimeOut
	''' milliseconds, never blocks the message loop. While is_pinging is False, ticks do nothing.
	''' </summary>
	Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
		Try
			If is_pinging = True Then
				Dim zz = New Thread(AddressOf newping)
				zz.Start()
			End If
		Catch ex As Exception
			' Failures are passed to Errors.WriteToErrorLog rather than shown, the same pattern
			' used by every handler below.
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try
	End Sub

	Private Sub Form1_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
		Try
			' Hosts are not written here.
			My.Settings.timeout = zzTimeOut
			' Only the in-memory settings are updated here; the "Save Settings" tool calls this
			' method and then My.Settings.Save to write them out.
			My.Settings.dont_fragment = zzdontfragment
			My.Settings.failure_play = zzplayfailure
			My.Settings.success_play = zzplaysuccess
			My.Settings.packetsize = zzpacketsize
			My.Settings.packetfreq = zzpacketfreq
			My.Settings.ttl = zzttl
			My.Settings.ipversion = zzIPVersion
			My.Settings.randomdata = zzRandomData
		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try
	End Sub

	Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Try
			' Any exception from the closing code is logged and swallowed, so closing the form is
			' not interrupted.
			FormClosingCode()
		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try
	End Sub

	Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		Try
			' While this is False, dashScroll_ValueChanged, dashText_ValueChanged and
			' Options_Changed ignore the events raised as the controls are filled in below, so the
			' setup does not write back into the zz fields.
			zzFormLoaded = False

			set_status("Ready...")

			lbltimeformat.Text = My.Settings.timestring
			chkInputtime.Checked = My.Settings.inputtime

			Dim i As Integer
			Dim ll As Infragistics.UltraGauge.Resources.LinearGauge
			Dim na As Infragistics.UltraGauge.Resources.NumericAxis
			Dim lm As Infragistics.UltraGauge.Resources.LinearGaugeMarker

			is_pinging = False

			zzdontfragment = My.Settings.dont_fragment
			zzplayfailure = My.Settings.failure_play
			zzplaysuccess = My.Settings.success_play
			zzpacketsize = My.Settings.packetsize
			zzpacketfreq = My.Settings.packetfreq
			zzttl = My.Settings.ttl
			zzIPVersion = My.Settings.ipversion
			zzRandomData = My.Settings.randomdata
			zzTimeOut = My.Settings.timeout

			' The saved hosts are one comma-separated string. The first entry becomes the combo
			' text even if empty, and only non-empty entries are added, each keyed by the running
			' zzhostcount.
			zzHOSTS = Split(My.Settings.hosts, ",")
			cboHOST.Text = zzHOSTS(0)
			For i = 0 To zzHOSTS.Length - 1
				If zzHOSTS(i) <> "" Then
					cboHOST.Items.Add(zzhostcount, zzHOSTS(i))
					zzhostcount = zzhostcount + 1
				End If
			Next

			' The frequency is stored in seconds and the timer needs milliseconds, so for example
			' 5 gives an interval of 5000.
			Timer1.Interval = zzpacketfreq * 1000

			'Timeout setup
			ll = CType(tiGauge.Gauges(0), Infragistics.UltraGauge.Resources.LinearGauge)
			na = CType(ll.Scales(4).Axis, Infragistics.UltraGauge.Resources.NumericAxis)
			na.EndValue = 5000
			' The scroll limits are set before Value so the stored timeout is assigned against the
			' final range; any scroll value past the axis end of 5000 is later clamped by
			' set_dashvalue.
			tiScroll.Minimum = 1
			tiScroll.Maximum = 5009
			na.TickmarkInterval = 1000
			tiText.Text = zzTimeOut
			tiScroll.Value = zzTimeOut


			lm = ll.Scales(4).Markers(0)

			lm.Value = zzTimeOut

			'TTL SET UP
			ttlScroll.Maximum = 264
			ll = CType(ttlGuage.Gauges(0), Infragistics.UltraGauge.Resources.LinearGauge)
			na = CType(ll.Scales(4).Axis, Infragistics.UltraGauge.Resources.NumericAxis)
			lm = ll.Scales(4).Markers(0)
			ttlText.Text = zzttl
			ttlScroll.Minimum = 1
			ttlScroll.Value = zzttl
			lm.Value = zzttl
			' newping reads its TTL from My.Settings.ttl, not from zzttl, so the two are kept
			' equal here and in ttlGuage_MouseDown.
			My.Settings.ttl = zzttl


			na.EndValue = 255
			na.TickmarkInterval = 85
			'Packet size
			ll = CType(psGuage.Gauges(0), Infragistics.UltraGauge.Resources.LinearGauge)
			na = CType(ll.Scales(4).Axis, Infragistics.UltraGauge.Resources.NumericAxis)
			na.EndValue = 4096

			psScroll.Minimum = 1
			psScroll.Maximum = 4105

			na.TickmarkInterval = 1024

			psText.Text = zzpacketsize
			psScroll.Value = zzpacketsize

			lm = ll.Scales(4).Markers(0)
			lm.Value = zzpacketsize


			'Packet freq
			ll = CType(Gaugepktfreq.Gauges(0), Infragistics.UltraGauge.Resources.LinearGauge)
			na = CType(ll.Scales(4).Axis, Infragistics.UltraGauge.Resources.NumericAxis)
			na.StartValue = 1
			na.EndValue = 600

			pfScroll.Minimum = 1
			pfScroll.Maximum = 609

			na.TickmarkInterval = 599

			lm = ll.Scales(4).Markers(0)

			pfText.Text = zzpacketfreq
			pfScroll.Value = zzpacketfreq
			lm.Value = zzpacketfreq

			chkDF.Checked = zzdontfragment
			chkSNDFailure.Checked = zzplayfailure
			chkSndSuccess.Checked = zzplaysuccess
			chkRandomData.Checked = zzRandomData

			' The radio is set to IPv4 first and moved to IPv6 only when the saved version is
			' exactly 6.
			radIPVersion.CheckedIndex = 0
			If zzIPVersion = 6 Then radIPVersion.CheckedIndex = 1

			zzFormLoaded = True
		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try
	End Sub

	Public Sub output_text(ByVal tt As String)
		' Called from the ping thread, so the call is re-run on the UI thread via Invoke, which
		' waits until the text has been appended.
		If Me.RichTextBox1.InvokeRequired Then
			Dim d As New Outputcaller(AddressOf output_text)
			Me.Invoke(d, New Object() {tt})
		Else
			Try
				' Putting the caret at the end first makes the colour apply to the appended text
				' only.
				RichTextBox1.SelectionStart = Len(RichTextBox1.Text)
				RichTextBox1.SelectionColor = Drawing.Color.Black

				RichTextBox1.AppendText(vbCrLf & tt)
				RichTextBox1.ScrollToCaret()
			Catch ex As Exception
				Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
			End Try
		End If
	End Sub

	Public Sub Logger_Text(ByVal xx As String)
		If Me.RichLogger.InvokeRequired Then
			Dim d As New Outputcaller(AddressOf Logger_Text)
			Me.Invoke(d, New Object() {xx})
		Else
			Try
				RichLogger.SelectionStart = Len(RichLogger.Text)
				RichLogger.SelectionColor = Drawing.Color.Black

				RichLogger.AppendText(vbCrLf & xx)
				RichLogger.ScrollToCaret()
			Catch ex As Exception
				Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
			End Try
		End If
	End Sub

	Public Sub output_redtext(ByVal tt As String)
		If Me.RichTextBox1.InvokeRequired Then
			Dim d As New Outputcaller(AddressOf output_redtext)
			Me.Invoke(d, New Object() {tt})
		Else
			Try
				RichTextBox1.SelectionStart = Len(RichTextBox1.Text)
				RichTextBox1.SelectionColor = Drawing.Color.Red
				RichTextBox1.AppendText(vbCrLf & tt)
				RichTextBox1.ScrollToCaret()
				' Red output also mirrors the message into the status bar, so the latest failure
				' stays visible there.
				set_status("Ping Error - " & tt.ToString)
			Catch ex As Exception
				Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
			End Try
		End If
	End Sub

	''' <summary>
	''' Same pattern as Logger_Text, but the line is written in red and the status bar is also
	''' updated.
	''' </summary>
	Public Sub Logger_redtext(ByVal zz As String)
		If Me.RichLogger.InvokeRequired Then
			Dim d As New Outputcaller(AddressOf Logger_redtext)
			Me.Invoke(d, New Object() {zz})
		Else
			Try
				RichLogger.SelectionStart = Len(RichLogger.Text)
				RichLogger.SelectionColor = Drawing.Color.Red
				RichLogger.AppendText(vbCrLf & zz)
				RichLogger.ScrollToCaret()
				set_status("Ping Error - " & zz.ToString)
			Catch ex As Exception
				Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
			End Try
		End If
	End Sub


	''' <summary>
	''' Only the strings "success" and "failure" play anything, and each only when its check box
	''' option is on. The wav paths are relative, so they are looked up in the process's current
	''' directory.
	''' </summary>
	Public Sub zzplaysound(ByVal ss As String)
		Try
			Application.DoEvents()
			If ss = "success" Then
				If zzplaysuccess = True Then
					zzsong = ".\sucess.wav"
					My.Computer.Audio.Play(zzsong)
				End If
			End If

			If ss = "failure" Then
				If zzplayfailure = True Then
					zzsong = ".\failure.wav"
					My.Computer.Audio.Play(zzsong)
				End If
			End If
			Application.DoEvents()
		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try
	End Sub

	Public Sub set_status(ByVal statustxt As String)
		' Same marshalling pattern as output_text, used because newping reports progress from a
		' worker thread.
		If UltraStatusBar1.InvokeRequired Then
			Dim d As New set_statusCaller(AddressOf set_status)
			Me.Invoke(d, New Object() {statustxt})
		Else
			UltraStatusBar1.Panels(0).Text = statustxt
		End If
	End Sub

	''' <summary>
	''' Sends a single echo request using the current zz options, then reports the status, updates
	''' the packet loss figures and moves the two dashboard markers.
	''' </summary>
	Private Sub newping()

		Try
			Dim xx As Integer
			Dim tosend() As Byte
			Dim xd As String
			Dim strData As String
			Dim rount As RadialGaugeMarker
			Dim avger As RadialGaugeMarker
			Dim bb As RadialGauge
			Dim cc As RadialGauge
			Dim ttl As Integer
			Application.DoEvents()
			set_status("Pinging...")

			strData = ""
			Dim pingSender As System.Net.NetworkInformation.Ping = New System.Net.NetworkInformation.Ping()
			Dim pingreply As Net.NetworkInformation.PingReply
			ttl = My.Settings.ttl

			Dim pingOptions As PingOptions = New PingOptions(ttl, zzdontfragment)

			Application.DoEvents()

			' The payload has exactly zzpacketsize characters: either all "a", or random
			' characters with codes from 32 to 122. ASCII encoding then gives one byte per
			' character, so a size of 32 sends 32 bytes.
			For xx = 1 To zzpacketsize
				Application.DoEvents()
				If zzRandomData = True Then
					strData = strData & Chr((Rnd() * 90) + 32)
				Else
					strData = strData & "a"
				End If
			Next

			tosend = System.Text.Encoding.ASCII.GetBytes(strData)
			Dim l As Integer = zzTimeOut
			Application.DoEvents()
			Try
				pingreply = pingSender.Send(real_ip, l, tosend, pingOptions)
			Catch e As Exception

			End Try
			xd = ""
			zzipv6 = False

			' Every attempt is counted as lost first and taken back only on Success. For example,
			' 2 failures in 10 attempts give Int(2 / 10 * 100) = 20 percent.
			packet_loss += 1
			Application.DoEvents()
			packet_count += 1

			Select Case pingreply.Status
				Case IPStatus.Success

					packet_loss -= 1
					xd = "Reply from: " & pingreply.Address.ToString & "."
					xd = xd & "  Bytes =" + Str(pingreply.Buffer.Length) & "."
					If radIPVersion.Value = 4 Then
						Try
							' This is the TTL that was sent, taken from the options and not from
							' the reply, and it is added only while the radio's value is 4.
							xd = xd & "  TTL =" + Str(pingOptions.Ttl) & "."
						Catch
						End Try
					End If
					xd = xd & "  Time =" + Str(pingreply.RoundtripTime) & "ms."
					xd = xd & "  Packet Loss =" + Str(Int(packet_loss / packet_count * 100))

					' When time stamps are on and a format is given, the current time is formatted
					' with it. If formatting throws, the line is still printed, just without the
					' time.
					If My.Settings.inputtime = True Then
						If lbltimeformat.Text <> "" Then
							Try
								Dim zz As String
								zz = Format(Now(), lbltimeformat.Text).ToString
								xd = xd & "  " & zz
								output_text(xd)
								Logger_Text(xd)
							Catch ex As Exception
								output_text(xd)
								Logger_Text(xd)
							End Try
						Else
							output_text(xd)
							Logger_Text(xd)
						End If
					Else
						output_text(xd)
						Logger_Text(xd)
					End If

					zzplaysound("success")
					Application.DoEvents()
				' Each failure status gets its own message in red, plays the failure sound and is
				' mirrored to the logger. Unlisted statuses fall to "General Failure".
				Case IPStatus.DestinationNetworkUnreachable
					output_redtext("Destination Net Unreachable")
					zzplaysound("failure")
					Logger_redtext("Destination Net Unreachable")
				Case IPStatus.DestinationHostUnreachable
					output_redtext("Destination Host Unreachable")
					zzplaysound("failure")
					Logger_redtext("Destination Host Unreachable")
				Case IPStatus.DestinationProtocolUnreachable
					output_redtext("Destination Protocol Unreachable")
					zzplaysound("failure")
					Logger_redtext("Destination Protocol Unreachable")
				Case IPStatus.DestinationPortUnreachable
					output_redtext("Destination Port Unreachable")
					zzplaysound("failure")
					Logger_redtext("Destination Port Unreachable")
				Case IPStatus.NoResources
					output_redtext("No Resources")
					zzplaysound("failure")
					Logger_redtext("No Resources")
				Case IPStatus.BadOption
					output_redtext("Bad Option")
					zzplaysound("failure")
					Logger_redtext("Bad Option")
				Case IPStatus.HardwareError
					output_redtext("Hardware Error")
					zzplaysound("failure")
					Logger_redtext("Hardware Error")
				Case IPStatus.PacketTooBig
					output_redtext("Packet Too Big")
					zzplaysound("failure")
					Logger_redtext("Packet Too Big")
				Case IPStatus.TimedOut
					output_redtext("Request Timed Out")
					zzplaysound("failure")
					Logger_redtext("Request Timed Out")
				Case IPStatus.BadRoute
					output_redtext("Bad Route")
					zzplaysound("failure")
					Logger_redtext("Bad Route")
				Case IPStatus.TtlExpired
					output_redtext("TimeToLive Expired Transit")
					zzplaysound("failure")
					Logger_redtext("TimeToLive Expired Transit")
				Case IPStatus.TtlReassemblyTimeExceeded
					output_redtext("TimeToLive Expired Reassembly")
					zzplaysound("failure")
					Logger_redtext("TimeToLive Expired Reassembly")
				Case IPStatus.ParameterProblem
					output_redtext("Parameter Problem")
					zzplaysound("failure")
				Case IPStatus.SourceQuench
					output_redtext("Source Quench")
					zzplaysound("failure")
					Logger_redtext("Source Quench")
				Case IPStatus.BadDestination
					output_redtext("Bad Destination")
					zzplaysound("failure")
					Logger_redtext("Bad Destination")
				Case Else
					output_redtext("General Failure")
					zzplaysound("failure")
					Logger_redtext("General Failure")
			End Select
			Application.DoEvents()

			' The first radial gauge shows the last round trip. The second shows the running mean,
			' zzTOTtime / zzNUMpacket, which zzPingClicked resets. Every reply adds its
			' RoundtripTime, failed or not, so times of 20 and 30 followed by a failure reporting
			' 0 give a mean of 50 / 3, about 16.7.
			bb = CType(gaugedash.Gauges(0), Infragistics.UltraGauge.Resources.RadialGauge)
			rount = CType(bb.Scales(0).Markers(0), RadialGaugeMarker)
			rount.Value = pingreply.RoundtripTime
			zzNUMpacket = zzNUMpacket + 1
			zzTOTtime = zzTOTtime + pingreply.RoundtripTime
			zzAVGtime = zzTOTtime / zzNUMpacket

			cc = CType(gaugedash.Gauges(1), Infragistics.UltraGauge.Resources.RadialGauge)
			avger = CType(cc.Scales(0).Markers(0), RadialGaugeMarker)
			avger.Value = zzAVGtime
		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try
	End Sub

	Public Function strtest(ByVal str1 As String) As String
		Try
			Dim converted As String
			Try
				converted = Str(str1)
			Catch ex As Exception
				converted = ""
			End Try
		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try
		Return ""
	End Function

	Public Function SimpleDNS(ByVal ipadd As String) As String
		'check valid IP version

		Try
			' First the radio is brought into line with the kind of address typed, with a note in
			' both panes when it is switched. Names, which are neither kind, count as IPv4 here.
			zzipv6 = (zzIPVersion = 6)
			If detectIPversion(ipadd) = AddressType.IPv6 Then
				If zzipv6 = False Then
					output_text("IPv4 selected but IPv6 Address detected : Changed to IPv6")
					Logger_Text("IPv4 selected but IPv6 Address detected : Changed to IPv6")
					radIPVersion.CheckedIndex = 1
				End If
			Else
				If zzipv6 = True Then
					output_text("IPv6 selected but IPv4 Address detected : Changed to IPv4")
					Logger_Text("IPv6 selected but IPv4 Address detected : Changed to IPv4")
					radIPVersion.CheckedIndex = 0
				End If
			End If

			' Only host names are resolved; literal addresses are returned as typed.
			If detectIPversion(ipadd) = AddressType.Host Then

				Dim zz As String
				zz = ""

				Try
					Dim ipHE As System.Net.IPHostEntry = System.Net.Dns.GetHostEntry(ipadd)
					Dim ipinfo As New nsoftware.IPWorks.Ipinfo
					Dim aliases() As String = ipHE.Aliases
					Dim i As Integer
					For i = 0 To aliases.Length - 1
					Next
					Dim addressList() As IPAddress = ipHE.AddressList
					' Addresses are told apart by text: IPv4 ones contain ".", IPv6 ones ":". The
					' last match in the list wins, so with two IPv4 entries the second is used.
					For i = 0 To addressList.Length - 1

						If zzIPVersion = 4 Then
							If addressList(i).ToString.Contains(".") Then
								zz = addressList(i).ToString
							End If
						Else
							If zzIPVersion = 6 Then
								If addressList(i).ToString.Contains(":") Then
									zz = (addressList(i).ToString)
								End If
							End If
						End If
					Next
					' When no address of the chosen family is found, the name itself is returned
					' for Send to resolve. Any DNS exception returns "ERROR", which zzPingClicked
					' checks for.
					If zz = "" Then zz = ipadd
					Return zz
				Catch ex As Exception
					Return "ERROR"
				End Try
			Else
				Return ipadd
			End If

		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try
	End Function

	''' <summary>
	''' Prepares a ping run: resets the statistics, remembers the host, resolves it, and only then
	''' sets is_pinging so that Timer1 ticks begin to ping.
	''' </summary>
	Public Sub zzPingClicked()
		Try
			set_status("Gathering Infromation...")

			zzAVGtime = 0
			zzNUMpacket = 0
			zzTOTtime = 0

			Dim alreadyin As Boolean
			Dim x As Integer

			' The typed host is compared by exact text with each item and added with the next
			' zzhostcount key only if it is new. Once there are more than five items, Remove is
			' called with the last index.
			alreadyin = False
			For x = 0 To cboHOST.Items.Count - 1
				If cboHOST.Text = cboHOST.Items(x).ToString Then
					alreadyin = True
				End If
			Next
			If alreadyin = False Then
				cboHOST.Items.Add(zzhostcount, cboHOST.Text)
				zzhostcount = zzhostcount + 1
			End If
			If cboHOST.Items.Count > 5 Then cboHOST.Items.Remove(cboHOST.Items.Count - 1)

			packet_count = 0
			packet_loss = 0

			set_status("Resolving DNS...")

			real_ip = SimpleDNS(cboHOST.Text)
			' btnPing_Click has already switched the button to Stop and locked the combo, so on a
			' failed lookup both are restored before leaving.
			If real_ip = "ERROR" Then
				Windows.Forms.MessageBox.Show("Unable to resolve hostname to a valid IP Address.", "Invalid Hostname", MessageBoxButtons.OK, MessageBoxIcon.Error)
				cboHOST.Enabled = True
				btnPing.Text = "Ping"
				is_pinging = False
				set_status("Unable to resolve hostname to a valid IP Address.")
				Exit Sub
			End If
			output_text("Pinging... " & real_ip)
			Logger_Text(vbCrLf & "Pinging... " & real_ip & vbCrLf)
			set_status("Intializing Ping")
			is_pinging = True

			zzdontfragment = False
			If chkDF.Checked = True Then zzdontfragment = True
		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try
	End Sub

	Private Sub ttlGuage_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ttlGuage.MouseDown
		Try
			Dim ll As Infragistics.UltraGauge.Resources.LinearGauge
			Dim na As Infragistics.UltraGauge.Resources.NumericAxis
			Dim lm As Infragistics.UltraGauge.Resources.LinearGaugeMarker

			ll = CType(ttlGuage.Gauges(0), Infragistics.UltraGauge.Resources.LinearGauge)
			na = CType(ll.Scales(4).Axis, Infragistics.UltraGauge.Resources.NumericAxis)
			lm = ll.Scales(4).Markers(0)


			' The outer 11% of the width on each side is treated as margin. With a width of 300,
			' UNITSHIFT is 33, leaving 234 pixels for 0 to 255, so a click at x = 150 gives
			' Int(117 * 255 / 234) = 127.
			Dim UNITSHIFT As Integer = Int(ttlGuage.Width * 0.11)

			Dim ypos As Integer = Int((e.X - UNITSHIFT) * (na.EndValue / (ttlGuage.Width - (UNITSHIFT * 2))))
			' Clicks in the margins are clamped to a TTL of 1 to 255.
			If ypos <= 0 Then ypos = 1
			If ypos > 255 Then ypos = 255

			lm.Value = ypos
			ttlText.Text = ypos
			My.Settings.ttl = ypos
			zzttl = ypos

		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try
	End Sub

	' Ping starts pinging the host in the combo box; while pinging, the same button stops.
	Private Sub btnPing_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPing.Click
		' is_pinging is the only thing that stops the run: later ticks see it False, while a ping
		' already in flight still finishes and reports.
		If is_pinging Then
			is_pinging = False
			btnPing.Text = "Ping"
			cboHOST.Enabled = True
			set_status("Stopped")
		Else
			btnPing.Text = "Stop"
			cboHOST.Enabled = False
			zzPingClicked()
		End If
	End Sub

	' Timeout, packet size and frequency: a gauge click (mapped as ttlGuage_MouseDown maps it), the
	' scroll bar or the text sets the value; the other controls of that dashboard follow.
	Private Sub dashGauge_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tiGauge.MouseDown, psGuage.MouseDown, Gaugepktfreq.MouseDown
		' The mapping is the same as for the TTL gauge, but the axis end differs per gauge. For
		' example, a 400 wide packet size gauge has a margin of 44, so x = 200 gives Int(156 *
		' 4096 / 312) = 2048. Clamping is left to set_dashvalue.
		Try
			Dim gauge As UltraGauge = sender
			Dim na As NumericAxis = CType(gauge.Gauges(0), LinearGauge).Scales(4).Axis
			Dim UNITSHIFT As Integer = Int(gauge.Width * 0.11)
			set_dashvalue(sender, Int((e.X - UNITSHIFT) * (na.EndValue / (gauge.Width - (UNITSHIFT * 2)))))
		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try
	End Sub

	Private Sub dashScroll_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tiScroll.ValueChanged, psScroll.ValueChanged, pfScroll.ValueChanged
		' sender is late-bound here, so this handler relies on Option Strict being off.
		If zzFormLoaded Then set_dashvalue(sender, sender.Value)
	End Sub

	Private Sub dashText_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tiText.ValueChanged, psText.ValueChanged, pfText.ValueChanged
		' Non-numeric text is ignored while typing. CInt rounds decimal text, so "12.6" becomes
		' 13.
		If zzFormLoaded AndAlso IsNumeric(sender.Text) Then set_dashvalue(sender, CInt(sender.Text))
	End Sub

	Private Sub set_dashvalue(ByVal source As Object, ByVal value As Integer)
		' Picks the gauge, scroll bar and text box trio of the control that raised the change,
		' defaulting to the timeout trio. The value is clamped to 1 up to the gauge axis end.
		Dim gauge As UltraGauge = tiGauge, scroll As UltraScrollBar = tiScroll, text As Infragistics.Win.UltraWinEditors.UltraTextEditor = tiText
		If source Is psGuage OrElse source Is psScroll OrElse source Is psText Then gauge = psGuage : scroll = psScroll : text = psText
		If source Is Gaugepktfreq OrElse source Is pfScroll OrElse source Is pfText Then gauge = Gaugepktfreq : scroll = pfScroll : text = pfText
		Dim lscale As LinearGaugeScale = CType(gauge.Gauges(0), LinearGauge).Scales(4)
		If value < 1 Then value = 1
		If value > lscale.Axis.EndValue Then value = lscale.Axis.EndValue
		If gauge Is tiGauge Then zzTimeOut = value
		If gauge Is psGuage Then zzpacketsize = value
		If gauge Is Gaugepktfreq Then
			zzpacketfreq = value
			' A frequency change also retimes Timer1 at once, in milliseconds.
			Timer1.Interval = zzpacketfreq * 1000
		End If
		lscale.Markers(0).Value = value
		' The scroll bar and the text box are written only when they differ. Their own
		' ValueChanged events then call back here with the same value and stop, instead of
		' looping.
		If scroll.Value <> value Then scroll.Value = value
		If text.Text <> CStr(value) Then text.Text = value
	End Sub

	' The options take effect from the next ping; the time stamp settings are read by newping.
	Private Sub Options_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkRandomData.CheckedChanged, chkSndSuccess.CheckedChanged, chkSNDFailure.CheckedChanged, chkDF.CheckedChanged, chkInputtime.CheckedChanged, radIPVersion.ValueChanged, lbltimeformat.ValueChanged
		' Every option is re-read from its control whichever one changed, so the fields always
		' match the whole panel.
		If Not zzFormLoaded Then Exit Sub
		zzRandomData = chkRandomData.Checked
		zzplaysuccess = chkSndSuccess.Checked
		zzplayfailure = chkSNDFailure.Checked
		zzdontfragment = chkDF.Checked
		zzIPVersion = radIPVersion.Value
		My.Settings.inputtime = chkInputtime.Checked
		My.Settings.timestring = lbltimeformat.Text
	End Sub

	Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
		Try
			Select Case e.Tool.Key
				Case "Export"
					Dim dlg As New SaveFileDialog With {.Filter = "Text Files (*.txt)|*.txt", .FileName = "PingPlus.txt"}
					If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then RichTextBox1.SaveFile(dlg.FileName, RichTextBoxStreamType.PlainText)
				Case "Print"
					' A new PrintDocument is placed in the document field so that its PrintPage
					' event reaches document_PrintPage.
					document = New System.Drawing.Printing.PrintDocument
					UltraPrintPreviewDialog1.Document = document
					UltraPrintPreviewDialog1.ShowDialog()
				Case "Save Settings"
					' The current zz values are copied into My.Settings first, so that Save writes
					' what is on screen.
					Form1_Disposed(Me, EventArgs.Empty)
					My.Settings.Save()
				Case "Exit"
					Me.Close()
				Case "Copy"
					' Clipboard.SetText rejects an empty string, so copying is skipped when there
					' is no output.
					If RichTextBox1.Text <> "" Then Clipboard.SetText(RichTextBox1.Text)
				Case "Ping Plus Log"
					RichLogger.Visible = Not RichLogger.Visible
					RichLogger.BringToFront()
				Case "About"
					About.ShowDialog()
				Case "Contents"
					LoadHelpFile()
				Case "Submit Feedback"
					SubmitFeedback()
			End Select
		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try
	End Sub

	' Prints the ping output, a page at a time.
	Private printline As Integer
	''' <summary>
	''' printline lives outside the handler so that each page resumes where the last one stopped.
	''' For example, with 900 points between the margins and a 15 point font, 130 lines print as
	''' pages of 60, 60 and 10.
	''' </summary>
	Private Sub document_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles document.PrintPage
		Dim y As Single = e.MarginBounds.Top
		Do While printline < RichTextBox1.Lines.Length AndAlso y + RichTextBox1.Font.Height <= e.MarginBounds.Bottom
			e.Graphics.DrawString(RichTextBox1.Lines(printline), RichTextBox1.Font, Brushes.Black, e.MarginBounds.Left, y)
			y += RichTextBox1.Font.Height
			printline += 1
		Loop
		e.HasMorePages = printline < RichTextBox1.Lines.Length
		' Resetting after the last page lets the next preview or print start again from the first
		' line.
		If Not e.HasMorePages Then printline = 0
	End Sub

End Class
