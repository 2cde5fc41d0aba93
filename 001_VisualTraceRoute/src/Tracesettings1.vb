' A settings dialog for the trace view. It edits two numbers, a timeout on a 0–60 scale and a
' delay on a 0–5000 scale, each through a linked gauge, text editor and scroll bar, and it edits
' which columns of MainForm's two grids are shown and in what order, using a "hidden" list and an
' ordered "visible" list. On load it reads My.Settings and the grid layout into these controls.
' Edits stay in shared working fields and in the two lists until masterok writes them back to
' My.Settings and to both grids. mastercancel closes the dialog without applying anything.
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGauge
Imports Infragistics.UltraGauge.Resources
Imports Infragistics.Shared
Imports nsoftware.IPWorks
''' <summary>
''' Every field is Shared, so values persist across separate openings of the dialog and can be read
''' from other code without an instance.
''' </summary>
Public Class Tracesettings1
    ''' <summary>
    ''' zzdelay and zzTimeOut are working copies edited while the dialog is open. They are loaded
    ''' from My.Settings in basicload, updated only by the two ValueChanged handlers, and copied to
    ''' delay and timeout3 only in masterok.
    ''' </summary>
    Public Shared zzdelay As Integer
    Public Shared zzTimeOut As Integer
    ''' <summary>
    ''' delay and timeout3 hold the committed values and change only when the user presses OK, so
    ''' cancelling leaves the last committed values in place.
    ''' </summary>
    Public Shared delay As Integer
    Public Shared timeout3 As Integer
    ''' <summary>
    ''' zzFormLoaded guards the ValueChanged handlers. It is False while basicload fills the
    ''' editors, so those writes don't re-enter the clamping logic. It is set True at the end of
    ''' load and reset to False in masterok, ready for the next opening.
    ''' </summary>
    Public Shared zzFormLoaded As Boolean = False
    ''' <summary>
    ''' warn is Shared, so the low-delay warning box appears at most once per program run, not once
    ''' per opening of the dialog.
    ''' </summary>
    Public Shared warn As Boolean = True

    ''' <summary>
    ''' Fills the dialog in a fixed order: clear both lists, load the numeric controls, load the
    ''' column lists, then the check boxes, and only then set zzFormLoaded. Any exception skips the
    ''' remaining steps and is logged.
    ''' </summary>
    Private Sub traceSettings1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = MainForm.Icon
            ' Clearing both lists first keeps a second opening of the same form instance from
            ' adding every column twice.
            Me.lsthide.Items.Clear()
            Me.lstvisible.Items.Clear()
            ' basicload runs while zzFormLoaded is still False, so its writes to txttimeout and
            ' txtdelay return early in their ValueChanged handlers. That is why basicload
            ' positions the markers and scroll bars itself.
            basicload()
            Columnload()
            Me.Icon = MainForm.Icon
            ' The "save as default" box is forced on at every opening, whatever it was left at
            ' last time. masterok persists the settings to disk only while it is checked.
            chkDefault.Checked = True
            chksnmp_onoff.Checked = My.Settings.Snmp_ON
            chkcontin_onoff.Checked = My.Settings.Continuostrace
            ' From here on, edits to txttimeout and txtdelay pass through their clamping handlers.
            zzFormLoaded = True
        Catch ex As Exception
            Call WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the two column lists from band 0 of MainForm.UltraGrid1. Each column goes into
    ''' lsthide when its My.Settings flag is True, or into lstvisible when it is False. The item key
    ''' is the grid column key and the item text is the current header caption; columnhide and
    ''' setcolumnindex later match on that key.
    ''' </summary>
    Sub Columnload()
        Try
            Dim x As Integer
            ' The outer loop walks display positions 0 to Count-1. At each position, the single
            ' column whose header sits there is added, so both lists come out in the grid's
            ' current left-to-right order. For example, if "City" is at VisiblePosition 2 and
            ' "HOP" at 0, HOP is added on the first pass and City on the third. Columns not named
            ' in this loop never appear in either list.
            For x = 0 To (MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Count - 1)
                ' A True setting means the column is hidden, matching columnhide, which assigns
                ' the same flag straight to Column.Hidden.
                If MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("HOP").Header.VisiblePosition = x Then
                    If My.Settings.Hop = True Then
                        lsthide.Items.Add("HOP", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("HOP").Header.Caption.ToString)
                    ElseIf My.Settings.Hop = False Then
                        lstvisible.Items.Add("HOP", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("HOP").Header.Caption.ToString)
                    End If
                End If
                If MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("IP Address").Header.VisiblePosition = x Then
                    If My.Settings.IP_Address = True Then
                        lsthide.Items.Add("IP Address", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("IP Address").Header.Caption.ToString)
                    ElseIf My.Settings.IP_Address = False Then
                        lstvisible.Items.Add("IP Address", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("IP Address").Header.Caption.ToString)
                    End If
                End If
                If MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Reverse DNS").Header.VisiblePosition = x Then
                    If My.Settings.Revers_DNS = True Then
                        lsthide.Items.Add("Reverse DNS", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Reverse DNS").Header.Caption.ToString)
                    ElseIf My.Settings.Revers_DNS = False Then
                        lstvisible.Items.Add("Reverse DNS", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Reverse DNS").Header.Caption.ToString)
                    End If
                End If
                If MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Forward DNS").Header.VisiblePosition = x Then
                    If My.Settings.Forward_DNS = True Then
                        lsthide.Items.Add("Forward DNS", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Forward DNS").Header.Caption.ToString)
                    ElseIf My.Settings.Forward_DNS = False Then
                        lstvisible.Items.Add("Forward DNS", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Forward DNS").Header.Caption.ToString)
                    End If
                End If
                If MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Current Response Time").Header.VisiblePosition = x Then
                    If My.Settings.Current_Response_Time = True Then
                        lsthide.Items.Add("Current Response Time", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Current Response Time").Header.Caption.ToString)
                    ElseIf My.Settings.Current_Response_Time = False Then
                        lstvisible.Items.Add("Current Response Time", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Current Response Time").Header.Caption.ToString)
                    End If
                End If
                If MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Average Response Time").Header.VisiblePosition = x Then
                    If My.Settings.Average_Response_Time = True Then
                        lsthide.Items.Add("Average Response Time", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Average Response Time").Header.Caption.ToString)
                    ElseIf My.Settings.Average_Response_Time = False Then
                        lstvisible.Items.Add("Average Response Time", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Average Response Time").Header.Caption.ToString)
                    End If
                End If
                If MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Packet Loss").Header.VisiblePosition = x Then
                    If My.Settings.Packet_Loss = True Then
                        lsthide.Items.Add("Packet Loss", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Packet Loss").Header.Caption.ToString)
                    ElseIf My.Settings.Packet_Loss = False Then
                        lstvisible.Items.Add("Packet Loss", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Packet Loss").Header.Caption.ToString)
                    End If
                End If
                If MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Machine Type").Header.VisiblePosition = x Then
                    If My.Settings.Machine_Type = True Then
                        lsthide.Items.Add("Machine Type", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Machine Type").Header.Caption.ToString)
                    ElseIf My.Settings.Machine_Type = False Then
                        lstvisible.Items.Add("Machine Type", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Machine Type").Header.Caption.ToString)
                    End If
                End If
                If MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("IOS Image").Header.VisiblePosition = x Then
                    If My.Settings.IOS_Image = True Then
                        lsthide.Items.Add("IOS Image", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("IOS Image").Header.Caption.ToString)
                    ElseIf My.Settings.IOS_Image = False Then
                        lstvisible.Items.Add("IOS Image", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("IOS Image").Header.Caption.ToString)
                    End If
                End If
                If MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Last Error").Header.VisiblePosition = x Then
                    If My.Settings.Last_Error = True Then
                        lsthide.Items.Add("Last Error", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Last Error").Header.Caption.ToString)
                    ElseIf My.Settings.Last_Error = False Then
                        lstvisible.Items.Add("Last Error", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Last Error").Header.Caption.ToString)
                    End If
                End If
                If MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("System Name").Header.VisiblePosition = x Then
                    If My.Settings.System_Name = True Then
                        lsthide.Items.Add("System Name", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("System Name").Header.Caption.ToString)
                    ElseIf My.Settings.System_Name = False Then
                        lstvisible.Items.Add("System Name", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("System Name").Header.Caption.ToString)
                    End If
                End If
                If MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Contact").Header.VisiblePosition = x Then
                    If My.Settings.Contact = True Then
                        lsthide.Items.Add("Contact", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Contact").Header.Caption.ToString)
                    ElseIf My.Settings.Contact = False Then
                        lstvisible.Items.Add("Contact", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Contact").Header.Caption.ToString)
                    End If
                End If
                If MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Location").Header.VisiblePosition = x Then
                    If My.Settings.Location = True Then
                        lsthide.Items.Add("Location", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Location").Header.Caption.ToString)
                    ElseIf My.Settings.Location = False Then
                        lstvisible.Items.Add("Location", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Location").Header.Caption.ToString)
                    End If
                End If
                If MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Description").Header.VisiblePosition = x Then
                    If My.Settings.Description = True Then
                        lsthide.Items.Add("Description", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Description").Header.Caption.ToString)
                    ElseIf My.Settings.Description = False Then
                        lstvisible.Items.Add("Description", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Description").Header.Caption.ToString)
                    End If
                End If
                If MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Last Boot").Header.VisiblePosition = x Then
                    If My.Settings.Last_Boot = True Then
                        lsthide.Items.Add("Last Boot", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Last Boot").Header.Caption.ToString)
                    ElseIf My.Settings.Last_Boot = False Then
                        lstvisible.Items.Add("Last Boot", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Last Boot").Header.Caption.ToString)
                    End If
                End If
                If MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("UP Time").Header.VisiblePosition = x Then
                    If My.Settings.UP_Time = True Then
                        lsthide.Items.Add("UP Time", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("UP Time").Header.Caption.ToString)
                    ElseIf My.Settings.UP_Time = False Then
                        lstvisible.Items.Add("UP Time", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("UP Time").Header.Caption.ToString)
                    End If
                End If
                If MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Supported OSI Layers").Header.VisiblePosition = x Then
                    If My.Settings.Supported_OSI_Layers = True Then
                        lsthide.Items.Add("Supported OSI Layers", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Supported OSI Layers").Header.Caption.ToString)
                    ElseIf My.Settings.Supported_OSI_Layers = False Then
                        lstvisible.Items.Add("Supported OSI Layers", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Supported OSI Layers").Header.Caption.ToString)
                    End If
                End If
                If MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("System OID").Header.VisiblePosition = x Then
                    If My.Settings.System_OID = True Then
                        lsthide.Items.Add("System OID", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("System OID").Header.Caption.ToString)
                    ElseIf My.Settings.System_OID = False Then
                        lstvisible.Items.Add("System OID", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("System OID").Header.Caption.ToString)
                    End If
                End If
                If MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("IOS Version").Header.VisiblePosition = x Then
                    If My.Settings.IOS_Version = True Then
                        lsthide.Items.Add("IOS Version", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("IOS Version").Header.Caption.ToString)
                    ElseIf My.Settings.IOS_Version = False Then
                        lstvisible.Items.Add("IOS Version", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("IOS Version").Header.Caption.ToString)
                    End If
                End If
                If MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Min Response Time").Header.VisiblePosition = x Then
                    If My.Settings.Min_Response_Time = True Then
                        lsthide.Items.Add("Min Response Time", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Min Response Time").Header.Caption.ToString)
                    ElseIf My.Settings.Min_Response_Time = False Then
                        lstvisible.Items.Add("Min Response Time", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Min Response Time").Header.Caption.ToString)
                    End If
                End If
                If MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Max Response Time").Header.VisiblePosition = x Then
                    If My.Settings.Max_Response_Time = True Then
                        lsthide.Items.Add("Max Response Time", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Max Response Time").Header.Caption.ToString)
                    ElseIf My.Settings.Max_Response_Time = False Then
                        lstvisible.Items.Add("Max Response Time", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Max Response Time").Header.Caption.ToString)
                    End If
                End If
                '-----------------------Ip Geolocation--------------------------
                If MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Latitude/Longitude").Header.VisiblePosition = x Then
                    If My.Settings.latlong = True Then
                        lsthide.Items.Add("Latitude/Longitude", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Latitude/Longitude").Header.Caption.ToString)
                    ElseIf My.Settings.latlong = False Then
                        lstvisible.Items.Add("Latitude/Longitude", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Latitude/Longitude").Header.Caption.ToString)
                    End If
                End If
                If MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("City").Header.VisiblePosition = x Then
                    If My.Settings.City = True Then
                        lsthide.Items.Add("City", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("City").Header.Caption.ToString)
                    ElseIf My.Settings.City = False Then
                        lstvisible.Items.Add("City", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("City").Header.Caption.ToString)
                    End If
                End If
                If MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("State").Header.VisiblePosition = x Then
                    If My.Settings.state = True Then
                        lsthide.Items.Add("State", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("State").Header.Caption.ToString)
                    ElseIf My.Settings.state = False Then
                        lstvisible.Items.Add("State", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("State").Header.Caption.ToString)
                    End If
                End If
                If MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Country").Header.VisiblePosition = x Then
                    If My.Settings.country = True Then
                        lsthide.Items.Add("Country", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Country").Header.Caption.ToString)
                    ElseIf My.Settings.country = False Then
                        lstvisible.Items.Add("Country", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Country").Header.Caption.ToString)
                    End If
                End If
                If MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("ISP").Header.VisiblePosition = x Then
                    If My.Settings.isp = True Then
                        lsthide.Items.Add("ISP", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("ISP").Header.Caption.ToString)
                    ElseIf My.Settings.isp = False Then
                        lstvisible.Items.Add("ISP", MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("ISP").Header.Caption.ToString)
                    End If
                End If
            Next
        Catch ex As Exception
            ' Any failure here, such as a key missing from the grid, stops the fill at that point
            ' and is logged. Items already added stay in the lists.
            Call WriteToErrorLog(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the timeout and delay controls from My.Settings. It fixes the ranges of each gauge
    ''' axis and its scroll bar so that the mouse mapping in the MouseDown handlers and the clamping
    ''' in the ValueChanged handlers share the same limits: EndValue is 60 for timeout and 5000 for
    ''' delay.
    ''' </summary>
    Sub basicload()
        Try
            ' Only the working copies are loaded here; delay and timeout3 stay as they were until
            ' OK.
            zzdelay = My.Settings.defaultdelay
            zzTimeOut = My.Settings.defaulttimeout
            Dim timescale As NumericAxis
            Dim timegauge As LinearGauge
            timegauge = timeoutGauge.Gauges(0)
            ' Scale 4 of the first gauge is the one whose axis and first marker every handler in
            ' this class reads and writes. Changing the index here means changing it in the
            ' MouseDown and ValueChanged handlers too.
            timescale = timegauge.Scales(4).Axis
            timescale.StartValue = 0
            timescale.EndValue = 60
            timeoutScroll.Minimum = 0
            timeoutScroll.Maximum = 60
            ' An interval of half the range gives three tick marks: 0, 30 and 60.
            timescale.TickmarkInterval = 30
            ' This write happens while zzFormLoaded is False, so txttimeout_ValueChanged exits at
            ' once. The scroll bar and marker are set directly on the next lines instead.
            txttimeout.Text = zzTimeOut
            timeoutScroll.Value = zzTimeOut
            Dim timemarket As LinearGaugeMarker
            timemarket = timegauge.Scales(4).Markers(0)
            timemarket.Value = zzTimeOut
            Dim delayscale As NumericAxis
            Dim delaylineargauge As LinearGauge
            delaylineargauge = delayGauge.Gauges(0)
            delayscale = delaylineargauge.Scales(4).Axis
            delayscale.StartValue = 0
            ' The delay range is 0–5000 and its ticks fall at 0, 2500 and 5000. The same EndValue
            ' caps both the clicked value and the typed value.
            delayscale.EndValue = 5000
            delayScroll.Minimum = 0
            delayScroll.Maximum = 5000
            delayscale.TickmarkInterval = 2500
            Dim delaymarket As LinearGaugeMarker
            delaymarket = delaylineargauge.Scales(4).Markers(0)
            ' As with the timeout, the text, scroll bar and marker are each set directly because
            ' the ValueChanged handler is inactive during load.
            txtdelay.Text = zzdelay
            delayScroll.Value = zzdelay
            delaymarket.Value = zzdelay
        Catch ex As Exception
            Call WriteToErrorLog(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Turns a mouse press on the timeout gauge into a value. The press x position is mapped
    ''' linearly onto the axis after a margin of 11% of the control width is removed on each side.
    ''' The result moves the marker and goes into txttimeout. zzTimeOut itself is updated only
    ''' through txttimeout_ValueChanged.
    ''' </summary>
    Private Sub timeoutGauge_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles timeoutGauge.MouseDown
        Try
            Dim timeoutscale As LinearGauge
            Dim timeoutmarket As LinearGaugeMarker
            Dim offset, value As Integer
            Dim timeoutneedle As NumericAxis
            timeoutscale = timeoutGauge.Gauges(0)
            timeoutmarket = timeoutscale.Scales(4).Markers(0)
            timeoutneedle = timeoutscale.Scales(4).Axis
            ' Int floors the product, so the margin is a whole number of pixels. For a width of
            ' 400, offset is Int(44.0) = 44, leaving 400 - 88 = 312 pixels of usable track.
            offset = Int(timeoutGauge.Width * 0.11)
            ' Worked example with width 400 and EndValue 60: a click at e.X = 200 gives Int(156 *
            ' 60 / 312) = 30. A click at e.X = 356 gives 60. A click at e.X = 20 gives Int(-24 *
            ' 60 / 312) = -5.
            value = Int((e.X - offset) * (timeoutneedle.EndValue / (timeoutGauge.Width - offset * 2)))
            ' Values at or below zero, such as clicks in the left margin, become 1, so a zero
            ' timeout is never produced from the gauge. Values beyond the right end are capped at
            ' EndValue.
            If value <= 0 Then value = 1
            If value > timeoutneedle.EndValue Then value = timeoutneedle.EndValue
            timeoutmarket.Value = value
            txttimeout.Text = value
        Catch ex As Exception
            Call WriteToErrorLog(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Central clamp and sync point for the timeout. Whatever reaches txttimeout, whether typed,
    ''' clicked or scrolled, is forced into 1..EndValue and then copied to zzTimeOut, the gauge
    ''' marker and the scroll bar. This keeps all four in step.
    ''' </summary>
    Private Sub txttimeout_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txttimeout.ValueChanged
        Try
            ' The handler is skipped until load finishes, so basicload's writes aren't re-clamped
            ' or echoed back.
            If zzFormLoaded = False Then Exit Sub
            Dim value As String
            Dim timeoutscale As LinearGauge
            Dim timeoutneedle As NumericAxis
            Dim timeoutmarket As LinearGaugeMarker
            value = txttimeout.Text
            timeoutscale = timeoutGauge.Gauges(0)
            timeoutneedle = timeoutscale.Scales(4).Axis
            timeoutmarket = timeoutscale.Scales(4).Markers(0)
            ' Val reads the leading number of the text and yields 0 for text that doesn't start
            ' with one. Empty, non-numeric and negative input therefore all become 1.
            If Val(value) <= 0 Then value = 1
            ' Example: typing 75 with EndValue 60 replaces the text with Str(60), so 60 is what
            ' ends up in zzTimeOut, the marker and the scroll bar.
            If Val(value) > timeoutneedle.EndValue Then value = Str(timeoutneedle.EndValue)
            txttimeout.Text = value
            ' zzTimeOut is the value masterok later copies to timeout3 and
            ' My.Settings.defaulttimeout.
            zzTimeOut = Int(value)
            timeoutmarket.Value = value
            timeoutScroll.Value = value
        Catch ex As Exception
            Call WriteToErrorLog(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' The scroll bar only writes the editor text. The clamp and the update of zzTimeOut and the
    ''' marker happen in txttimeout_ValueChanged.
    ''' </summary>
    Private Sub timeoutScroll_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles timeoutScroll.Scroll
        Try
            txttimeout.Text = timeoutScroll.Value
        Catch ex As Exception
            Call WriteToErrorLog(ex, False)
        End Try
    End Sub

    'DELAY INTERVAL SECTION-------------------------------------------------
    Private Sub delayGauge_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles delayGauge.MouseDown
        ' Handles a mouse press on the delay gauge. It uses the same margin mapping as the timeout
        ' gauge, onto a 0–5000 axis. Example: width 400 and e.X = 200 give Int(156 * 5000 / 312) =
        ' 2500. The result moves the marker and goes into txtdelay; zzdelay is updated only
        ' through txtdelay_ValueChanged.
        Try
            Dim delayscale As LinearGauge
            Dim delaymarket As LinearGaugeMarker
            Dim offset, value As Integer
            Dim delayneedle As NumericAxis
            delayscale = delayGauge.Gauges(0)
            delaymarket = delayscale.Scales(4).Markers(0)
            delayneedle = delayscale.Scales(4).Axis
            offset = Int(delayGauge.Width * 0.11)
            value = Int((e.X - offset) * (delayneedle.EndValue / (delayGauge.Width - offset * 2)))
            ' The check runs on the raw mapped value before clamping, so clicks in the left
            ' margin, which map to zero or below, also trigger it. warn is cleared before the box
            ' is shown, so later clicks in this run pass silently.
            If value < 100 Then
                If warn = True Then
                    warn = False
                    System.Windows.Forms.MessageBox.Show("Any Value under 200 Milliseconds May cause Routers to see you as an Attack and not respond.", "WARNING", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If

            End If
            ' As with the timeout, anything at or below zero becomes 1 and anything past the axis
            ' end becomes EndValue.
            If value <= 0 Then value = 1
            If value > delayneedle.EndValue Then value = delayneedle.EndValue
            delaymarket.Value = value
            txtdelay.Text = value
        Catch ex As Exception
            Call WriteToErrorLog(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Central clamp and sync point for the delay, mirroring txttimeout_ValueChanged. The text is
    ''' forced into 1..EndValue (1..5000 after basicload) and then copied to zzdelay, the marker and
    ''' the scroll bar.
    ''' </summary>
    Private Sub txtdelay_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtdelay.ValueChanged
        Try
            ' Skipped until load completes, for the same reason as the timeout handler.
            If zzFormLoaded = False Then Exit Sub
            Dim value As String
            Dim delayscale As LinearGauge
            Dim delaymarket As LinearGaugeMarker
            Dim delayneedle As NumericAxis
            value = txtdelay.Text
            delayscale = delayGauge.Gauges(0)
            delayneedle = delayscale.Scales(4).Axis
            delaymarket = delayscale.Scales(4).Markers(0)
            ' Empty or non-numeric text gives Val = 0 and so becomes 1. For example, typing 9000
            ' is replaced by Str(5000) on the next line.
            If Val(value) <= 0 Then value = 1
            If Val(value) > delayneedle.EndValue Then value = Str(delayneedle.EndValue)
            txtdelay.Text = value
            ' zzdelay is what masterok copies into delay and My.Settings.defaultdelay.
            zzdelay = Int(value)
            delaymarket.Value = value
            delayScroll.Value = value
        Catch ex As Exception
            Call WriteToErrorLog(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Only writes the editor text; txtdelay_ValueChanged does the clamping and the syncing.
    ''' </summary>
    Private Sub delayScroll_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles delayScroll.Scroll
        Try
            txtdelay.Text = delayScroll.Value
        Catch ex As Exception
            Call WriteToErrorLog(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the first selected hidden column to the end of the visible list, then activates a
    ''' neighbour so that repeated clicks walk through the hidden list.
    ''' </summary>
    Private Sub btnshow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnshow.Click
        Try

            ' With nothing selected in lsthide, SelectedItems.Item(0) throws, so control goes to
            ' the Catch below. That Catch shows the "select an item" message and logs the
            ' exception.
            Dim index As Integer = Me.lsthide.SelectedItems.Item(0).Index
            If index = -1 Then
                System.Windows.Forms.MessageBox.Show("You must select a item to show.", "No item selected", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim itemselected As Infragistics.Win.UltraWinListView.UltraListViewItem
            itemselected = Me.lsthide.Items.Item(index)
            Me.lsthide.Items.Remove(itemselected)
            Me.lstvisible.Items.Add(itemselected)
            ' After removal, an index equal to the new count means the last item was moved, so the
            ' previous item is activated. Otherwise the item that slid up into the same index is
            ' activated. Example: with hidden items [A,B,C], moving C (index 2) leaves a count of
            ' 2, so B is activated. Moving the only item leaves nothing to activate.
            If index = Me.lsthide.Items.Count Then
                If index > 0 Then Me.lsthide.Items.Item(index - 1).Activate()
            Else
                Me.lsthide.Items.Item(index).Activate()
            End If
        Catch ex As Exception
            ' This is the route a click takes when no hidden item is selected, because the Item(0)
            ' call above throws first.
            System.Windows.Forms.MessageBox.Show("You must select a item to show.", "No item Selected", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Call WriteToErrorLog(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Moves every hidden column into the visible list.
    ''' </summary>
    Private Sub btnshowall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnshowall.Click
        Try

            Dim i As Integer
            Dim itemtomove As Infragistics.Win.UltraWinListView.UltraListViewItem
            ' Walking from the last index down to 0 means each removal only shifts indexes already
            ' visited. The items are appended in reverse: hidden [A,B,C] becomes visible [..., C,
            ' B, A].
            For i = (Me.lsthide.Items.Count - 1) To 0 Step -1
                itemtomove = Me.lsthide.Items.Item(i)
                Me.lsthide.Items.Remove(itemtomove)
                Me.lstvisible.Items.Add(itemtomove)
            Next
        Catch ex As Exception
            Call WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' The reverse of btnshow_Click: moves the first selected visible column to the end of lsthide
    ''' and activates a neighbour in lstvisible by the same rule.
    ''' </summary>
    Private Sub btnHide_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHide.Click
        Try
            ' With no visible item selected, this throws and the exception is only logged. Unlike
            ' btnshow_Click, the Catch here shows no message.
            Dim index As Integer = Me.lstvisible.SelectedItems.Item(0).Index

            If index = -1 Then
                System.Windows.Forms.MessageBox.Show("You must select a item to hide.", "No item selected", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            Dim itemselected As Infragistics.Win.UltraWinListView.UltraListViewItem
            itemselected = Me.lstvisible.Items.Item(index)
            Me.lstvisible.Items.Remove(itemselected)
            Me.lsthide.Items.Add(itemselected)
            ' Same neighbour choice as in btnshow_Click: if the last item was moved, the one
            ' before it is activated; otherwise the item now at the same index is.
            If index = Me.lstvisible.Items.Count Then
                If index > 0 Then Me.lstvisible.Items.Item(index - 1).Activate()
            Else
                Me.lstvisible.Items.Item(index).Activate()
            End If
        Catch ex As Exception
            Call WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Moves every visible column into the hidden list. It iterates backwards for the same reason
    ''' as btnshowall_Click, so the items arrive in reverse order.
    ''' </summary>
    Private Sub btnHideall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHideall.Click
        Try
            Dim i As Integer
            Dim itemtomove As Infragistics.Win.UltraWinListView.UltraListViewItem
            ' Removing from the end keeps the indexes still to be read valid while the list
            ' shrinks.
            For i = (Me.lstvisible.Items.Count - 1) To 0 Step -1
                itemtomove = Me.lstvisible.Items.Item(i)
                Me.lstvisible.Items.Remove(itemtomove)
                Me.lsthide.Items.Add(itemtomove)
            Next
        Catch ex As Exception
            Call WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Swaps the selected visible item with the one above it. It does this by removing the tail of
    ''' the list from the end down to the item above the selection and re-adding it in the new
    ''' order. The order of lstvisible is what setcolumnindex later applies to the grids.
    ''' </summary>
    Private Sub btnmoveup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmoveup.Click
        Try
            Dim sel As Integer
            ' In VB the bound is the upper index, so the array holds Count + 1 slots and any
            ' original index 0..Count-1 can be used directly as its slot.
            Dim MyItems((Me.lstvisible.Items.Count)) As Infragistics.Win.UltraWinListView.UltraListViewItem

            sel = Me.lstvisible.SelectedItems.Item(0).Index
            If sel > 0 Then
                Dim i As Integer
                Dim j As Integer
                Dim ItemCount As Integer
                ItemCount = Me.lstvisible.Items.Count - 1
                ' Example with visible items [A,B,C,D] and C selected (sel = 2): D, C and B are
                ' removed and stored at slots 3, 2 and 1, leaving [A].
                For i = ItemCount To sel - 1 Step -1
                    MyItems(i) = Me.lstvisible.Items(i)
                    Me.lstvisible.Items.Remove(MyItems(i))
                Next i

                ' Continuing the example, C and then B are appended, followed by slots 3 and up
                ' (D), giving [A,C,B,D]. When sel is 0 the If above skips everything, since there
                ' is nothing to swap with.
                Me.lstvisible.Items.Add(MyItems(sel))
                Me.lstvisible.Items.Add(MyItems((sel - 1)))
                For j = (sel + 1) To ItemCount Step 1
                    Me.lstvisible.Items.Add(MyItems(j))
                Next j

                ' Selection is moved to the new position of the moved item, index sel - 1 (C in
                ' the example), so that repeated clicks keep moving the same column.
                Me.lstvisible.SelectedItems.Clear()
                Me.lstvisible.SelectedItems.Add(Me.lstvisible.Items((sel - 1)))
            End If

        Catch ex As Exception
            Call WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Swaps the selected visible item with the one below it, using the same remove-tail and re-add
    ''' approach as btnmoveup_Click.
    ''' </summary>
    Private Sub btndown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndown.Click
        Try
            Dim sel As Integer
            Dim MyItems((Me.lstvisible.Items.Count)) As Infragistics.Win.UltraWinListView.UltraListViewItem
            sel = Me.lstvisible.SelectedItems.Item(0).Index
            ' The last item can't move down, so the whole swap is skipped when the selection is at
            ' index Count - 1. If nothing is selected, the Item(0) call above throws and the
            ' exception is logged.
            If sel < Me.lstvisible.Items.Count - 1 Then
                Dim i As Integer
                Dim j As Integer
                Dim ItemCount As Integer
                ItemCount = Me.lstvisible.Items.Count - 1

                ' Example with [A,B,C,D] and B selected (sel = 1): D, C and B are removed and
                ' stored at slots 3, 2 and 1, leaving [A].
                For i = ItemCount To sel Step -1
                    MyItems(i) = Me.lstvisible.Items(i)
                    Me.lstvisible.Items.Remove(MyItems(i))
                Next i

                ' C and then B are appended, followed by slots sel + 2 and up (D), giving
                ' [A,C,B,D].
                Me.lstvisible.Items.Add(MyItems((sel + 1)))
                Me.lstvisible.Items.Add(MyItems(sel))
                For j = (sel + 2) To ItemCount Step 1
                    Me.lstvisible.Items.Add(MyItems(j))
                Next j

                Me.lstvisible.SelectedItems.Clear()
                ' Index sel + 1 now holds the item that was moved down (B in the example), so it
                ' stays selected.
                Me.lstvisible.SelectedItems.Add(Me.lstvisible.Items((sel + 1)))
            End If

        Catch ex As Exception
            Call WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Commits the dialog. It writes the check boxes and the working timeout and delay into the
    ''' committed fields and into My.Settings, applies the column lists to both grids, and persists
    ''' to disk only when chkDefault is checked. It then closes with OK.
    ''' </summary>
    Public Sub masterok()
        Try
            ' My.Settings is always updated in memory, so these values hold for the rest of the
            ' run even when the box below is unchecked.
            My.Settings.Snmp_ON = chksnmp_onoff.Checked
            My.Settings.Continuostrace = chkcontin_onoff.Checked
            ' This is the only place where the working values become the committed shared values
            ' that other code can read.
            delay = zzdelay
            timeout3 = zzTimeOut
            ' columnhide runs before setcolumnindex, so the Hidden flags and the My.Settings
            ' column flags are set before the visible order is applied.
            columnhide()
            setcolumnindex()
            My.Settings.defaultdelay = delay
            My.Settings.defaulttimeout = timeout3
            ' Without this box checked, nothing written above is saved to disk and the next
            ' program start reads the previously saved settings.
            If chkDefault.Checked = True Then
                My.Settings.Save()
            End If
            ' Clearing the flag means the next load's basicload writes pass through the
            ' ValueChanged handlers without clamping or echoing.
            zzFormLoaded = False
            ' On a form shown with ShowDialog, setting DialogResult closes it and returns OK to
            ' the caller.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Call WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    ''' <summary>
    ''' Closes the dialog with Cancel. The working values and list edits are not copied anywhere, so
    ''' the committed fields, My.Settings and both grids keep their earlier state.
    ''' </summary>
    Public Sub mastercancel()
        Try
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Call WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    ''' <summary>
    ''' Turns the two lists into one Boolean per known column: True when the key is in lsthide,
    ''' False when it is in lstvisible or in neither list. It stores these in My.Settings and
    ''' assigns them as the Hidden flag of matching columns in MainForm.UltraGrid1 and
    ''' MainForm.UltraGrid.
    ''' </summary>
    Public Sub columnhide()
        Try
            ' Both arrays run from 0 to 27. Names start at slot 1, so slot 0 of columnname is
            ' Nothing and checkbox(0) is never read. A name in neither list keeps the default
            ' False in its slot.
            Dim columnname(27) As String
            Dim checkbox(27) As Boolean
            Dim x, y As Integer
            Dim name1 As String
            Dim z As Integer
            columnname(1) = ("HOP")
            columnname(2) = ("IP Address")
            columnname(3) = ("Reverse DNS")
            columnname(4) = ("Forward DNS")
            columnname(5) = ("Current Response Time")
            columnname(6) = ("Average Response Time")
            columnname(7) = ("Packet Loss")
            columnname(8) = ("Machine Type")
            columnname(9) = ("IOS Image")
            columnname(10) = ("Last Error")
            columnname(11) = ("System Name")
            columnname(12) = ("Contact")
            columnname(13) = ("Location")
            columnname(14) = ("Description")
            columnname(15) = ("Last Boot")
            columnname(16) = ("UP Time")
            columnname(17) = ("Supported OSI Layers")
            columnname(18) = ("System OID")
            columnname(19) = ("IOS Version")
            columnname(20) = ("SNMP Community String")
            columnname(21) = ("Min Response Time")
            columnname(22) = ("Max Response Time")
            columnname(23) = ("Latitude/Longitude")
            columnname(24) = ("City")
            columnname(25) = ("State")
            columnname(26) = ("Country")
            columnname(27) = ("ISP")
            ' Each item key is compared against every name. Example: an item with key "City" sets
            ' checkbox(24) to True.
            For x = 0 To lsthide.Items.Count - 1
                For y = 0 To 27
                    name1 = lsthide.Items.Item(x).Key.ToString
                    If name1 = columnname(y) Then
                        checkbox(y) = True
                    Else
                    End If
                Next y
            Next x
            ' The visible pass runs second, so a key found in both lists ends up False, meaning
            ' shown.
            For x = 0 To lstvisible.Items.Count - 1
                For z = 0 To 27
                    name1 = lstvisible.Items.Item(x).Key.ToString
                    If name1 = columnname(z) Then
                        checkbox(z) = False
                    Else
                    End If
                Next z
            Next x
            ' Each slot goes to the setting of the same column. The slot numbers must stay aligned
            ' with the names above and with the Columnload mapping, or a column's state will be
            ' saved under another column's flag.
            My.Settings.Hop = checkbox(1)
            My.Settings.IP_Address = checkbox(2)
            My.Settings.Revers_DNS = checkbox(3)
            My.Settings.Forward_DNS = checkbox(4)
            My.Settings.Current_Response_Time = checkbox(5)
            My.Settings.Average_Response_Time = checkbox(6)
            My.Settings.Packet_Loss = checkbox(7)
            My.Settings.Machine_Type = checkbox(8)
            My.Settings.IOS_Image = checkbox(9)
            My.Settings.Last_Error = checkbox(10)
            My.Settings.System_Name = checkbox(11)
            My.Settings.Contact = checkbox(12)
            My.Settings.Location = checkbox(13)
            My.Settings.Description = checkbox(14)
            My.Settings.Last_Boot = checkbox(15)
            My.Settings.UP_Time = checkbox(16)
            My.Settings.Supported_OSI_Layers = checkbox(17)
            My.Settings.System_OID = checkbox(18)
            My.Settings.IOS_Version = checkbox(19)
            My.Settings.SNMP_Community_String = checkbox(20)
            My.Settings.Min_Response_Time = checkbox(21)
            My.Settings.Max_Response_Time = checkbox(22)
            My.Settings.latlong = checkbox(23)
            My.Settings.City = checkbox(24)
            My.Settings.state = checkbox(25)
            My.Settings.country = checkbox(26)
            My.Settings.isp = checkbox(27)

            ' The same flags are applied to the column of the same key in UltraGrid1. Any key
            ' missing from the grid throws, and the remaining assignments, including the second
            ' grid, are skipped.
            MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("HOP").Hidden = My.Settings.Hop
            MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("IP Address").Hidden = My.Settings.IP_Address
            MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Reverse DNS").Hidden = My.Settings.Revers_DNS
            MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Forward DNS").Hidden = My.Settings.Forward_DNS
            MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Current Response Time").Hidden = My.Settings.Current_Response_Time
            MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Average Response Time").Hidden = My.Settings.Average_Response_Time
            MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Packet Loss").Hidden = My.Settings.Packet_Loss
            MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Machine Type").Hidden = My.Settings.Machine_Type
            MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("IOS Image").Hidden = My.Settings.IOS_Image
            MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Last Error").Hidden = My.Settings.Last_Error
            MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("System Name").Hidden = My.Settings.System_Name
            MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Contact").Hidden = My.Settings.Contact
            MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Location").Hidden = My.Settings.Location
            MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Description").Hidden = My.Settings.Description
            MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Last Boot").Hidden = My.Settings.Last_Boot
            MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("UP Time").Hidden = My.Settings.UP_Time
            MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Supported OSI Layers").Hidden = My.Settings.Supported_OSI_Layers
            MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("System OID").Hidden = My.Settings.System_OID
            MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("IOS Version").Hidden = My.Settings.IOS_Version
            MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Min Response Time").Hidden = My.Settings.Min_Response_Time
            MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Max Response Time").Hidden = My.Settings.Max_Response_Time
            '-----------------------IP Geolocation----------------------------
            MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Latitude/Longitude").Hidden = My.Settings.latlong
            MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("City").Hidden = My.Settings.City
            MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("State").Hidden = My.Settings.state
            MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("Country").Hidden = My.Settings.country
            MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns.Item("ISP").Hidden = My.Settings.isp
            ' Traces Main Display Grid-------------------------------
            MainForm.UltraGrid.DisplayLayout.Bands(0).Columns.Item("IP Address").Hidden = My.Settings.IP_Address
            ' The second grid gets the same flags for the columns listed here. HOP is not among
            ' them.
            MainForm.UltraGrid.DisplayLayout.Bands(0).Columns.Item("Reverse DNS").Hidden = My.Settings.Revers_DNS
            MainForm.UltraGrid.DisplayLayout.Bands(0).Columns.Item("Forward DNS").Hidden = My.Settings.Forward_DNS
            MainForm.UltraGrid.DisplayLayout.Bands(0).Columns.Item("Current Response Time").Hidden = My.Settings.Current_Response_Time
            MainForm.UltraGrid.DisplayLayout.Bands(0).Columns.Item("Average Response Time").Hidden = My.Settings.Average_Response_Time
            MainForm.UltraGrid.DisplayLayout.Bands(0).Columns.Item("Packet Loss").Hidden = My.Settings.Packet_Loss
            MainForm.UltraGrid.DisplayLayout.Bands(0).Columns.Item("Machine Type").Hidden = My.Settings.Machine_Type
            MainForm.UltraGrid.DisplayLayout.Bands(0).Columns.Item("IOS Image").Hidden = My.Settings.IOS_Image
            MainForm.UltraGrid.DisplayLayout.Bands(0).Columns.Item("Last Error").Hidden = My.Settings.Last_Error
            MainForm.UltraGrid.DisplayLayout.Bands(0).Columns.Item("System Name").Hidden = My.Settings.System_Name
            MainForm.UltraGrid.DisplayLayout.Bands(0).Columns.Item("Contact").Hidden = My.Settings.Contact
            MainForm.UltraGrid.DisplayLayout.Bands(0).Columns.Item("Location").Hidden = My.Settings.Location
            MainForm.UltraGrid.DisplayLayout.Bands(0).Columns.Item("Description").Hidden = My.Settings.Description
            MainForm.UltraGrid.DisplayLayout.Bands(0).Columns.Item("Last Boot").Hidden = My.Settings.Last_Boot
            MainForm.UltraGrid.DisplayLayout.Bands(0).Columns.Item("UP Time").Hidden = My.Settings.UP_Time
            MainForm.UltraGrid.DisplayLayout.Bands(0).Columns.Item("Supported OSI Layers").Hidden = My.Settings.Supported_OSI_Layers
            MainForm.UltraGrid.DisplayLayout.Bands(0).Columns.Item("System OID").Hidden = My.Settings.System_OID
            MainForm.UltraGrid.DisplayLayout.Bands(0).Columns.Item("IOS Version").Hidden = My.Settings.IOS_Version
            MainForm.UltraGrid.DisplayLayout.Bands(0).Columns.Item("Min Response Time").Hidden = My.Settings.Min_Response_Time
            MainForm.UltraGrid.DisplayLayout.Bands(0).Columns.Item("Max Response Time").Hidden = My.Settings.Max_Response_Time
            '-----------------------IP Geolocation----------------------------
            MainForm.UltraGrid.DisplayLayout.Bands(0).Columns.Item("Latitude/Longitude").Hidden = My.Settings.latlong
            MainForm.UltraGrid.DisplayLayout.Bands(0).Columns.Item("City").Hidden = My.Settings.City
            MainForm.UltraGrid.DisplayLayout.Bands(0).Columns.Item("State").Hidden = My.Settings.state
            MainForm.UltraGrid.DisplayLayout.Bands(0).Columns.Item("Country").Hidden = My.Settings.country
            MainForm.UltraGrid.DisplayLayout.Bands(0).Columns.Item("ISP").Hidden = My.Settings.isp
        Catch ex As Exception
            Call WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Sets VisiblePosition in both grids to each key's index in lstvisible, so the grids take the
    ''' order the user built. Hidden columns are left at whatever positions they already had.
    ''' </summary>
    Public Sub setcolumnindex()
        Dim x As Integer
        Dim a As String

        Try
            ' Example: lstvisible [IP Address, HOP, City] sets IP Address to position 0, HOP to 1
            ' and City to 2 in both grids.
            For x = 0 To lstvisible.Items.Count - 1
                Try
                    a = lstvisible.Items.Item(x).Key.ToString
                    ' Errors for one key are swallowed so the loop goes on to the next key. If
                    ' UltraGrid1 throws, the UltraGrid line for that key is skipped as well.
                    Try
                        MainForm.UltraGrid1.DisplayLayout.Bands(0).Columns(a).Header.VisiblePosition = x
                        MainForm.UltraGrid.DisplayLayout.Bands(0).Columns(a).Header.VisiblePosition = x
                    Catch ex As Exception
                    End Try
                Catch ex As Exception
                End Try
            Next x
        Catch ex As Exception
            Call WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' OK button; all commit logic lives in masterok.
    ''' </summary>
    Private Sub btnok_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok.Click
        Try
            masterok()
        Catch ex As Exception
            Call WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Cancel button; delegates to mastercancel.
    ''' </summary>
    Private Sub btncancel_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        Try
            mastercancel()
        Catch ex As Exception
            Call WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the other list's selection whenever this list's selection changes means at most one
    ''' list holds a selection. Show and Hide then act only on the list the user touched last.
    ''' </summary>
    Private Sub lsthide_ItemSelectionChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles lsthide.ItemSelectionChanged
        Try
            lstvisible.SelectedItems.Clear()
        Catch ex As Exception
            Call WriteToErrorLog(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of the handler above: selecting a visible item drops any selection in lsthide.
    ''' </summary>
    Private Sub lstvisible_ItemSelectionChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles lstvisible.ItemSelectionChanged
        Try
            lsthide.SelectedItems.Clear()
        Catch ex As Exception
            Call WriteToErrorLog(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens SNMPCredForm as a modal dialog from this one. This handler itself changes nothing
    ''' here, whichever result the dialog returns.
    ''' </summary>
    Private Sub UltraButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        Dim snmpform As New SNMPCredForm
        Dim dialoger = snmpform.ShowDialog()
        If dialoger = Windows.Forms.DialogResult.OK Then

        End If

    End Sub
End Class
