' Keeps the InnerPacketDelay, NumPings and PacketSize settings in step across a text editor, a
' scroll bar and a linear gauge needle, and starts or stops proxy pings. Moving a scroll bar
' changes its text box. The text change saves the setting and calls textValueChanged, which clamps
' the value and pushes it to the needle and the scroll bar. Every handler except the ping button
' does nothing while formload is True, and Load clears it only after restoring settings and
' building the gauges. resetPrxyPingbtn lets another thread relabel the ping button through
' Invoke.
Imports System.Runtime.InteropServices.Marshal
Imports System.Threading.Thread
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGauge
Imports Infragistics.UltraGauge.Resources
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinScrollBar
Imports System.Net.Dns
Imports Infragistics.Win.Misc

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Clamps the text to the range from scroll.Minimum to the gauge axis EndValue, then writes
    ''' that one value to the text box, to the needle on scale 4 of the first gauge, and to the
    ''' scroll bar. Val reads non-numeric or empty text as 0. With Minimum 1 and EndValue 100, "abc"
    ''' becomes 1 and "250" becomes 100.
    ''' </summary>
    Public Sub textValueChanged(ByVal TempGauge As UltraGauge, ByVal TemptextBox As UltraTextEditor, ByVal scroll As UltraScrollBar)
        Try

            If formload = True Then Exit Sub

            Dim TextBoxValue As String
            Dim linearGauge As LinearGauge
            Dim needleMarker As LinearGaugeMarker
            Dim numericAxis As NumericAxis

            TextBoxValue = TemptextBox.Text

            linearGauge = TempGauge.Gauges(0)
            numericAxis = CType(linearGauge.Scales(4), GaugeScale).Axis

            needleMarker = linearGauge.Scales(4).Markers(0)

            If Val(TextBoxValue) <= scroll.Minimum Then
                TextBoxValue = scroll.Minimum
            End If

            If Val(TextBoxValue) > numericAxis.EndValue Then
                TextBoxValue = Str(numericAxis.EndValue)
            End If
            ' When the clamped text differs from what was typed, writing it back raises the box's
            ' ValueChanged again, and that second pass saves the clamped value.
            TemptextBox.Text = TextBoxValue
            needleMarker.Value = TextBoxValue
            scroll.Value = TextBoxValue
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Only copies the scroll position into the text box. The box's ValueChanged handler then saves
    ''' the setting and moves the needle through textValueChanged.
    ''' </summary>
    Public Sub Scroll_Scroll(ByVal TemptextBox As UltraTextEditor, ByVal scroll As UltraScrollBar)
        Try

            If formload = True Then Exit Sub
            TemptextBox.Text = scroll.Value
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' The addresses are saved first. If saving throws, the catch logs the error and
    ''' FormClosingCode is skipped.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            My.Settings.ProxyIP = txtproxyIP.Text
            My.Settings.DestIP = txtdesthost.Text
            My.Settings.Save()

            FormClosingCode()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try


    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try


            txtproxyIP.Text = My.Settings.ProxyIP
            txtdesthost.Text = My.Settings.DestIP

            ' CredRowIndex keeps the row index returned with the default credential so other code
            ' in the form can use it.
            Dim credinfo As SNMPLoadSaveModule.loadsnmpinfo
            credinfo = LoadDefaultSNMP()
            CredRowIndex = credinfo.Rowindex

            ' The & is doubled so that a control which treats a single & as a mnemonic prefix
            ' shows it literally.
            txtsnmpcred.Text = Replace(credinfo.ztype, "&", "&&")

            loadgauge()
            ' Cleared last, so handlers fired while the controls and gauges are being filled stay
            ' inert. If anything above throws, the flag is not cleared here.
            formload = False
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub


    Private Sub GaugeInnerDelay_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GaugeInnerDelay.MouseDown
        Try

            If formload = True Then Exit Sub


            ' Hands the gauge, its paired text box and the mouse position to GaugeMouseDown. The
            ' other two gauge handlers do the same with their own pairs.
            GaugeMouseDown(GaugeInnerDelay, txtInnerDelay, e)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub GaugeNumPings_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GaugeNumPings.MouseDown
        Try

            If formload = True Then Exit Sub
            GaugeMouseDown(GaugeNumPings, txtNumPings, e)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub


    Private Sub GaugePAcketSize_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GaugePAcketSize.MouseDown
        Try

            If formload = True Then Exit Sub
            GaugeMouseDown(GaugePAcketSize, txtPAcketSize, e)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub txtInnerDelay_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInnerDelay.ValueChanged
        Try
            If formload = True Then Exit Sub
            ' The text is stored as typed, before textValueChanged clamps it.
            My.Settings.InnerPacketDelay = txtInnerDelay.Text
            My.Settings.Save()

            textValueChanged(GaugeInnerDelay, txtInnerDelay, scrollInnerDelay)


        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub txtNumPings_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumPings.ValueChanged
        Try
            If formload = True Then Exit Sub
            ' Same pattern as the delay box: save the raw text, then clamp and sync the gauge and
            ' scroll bar.
            My.Settings.NumPings = txtNumPings.Text
            My.Settings.Save()


            textValueChanged(GaugeNumPings, txtNumPings, scrollNumPings)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub


    Private Sub txtPAcketSize_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPAcketSize.ValueChanged
        Try
            If formload = True Then Exit Sub
            My.Settings.PacketSize = txtPAcketSize.Text
            My.Settings.Save()


            textValueChanged(GaugePAcketSize, txtPAcketSize, scrollPAcketSize)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub scrollInnerDelay_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles scrollInnerDelay.Scroll
        Try

            If formload = True Then Exit Sub
            ' Each scroll handler passes its own text box and scroll bar to the shared
            ' Scroll_Scroll.
            Scroll_Scroll(txtInnerDelay, scrollInnerDelay)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    Private Sub scrollNumPings_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles scrollNumPings.Scroll
        Try
            If formload = True Then Exit Sub
            Scroll_Scroll(txtNumPings, scrollNumPings)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub scrollPAcketSize_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles scrollPAcketSize.Scroll
        Try

            If formload = True Then Exit Sub
            Scroll_Scroll(txtPAcketSize, scrollPAcketSize)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles on doping. A start checks both addresses, relabels the button, sets the flag and
    ''' calls doproxyping. A stop only clears the flag and restores the label.
    ''' </summary>
    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPing.Click

        ' Both addresses are checked before the toggle below, only when starting. The Stop
        ' action is not blocked by an invalid address.
        If doping = False AndAlso detectIPversion(txtproxyIP.Text) = AddressType.Invalid Then

            MessageBox.Show("The Proxy Router IP Address seems to be invalid, please verify the IP Address and try gain.", "Invalid IP Address", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If doping = False AndAlso detectIPversion(txtdesthost.Text) = AddressType.Invalid Then

            MessageBox.Show("The Target IP Address seems to be invalid, please verify the IP Address and try gain.", "Invalid IP Address", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Try
            If doping = False Then
                btnPing.Text = "Stop"
                ' doping is set before doproxyping runs, so that call already sees the flag as
                ' True.
                doping = True
                doproxyping()

            ElseIf doping = True Then
                doping = False
                btnPing.Text = "Ping"

            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    ''' <summary>
    ''' Its parameterless signature matches resetPrxyPingbtn, so it can be passed to Invoke.
    ''' </summary>
    Delegate Sub resetPrxyPingbtnCaller()
    Public Sub resetPrxyPingbtn()
        ' When called from a thread other than the UI thread, the method re-enters itself on the
        ' form's thread through Invoke, which blocks until the label is set. It changes only the
        ' text, not doping.
        If btnPing.InvokeRequired Then
            Dim d As New resetPrxyPingbtnCaller(AddressOf resetPrxyPingbtn)
            Me.Invoke(d, New Object() {})
        Else
            btnPing.Text = "Ping"
        End If

    End Sub

End Class
