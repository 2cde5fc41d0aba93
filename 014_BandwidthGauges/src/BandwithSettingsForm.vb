''' <summary>
''' The program settings: how often the gauges poll (My.Settings.Gaugefreq, seconds) and whether SNMP
''' version 3 sets are used when reading interface speeds (My.Settings.SNMPDiscover).
''' </summary>
Public Class BandwithSettingsForm

    Private Sub BandwithSettingsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = MainForm.Icon
            numGaugefreq.Value = Math.Max(numGaugefreq.Minimum, Math.Min(numGaugefreq.Maximum, My.Settings.Gaugefreq))
            chkSNMPDiscover.Checked = My.Settings.SNMPDiscover
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            My.Settings.Gaugefreq = CInt(numGaugefreq.Value)
            My.Settings.SNMPDiscover = chkSNMPDiscover.Checked
            My.Settings.Save()
            LoggingForm.LogData("Settings saved: gauge frequency " & My.Settings.Gaugefreq & " s")
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
End Class
