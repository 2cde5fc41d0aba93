''' <summary>
''' The wizard's last page: picks the gauge style (a preset GaugePrests\RouterCPULoadGauge&lt;N&gt;.xml)
''' and, on Finish, creates the monitor for the device, interface and speeds chosen on the pages before.
''' </summary>
Public Class SelectGaugeForm
    Private Const PresetPath As String = ".\GaugePrests\RouterCPULoadGauge"

    Private Sub SelectGaugeForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = MainForm.Icon
            lsbxGauges.Items.Clear()
            Dim n As Integer = 1
            Do While IO.File.Exists(PresetPath & n & ".xml")
                lsbxGauges.Items.Add("Gauge style " & n)
                n += 1
            Loop
            If lsbxGauges.Items.Count > 0 Then lsbxGauges.SelectedIndex = 0
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub lsbxGauges_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsbxGauges.SelectedIndexChanged
        Try
            GaugePreview.LoadPreset(PresetPath & (lsbxGauges.SelectedIndex + 1) & ".xml", True)
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, False)
        End Try
    End Sub

    Private Sub btnFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinish.Click
        Try
            If lsbxGauges.SelectedIndex = -1 Then
                MessageBox.Show("Please select a gauge style.", "No Gauge Selected", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim info As New MainForm.ThreadInfo
            info.IPAdd = MainForm.txtRouterAdd.Text
            info.CredRowIndex = MainForm.RowIndex
            info.InterfaceName = InterfaceSpeedForm.IntDescr
            info.interfaceIfIndex = InterfaceSpeedForm.IntIndex
            info.IfspeedIN = CLng(InterfaceSpeedForm.txtInbound.Text)
            info.IFspeedOut = CLng(InterfaceSpeedForm.txtOutbound.Text)
            info.GaugeIndex = lsbxGauges.SelectedIndex + 1
            ' The key InterfaceSelectForm checks for an interface already monitored.
            info.RouterName_IPAdd = info.IPAdd & "-" & info.InterfaceName
            MainForm.ThreadCount += 1
            info.IdIndex = MainForm.ThreadCount
            MainForm.ThreadRun(info.IdIndex) = True
            MainForm.IPInterfaceCheck(info.IdIndex) = info.RouterName_IPAdd
            MainForm.MasterThreadInfoList(info.IdIndex) = info
            LoggingForm.LogData("Adding monitor for interface " & info.InterfaceName & " on " & info.IPAdd)
            MainForm.threadstart(info)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
End Class
