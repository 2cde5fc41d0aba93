' Edits the router monitor's polling settings: four numeric values, each shown three ways as a
' linear gauge marker, a text box and a scroll bar, plus several alert check boxes. Load fills
' every control from My.Settings while the FormLoad flag is set, then clears the flag so the event
' handlers start reacting. The per-control gauge, text and scroll handlers only pass their own
' controls to three shared helpers. A gauge click computes a value and writes the text box, a
' scroll writes the text box, and a text change clamps the value and pushes it to the marker and
' scroll bar. OK copies the controls back into My.Settings and saves them.
Imports Infragistics.UltraGauge.Resources
Imports Infragistics.Win

Public Class MonitorSettingsForm

    ''' <summary>
    ''' Starts True, so events raised while the controls are created, before Load runs, are ignored
    ''' by every handler and helper that checks it.
    ''' </summary>
    Private FormLoad As Boolean = True
    Private Sub MonitorSettingsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = MainForm.Icon
            ' Set again before filling controls so the assignments below do not run back through
            ' the ValueChanged, Scroll and CheckedChanged handlers. If anything throws before the
            ' last line, the flag stays True and those handlers remain inactive.
            FormLoad = True
            gaugeLoad()
            ' The desktop-note option lives on MainForm's check box rather than on this form, and
            ' btnOK_Click reads it back from there.
            MainForm.chkDesktopNote.Checked = My.Settings.chkDesktop
            Me.chkSound.Checked = My.Settings.sound
            Me.chkAlert.Checked = My.Settings.chkAlert
            Me.chkuseSNMP.Checked = My.Settings.chkSNMP
            Me.chkWarn.Checked = My.Settings.chkWarn
            FormLoad = False
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Sub gaugeLoad()

        Try
            Dim tempgauge As LinearGauge
            Dim tempaxis As NumericAxis
            Dim tempmarker As LinearGaugeMarker
            ' Each gauge block gives the axis a range, sizes the matching scroll bar, then writes
            ' the saved value to the text box, scroll bar and marker directly, because the
            ' clamping in textValueChanged is switched off during load.
            tempgauge = GaugeMonitorFrequency.Gauges(0)

            tempaxis = tempgauge.Scales(4).Axis
            tempaxis.StartValue = 0
            tempaxis.EndValue = 100
            ScrollMonFreq.Minimum = 0
            ScrollMonFreq.Maximum = 109
            ' 100 / 5 gives a tick every 20 on the 0 to 100 axis.
            tempaxis.TickmarkInterval = 100 / 5

            txtMonFreq.Text = My.Settings.MonFreq

            ScrollMonFreq.Value = My.Settings.MonFreq

            tempmarker = tempgauge.Scales(4).Markers(0)

            tempmarker.Value = My.Settings.MonFreq

            tempgauge = GaugeMonitorTimeout.Gauges(0)

            tempaxis = tempgauge.Scales(4).Axis
            tempaxis.StartValue = 0
            tempaxis.EndValue = 120
            ScrollMonitortimeout.Minimum = 0
            ScrollMonitortimeout.Maximum = 129
            ' 120 / 4 puts ticks at 0, 30, 60, 90 and 120.
            tempaxis.TickmarkInterval = 120 / 4

            txtMonitorTimout.Text = My.Settings.MonitorTimout

            ScrollMonitortimeout.Value = My.Settings.MonitorTimout

            tempmarker = tempgauge.Scales(4).Markers(0)

            tempmarker.Value = My.Settings.MonitorTimout

            tempgauge = GaugeSNMPTimeout.Gauges(0)

            tempaxis = tempgauge.Scales(4).Axis
            tempaxis.StartValue = 0
            tempaxis.EndValue = 120
            ScrollSNMPTimeout.Minimum = 0
            ScrollSNMPTimeout.Maximum = 129
            tempaxis.TickmarkInterval = 120 / 4

            txtSNMPTimeout.Text = My.Settings.SNMPTimeOut

            ScrollSNMPTimeout.Value = My.Settings.SNMPTimeOut

            tempmarker = tempgauge.Scales(4).Markers(0)

            tempmarker.Value = My.Settings.SNMPTimeOut

            tempgauge = GaugeMonitorAttempts.Gauges(0)

            tempaxis = tempgauge.Scales(4).Axis
            tempaxis.StartValue = 0
            tempaxis.EndValue = 100
            ScrollMonAttempts.Minimum = 0
            ScrollMonAttempts.Maximum = 109
            tempaxis.TickmarkInterval = 100 / 5

            txtMonAttempts.Text = My.Settings.MonitorAttempts

            ScrollMonAttempts.Value = My.Settings.MonitorAttempts

            tempmarker = tempgauge.Scales(4).Markers(0)

            tempmarker.Value = My.Settings.MonitorAttempts

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Turns a click position on a gauge into a value. A margin of 11 percent of the control width
    ''' is taken off each side, and the remaining width is scaled to 0..EndValue. The result goes to
    ''' the marker and the text box.
    ''' </summary>
    Sub GaugeMouseDown(ByVal TempGauge As UltraWinGauge.UltraGauge, ByVal TemptextBox As UltraWinEditors.UltraTextEditor, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            If FormLoad Then Exit Sub
            Dim tempScale As LinearGauge = TempGauge.Gauges(0)
            Dim axis As NumericAxis = tempScale.Scales(4).Axis
            Dim tempRange As LinearGaugeMarker = tempScale.Scales(4).Markers(0)
            Dim sb As Integer = Int(TempGauge.Width * (11 / 100))
            ' Example: a width of 500 gives sb = 55, so a click at X = 250 gives (250 - 55) * (100
            ' / 390) = 50 on a 0 to 100 axis. Clicks inside the left margin give a negative
            ' result.
            Dim sv As Integer = Int((e.X - sb) * (axis.EndValue / (TempGauge.Width - (sb * 2))))

            ' Clamped to 1..EndValue, so a click left of the scale reads 1 and a click past the
            ' right end reads the axis maximum.
            If sv <= 0 Then sv = 1
            If sv > axis.EndValue Then sv = axis.EndValue
            tempRange.Value = sv
            TemptextBox.Text = sv


        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Checks whatever is typed into one text box and mirrors it to that gauge's marker and scroll
    ''' bar. The text is clamped and replaced first, because the last two assignments need a number.
    ''' </summary>
    Sub textValueChanged(ByVal TempGauge As UltraWinGauge.UltraGauge, ByVal TemptextBox As UltraWinEditors.UltraTextEditor, ByVal scroll As UltraWinScrollBar.UltraScrollBar)
        Try
            If FormLoad Then Exit Sub
            Dim sv As String = TemptextBox.Text
            Dim tempScale As LinearGauge = TempGauge.Gauges(0)
            Dim axis As NumericAxis = tempScale.Scales(4).Axis
            Dim tempRange As LinearGaugeMarker = tempScale.Scales(4).Markers(0)
            ' Zero, negative, empty or non-numeric text (Val gives 0) becomes "1".
            If Val(sv) <= 0 Then
                sv = "1"
            End If
            ' Above the axis maximum the text becomes Str(EndValue), which carries a leading space
            ' for positive numbers; typing 250 into a timeout box gives " 120".
            If Val(sv) > axis.EndValue Then
                sv = Str(axis.EndValue)
            End If
            ' Text that starts with a number and has trailing characters, such as "45ab", passes
            ' both checks above and is cut to its integer part, "45".
            If Not IsNumeric(sv) Then
                sv = CStr(Int(Val(sv)))
            End If
            TemptextBox.Text = sv
            ' sv is converted to a number implicitly for the marker and the scroll bar.
            tempRange.Value = sv
            scroll.Value = sv

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' The scroll bar only rewrites the text box; the marker moves when the text box's ValueChanged
    ''' handler runs textValueChanged.
    ''' </summary>
    Sub Scroll_Scroll(ByVal TemptextBox As UltraWinEditors.UltraTextEditor, ByVal scroll As UltraWinScrollBar.UltraScrollBar)
        Try
            If FormLoad Then Exit Sub
            TemptextBox.Text = scroll.Value
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' The four gauge handlers differ only in which gauge and text box they pass to GaugeMouseDown.
    ''' </summary>
    Private Sub GaugeMonitorAttempts_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GaugeMonitorAttempts.MouseDown
        Try
            If FormLoad Then Exit Sub
            GaugeMouseDown(GaugeMonitorAttempts, txtMonAttempts, e)
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub GaugeMonitorFrequency_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GaugeMonitorFrequency.MouseDown
        Try
            If FormLoad Then Exit Sub
            GaugeMouseDown(GaugeMonitorFrequency, txtMonFreq, e)
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub GaugeMonitorTimeout_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GaugeMonitorTimeout.MouseDown
        Try
            If FormLoad Then Exit Sub
            GaugeMouseDown(GaugeMonitorTimeout, txtMonitorTimout, e)
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub GaugeSNMPTimeout_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GaugeSNMPTimeout.MouseDown
        Try
            If FormLoad Then Exit Sub
            GaugeMouseDown(GaugeSNMPTimeout, txtSNMPTimeout, e)
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' The four text handlers differ only in which gauge, text box and scroll bar they pass to
    ''' textValueChanged.
    ''' </summary>
    Private Sub txtMonAttempts_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMonAttempts.ValueChanged
        Try
            If FormLoad Then Exit Sub
            textValueChanged(GaugeMonitorAttempts, txtMonAttempts, ScrollMonAttempts)
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub txtMonFreq_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMonFreq.ValueChanged
        Try
            If FormLoad Then Exit Sub
            textValueChanged(GaugeMonitorFrequency, txtMonFreq, ScrollMonFreq)
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub txtMonitorTimout_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMonitorTimout.ValueChanged
        Try
            If FormLoad Then Exit Sub
            textValueChanged(GaugeMonitorTimeout, txtMonitorTimout, ScrollMonitortimeout)
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub txtSNMPTimeout_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSNMPTimeout.ValueChanged
        Try
            If FormLoad Then Exit Sub
            textValueChanged(GaugeSNMPTimeout, txtSNMPTimeout, ScrollSNMPTimeout)
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' The four scroll handlers differ only in which text box and scroll bar they pass to
    ''' Scroll_Scroll.
    ''' </summary>
    Private Sub ScrollMonAttempts_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles ScrollMonAttempts.Scroll
        Try
            If FormLoad Then Exit Sub
            Scroll_Scroll(txtMonAttempts, ScrollMonAttempts)
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub ScrollMonFreq_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles ScrollMonFreq.Scroll
        Try
            If FormLoad Then Exit Sub
            Scroll_Scroll(txtMonFreq, ScrollMonFreq)
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Errors raised here are caught and logged inside Scroll_Scroll.
    ''' </summary>
    Private Sub ScrollSNMPTimeout_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles ScrollSNMPTimeout.Scroll
        If FormLoad Then Exit Sub
        Scroll_Scroll(txtSNMPTimeout, ScrollSNMPTimeout)
    End Sub

    Private Sub ScrollMonitortimeout_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles ScrollMonitortimeout.Scroll
        If FormLoad Then Exit Sub
        Scroll_Scroll(txtMonitorTimout, ScrollMonitortimeout)
    End Sub

    ''' <summary>
    ''' Copies the check boxes and the four numeric boxes into My.Settings and saves them. chkSound
    ''' is not copied here because its own handler updates that setting as soon as it changes, and
    ''' the Save call below writes it out with the rest.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            My.Settings.chkAlert = chkAlert.Checked
            My.Settings.chkSNMP = chkuseSNMP.Checked
            My.Settings.chkWarn = chkWarn.Checked
            My.Settings.chkDesktop = MainForm.chkDesktopNote.Checked
            ' Val reads only the leading number in each box, so trailing letters do not stop the
            ' save.
            My.Settings.MonFreq = CInt(Val(txtMonFreq.Text.ToString))
            My.Settings.MonitorAttempts = CInt(Val(txtMonAttempts.Text.ToString))
            My.Settings.MonitorTimout = CInt(Val(txtMonitorTimout.Text.ToString))
            My.Settings.SNMPTimeOut = CInt(Val(txtSNMPTimeout.Text.ToString))
            My.Settings.Save()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub chkAlert_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAlert.CheckedChanged
        Try
            If FormLoad Then Exit Sub
            ' Turning alerts off also turns warnings off, so a warning cannot stay enabled without
            ' alerts. Turning alerts on leaves chkWarn as it is.
            If Not Me.chkAlert.Checked Then
                chkWarn.Checked = False
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs without the FormLoad check, so the assignment in Load writes the same value straight
    ''' back. A click changes the setting in memory at once, but it is written to disk only by
    ''' My.Settings.Save in btnOK_Click.
    ''' </summary>
    Private Sub chkSound_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSound.CheckedChanged
        If chkSound.Checked Then
            My.Settings.sound = True
        Else
            My.Settings.sound = False
        End If
    End Sub
End Class
