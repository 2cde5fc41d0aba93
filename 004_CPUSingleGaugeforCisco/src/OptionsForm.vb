''' <summary>
''' Options dialog for the CPU warning threshold, the warning flag and the send-to-tray flag. On
''' load it copies the current values from MainForm into the controls. The threshold can then be set
''' by clicking the gauge, dragging the scroll bar or typing, and txtWarn_ValueChanged keeps all
''' three in step and clamps the value to 1 through the axis end. OK writes the values back to
''' MainForm and My.Settings and saves them; the other button closes without saving.
''' </summary>
Public Class OptionsForm
    Public WarnAt As Integer
    ''' <summary>
    ''' Stays False while Load fills the controls so txtWarn_ValueChanged ignores those writes; if
    ''' Load throws before the end, it stays False and typed values never sync.
    ''' </summary>
    Private zzformloaded As Boolean = False
    Private Sub OptionsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            Me.Icon = MainForm.Icon
            zzformloaded = False
            WarnAt = MainForm.WarnAt
            chkWarnME.Checked = MainForm.WarnMe
            chkSendTotray.Checked = MainForm.Minimizeme

            Dim axwl As Infragistics.UltraGauge.Resources.NumericAxis
            'Warning Gauge
            Dim linear_wgauge As Infragistics.UltraGauge.Resources.LinearGauge = warnGauge.Gauges(0)
            axwl = linear_wgauge.Scales(4).Axis
            axwl.StartValue = 0
            axwl.EndValue = 100
            warNScroll.Minimum = 0
            warNScroll.Maximum = 109
            axwl.TickmarkInterval = 50
            ' Marker 0 on scale 4 is the same marker the mouse and text handlers move.
            Dim warnMarker As Infragistics.UltraGauge.Resources.LinearGaugeMarker = linear_wgauge.Scales(4).Markers(0)
            txtWarn.Text = WarnAt
            warNScroll.Value = WarnAt
            warnMarker.Value = WarnAt
            zzformloaded = True
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub warnGauge_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles warnGauge.MouseDown
        Try
            Dim ax As Infragistics.UltraGauge.Resources.NumericAxis
            'Warning Gauge
            Dim linear_gauge As Infragistics.UltraGauge.Resources.LinearGauge = warnGauge.Gauges(0)
            ax = linear_gauge.Scales(4).Axis
            Dim pointMarker As Infragistics.UltraGauge.Resources.LinearGaugeMarker = linear_gauge.Scales(4).Markers(0)
            ' The gauge has an 11% margin on each side. For example, with Width 500 the start is
            ' 55, the usable span is 390, and a click at X=250 gives (195)*(100/390)=50.
            Dim pointBeginPosition As Integer = Int(warnGauge.Width * 0.11)
            Dim pValue As Integer = Int((e.X - pointBeginPosition) * (ax.EndValue / (warnGauge.Width - (pointBeginPosition * 2))))
            ' Clicks in the left margin become 1 and clicks past the right margin become EndValue,
            ' so the marker stays on the axis.
            If pValue <= 0 Then
                pValue = 1
            End If
            If pValue > ax.EndValue Then
                pValue = ax.EndValue
            End If
            pointMarker.Value = pValue
            ' The marker and the text are set here; WarnAt only changes inside
            ' txtWarn_ValueChanged.
            txtWarn.Text = pValue
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub txtWarn_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtWarn.ValueChanged
        Try
            If zzformloaded = False Then Return
            ' WarnAt takes the text before it is clamped; the clamped text is written back below.
            WarnAt = txtWarn.Text
            Dim ax As Infragistics.UltraGauge.Resources.NumericAxis
            Dim linear_gauge As Infragistics.UltraGauge.Resources.LinearGauge
            Dim pointMarker As Infragistics.UltraGauge.Resources.LinearGaugeMarker
            Dim pValue As String = txtWarn.Text
            'Warning Gauge
            linear_gauge = warnGauge.Gauges(0)
            ax = linear_gauge.Scales(4).Axis
            pointMarker = linear_gauge.Scales(4).Markers(0)
            ' Val returns 0 for text that is not numeric, so such input becomes "1".
            If Val(pValue) <= 0 Then
                pValue = "1"
            End If
            If Val(pValue) > ax.EndValue Then
                ' Str puts a leading space before positive numbers, so the text becomes " 100"
                ' when EndValue is 100.
                pValue = Str(ax.EndValue)
            End If
            txtWarn.Text = pValue
            pointMarker.Value = pValue
            warNScroll.Value = pValue
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub warNScroll_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles warNScroll.Scroll
        Try
            ' The scroll value goes through the text box, which performs the clamping and marker
            ' update.
            txtWarn.Text = warNScroll.Value
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        Try
            MainForm.WarnAt = WarnAt
            MainForm.Minimizeme = chkSendTotray.Checked
            MainForm.WarnMe = chkWarnME.Checked
            ' warned is set to match the checkbox.
            MainForm.warned = chkWarnME.Checked
            My.Settings.warnat = WarnAt
            My.Settings.warnme = chkWarnME.Checked
            My.Settings.sendtotray = chkSendTotray.Checked
            ' Without Save, the settings would last only for this session.
            My.Settings.Save()
            Me.Close()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    ''' <summary>
    ''' Closes without copying anything to MainForm or My.Settings, so changes are discarded.
    ''' </summary>
    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton2.Click
        Try
            Me.Close()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
End Class
