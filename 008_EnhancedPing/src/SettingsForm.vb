''' <summary>
''' Loads the ping delay, timeout, four colors and a color-range style from My.Settings into the
''' dialog's controls, and on OK writes them back, saves them and has MainForm reapply them.
''' Exceptions in either step are logged through Errors.WriteToErrorLog.
''' </summary>
Public Class SettingsForm

    Dim formload As Boolean = True

    Private Sub SettingsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = MainForm.Icon
            txtpingdelay.Text = My.Settings.Pingdelay
            txtpingTimeout.Text() = My.Settings.timeout
            UltraColorPicker1.Color = My.Settings.color1
            UltraColorPicker2.Color = My.Settings.color2
            UltraColorPicker3.Color = My.Settings.BeginColor
            UltraColorPicker4.Color = My.Settings.EndColor


            ' Selects the combo item whose text equals the saved ModelStyle. If none matches, the
            ' selection is left unchanged.
            For i = 0 To cmbColorRange.Items.Count - 1
                If cmbColorRange.Items(i).ToString = My.Settings.ModelStyle Then
                    cmbColorRange.SelectedIndex = i
                End If
            Next

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub


    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            ' CInt throws on non-numeric text before any setting is assigned, so nothing is saved.
            ' Decimal text is rounded, so "12.6" is stored as "13".
            Dim delayValue As String = CStr(CInt(txtpingdelay.Text))
            ' If no item is selected, SelectedIndex is -1 and this throws before anything is
            ' saved.
            Dim styleValue As String = cmbColorRange.Items(cmbColorRange.SelectedIndex).ToString()
            My.Settings.timeout = txtpingTimeout.Text
            My.Settings.Pingdelay = delayValue
            My.Settings.color1 = UltraColorPicker1.Color
            My.Settings.color2 = UltraColorPicker2.Color
            My.Settings.BeginColor = UltraColorPicker3.Color
            My.Settings.EndColor = UltraColorPicker4.Color
            My.Settings.ModelStyle = styleValue
            ' Settings are saved before applySettings runs, so MainForm sees the new values.
            My.Settings.Save()
            MainForm.applySettings()
            ' Only reached when no exception occurred, so a failed save keeps the dialog open when
            ' it is shown modally.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
