' Edits three numeric settings (CPUFreq, CPUWarnValue and SNMPTimeout), plus an SNMP OID choice
' and two check boxes. Each numeric setting is shown three ways: a linear gauge marker, a text
' editor and a scroll bar. Load copies My.Settings into every control while the FormLoad flag
' silences the change handlers, then clears the flag. After that, a gauge click or a scroll writes
' the value into the editor, and the editor's change handler clamps it and mirrors it onto the
' marker and scroll bar. Only OK writes the controls back to My.Settings and saves them.
Imports Infragistics.Win.UltraWinGauge
Public Class RouterCPUSettingsForm

    ''' <summary>
    ''' True while the form fills its controls from settings. Every handler exits early while it is
    ''' set, so Text and Value assignments made in code are not clamped or echoed between controls.
    ''' It is cleared only at the end of a load that raised no exception.
    ''' </summary>
    Private FormLoad As Boolean = True

    Private Sub MonitorSettingsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = MainForm.Icon
            FormLoad = True
            gaugeLoad()
            chkRemember.Checked = My.Settings.CheckRemem
            chkWarn.Checked = My.Settings.chkWarn
            ' Each radio button stands for one fixed OID string, and btnOK_Click writes the same
            ' three strings back, so the two lists must stay identical. A saved OID that matches
            ' none of them leaves every radio button unchecked.
            Select Case My.Settings.SNMPOID
                Case "1.3.6.1.4.1.9.2.1.57"
                    rdb1min.Checked = True
                Case "1.3.6.1.4.1.9.2.1.58"
                    rdb5min.Checked = True
                Case "1.3.6.1.4.1.9.2.1.56"
                    rdbReal.Checked = True
            End Select
            FormLoad = False
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Gives each gauge's scale at index 4 a fixed axis from 0 to its end, then loads the saved
    ''' value into the matching editor, scroll bar and marker. The three blocks differ only in their
    ''' controls, the axis end (100, 120, 120) and the tick spacing.
    ''' </summary>
    Public Sub gaugeLoad()
        Try
            ' The layout must have a LinearGauge at index 0 with at least five scales, the fifth
            ' holding a NumericAxis and a marker. Otherwise the cast or the index throws and the
            ' rest of the load is skipped.
            Dim TempGauge = CType(GaugeCPUFrequency.Gauges(0), Infragistics.UltraGauge.Resources.LinearGauge)
            Dim TempAxis = CType(TempGauge.Scales(4).Axis, Infragistics.UltraGauge.Resources.NumericAxis)
            TempAxis.StartValue = 0
            TempAxis.EndValue = 100
            ScrollCPUFreq.Minimum = 0
            ' The scroll ceiling sits 9 above the axis end, here and in the two blocks below.
            ' Typed values are still clamped to the axis end by textValueChanged.
            ScrollCPUFreq.Maximum = 109
            TempAxis.TickmarkInterval = 20
            txtCPUFreq.Text = My.Settings.CPUFreq
            ScrollCPUFreq.Value = My.Settings.CPUFreq
            Dim Marker = TempGauge.Scales(4).Markers(0)
            Marker.Value = My.Settings.CPUFreq

            TempGauge = CType(GaugeCPUReaches.Gauges(0), Infragistics.UltraGauge.Resources.LinearGauge)
            TempAxis = CType(TempGauge.Scales(4).Axis, Infragistics.UltraGauge.Resources.NumericAxis)
            TempAxis.StartValue = 0
            TempAxis.EndValue = 120
            ScrollCPUReaches.Minimum = 0
            ScrollCPUReaches.Maximum = 129
            TempAxis.TickmarkInterval = 30
            txtCPUReaches.Text = My.Settings.CPUWarnValue
            ScrollCPUReaches.Value = My.Settings.CPUWarnValue
            Marker = TempGauge.Scales(4).Markers(0)
            Marker.Value = My.Settings.CPUWarnValue

            TempGauge = CType(GaugeSNMPTimeout.Gauges(0), Infragistics.UltraGauge.Resources.LinearGauge)
            TempAxis = CType(TempGauge.Scales(4).Axis, Infragistics.UltraGauge.Resources.NumericAxis)
            TempAxis.StartValue = 0
            TempAxis.EndValue = 120
            ScrollSNMPTimeout.Minimum = 0
            ScrollSNMPTimeout.Maximum = 129
            TempAxis.TickmarkInterval = 30
            txtSNMPTimeout.Text = My.Settings.SNMPTimeout
            ScrollSNMPTimeout.Value = My.Settings.SNMPTimeout
            Marker = TempGauge.Scales(4).Markers(0)
            Marker.Value = My.Settings.SNMPTimeout
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Converts the click's X pixel to an axis value, treating 11% of the control width on each
    ''' side as margin outside the scale. For example, with Width 200 and EndValue 100: x = 22, the
    ''' usable width is 156, and a click at X 100 gives Int(78 * 100 / 156) = 50.
    ''' </summary>
    Public Sub GaugeMouseDown(ByVal TempGauge As UltraGauge, ByVal TemptextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            If FormLoad Then Exit Sub
            Dim TempGauge1 = CType(TempGauge.Gauges(0), Infragistics.UltraGauge.Resources.LinearGauge)
            Dim TempAxis = CType(TempGauge1.Scales(4).Axis, Infragistics.UltraGauge.Resources.NumericAxis)
            Dim Marker = TempGauge1.Scales(4).Markers(0)

            Dim x As Integer = Int(TempGauge.Width * 0.11)
            Dim tempcpufreq As Integer = (Int((e.X - x) * (TempAxis.EndValue / (TempGauge.Width - (x * 2)))))
            ' A click in the left margin gives zero or less and becomes 1; a click in the right
            ' margin is capped at the axis end. This matches the range textValueChanged enforces.
            If tempcpufreq <= 0 Then tempcpufreq = 1
            If tempcpufreq > TempAxis.EndValue Then tempcpufreq = TempAxis.EndValue
            Marker.Value = tempcpufreq
            ' The scroll bar is not set here; it follows only when the editor's ValueChanged
            ' handler passes the new text through textValueChanged.
            TemptextBox.Text = tempcpufreq
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Normalises the typed text and mirrors it onto the marker and scroll bar. Val reads only a
    ''' leading number, so empty or non-numeric text counts as 0 and becomes "1". Text above the
    ''' axis end, such as 150 on a 0 to 120 axis, becomes Str(120), which carries a leading space.
    ''' </summary>
    Public Sub textValueChanged(ByVal TempGauge As UltraGauge, ByVal TemptextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor, ByVal scroll As Infragistics.Win.UltraWinScrollBar.UltraScrollBar)
        Try
            If FormLoad Then Exit Sub
            Dim st As String = TemptextBox.Text
            Dim TempGauge1 = CType(TempGauge.Gauges(0), Infragistics.UltraGauge.Resources.LinearGauge)
            Dim TempAxis = CType(TempGauge1.Scales(4).Axis, Infragistics.UltraGauge.Resources.NumericAxis)
            Dim Marker = TempGauge1.Scales(4).Markers(0)

            If Val(st) <= 0 Then st = "1"
            If Val(st) > TempAxis.EndValue Then st = Str(TempAxis.EndValue)
            ' Writing Text back can raise ValueChanged again, but the second pass finds the value
            ' already in range and leaves it unchanged, so the repeat stops there.
            TemptextBox.Text = st
            ' Marker.Value and scroll.Value receive the string through implicit conversion. Text
            ' such as "12abc" passes the Val checks as 12 but does not convert, so it throws and
            ' is logged by the catch.
            Marker.Value = st
            scroll.Value = st
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the scroll position into the editor; the marker moves only if that editor's change
    ''' handler calls textValueChanged.
    ''' </summary>
    Public Sub Scroll_Scroll(ByVal TemptextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor, ByVal scroll As Infragistics.Win.UltraWinScrollBar.UltraScrollBar)
        Try
            If FormLoad Then Exit Sub
            TemptextBox.Text = scroll.Value
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Writes every control back into My.Settings and saves. If no radio button is checked, the
    ''' stored OID is left unchanged. The three text values are assigned through implicit
    ''' conversion, so a failed conversion skips Save and Close and leaves the form open.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            If rdb1min.Checked Then
                My.Settings.SNMPOID = "1.3.6.1.4.1.9.2.1.57"
            ElseIf rdb5min.Checked Then
                My.Settings.SNMPOID = "1.3.6.1.4.1.9.2.1.58"
            ElseIf rdbReal.Checked Then
                My.Settings.SNMPOID = "1.3.6.1.4.1.9.2.1.56"
            End If
            My.Settings.chkWarn = chkWarn.Checked
            My.Settings.CheckRemem = chkRemember.Checked
            My.Settings.SNMPTimeout = txtSNMPTimeout.Text
            My.Settings.CPUFreq = txtCPUFreq.Text
            My.Settings.CPUWarnValue = txtCPUReaches.Text
            My.Settings.Save()
            Me.Close()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' The three gauge handlers differ only in which gauge and editor they hand to GaugeMouseDown.
    ''' </summary>
    Private Sub GaugeCPUFrequency_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GaugeCPUFrequency.MouseDown
        Try
            If FormLoad Then Exit Sub
            GaugeMouseDown(GaugeCPUFrequency, txtCPUFreq, e)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub GaugeCPUReaches_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GaugeCPUReaches.MouseDown
        Try
            If FormLoad Then Exit Sub
            GaugeMouseDown(GaugeCPUReaches, txtCPUReaches, e)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub GaugeSNMPTimeout_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GaugeSNMPTimeout.MouseDown
        Try
            If FormLoad Then Exit Sub
            GaugeMouseDown(GaugeSNMPTimeout, txtSNMPTimeout, e)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub txtCPUFreq_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCPUFreq.ValueChanged
        Try
            If FormLoad Then Exit Sub
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' This handler and the next pass their own editor, gauge and scroll bar to textValueChanged.
    ''' </summary>
    Private Sub txtCPUReaches_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCPUReaches.ValueChanged
        Try
            If FormLoad Then Exit Sub
            textValueChanged(GaugeCPUReaches, txtCPUReaches, ScrollCPUReaches)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub txtSNMPTimeout_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSNMPTimeout.ValueChanged
        Try
            If FormLoad Then Exit Sub
            textValueChanged(GaugeSNMPTimeout, txtSNMPTimeout, ScrollSNMPTimeout)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' The three scroll handlers each pair a scroll bar with its own editor in Scroll_Scroll.
    ''' </summary>
    Private Sub ScrollCPUFreq_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles ScrollCPUFreq.Scroll
        Try
            If FormLoad Then Exit Sub
            Scroll_Scroll(txtCPUFreq, ScrollCPUFreq)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub ScrollCPUReaches_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles ScrollCPUReaches.Scroll
        Try
            If FormLoad Then Exit Sub
            Scroll_Scroll(txtCPUReaches, ScrollCPUReaches)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub ScrollSNMPTimeout_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles ScrollSNMPTimeout.Scroll
        Try
            If FormLoad Then Exit Sub
            Scroll_Scroll(txtSNMPTimeout, ScrollSNMPTimeout)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Closes without writing to My.Settings, so edits made in the form are discarded.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            Me.Close()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
End Class
