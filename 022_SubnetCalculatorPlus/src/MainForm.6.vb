' Keeps a linear gauge, a text editor and a scroll bar in step as one prefix-length picker, fills
' the mask and bit lists at startup, and starts classful subnet generation. A click on the gauge
' writes a value into the text box. The text box's ValueChanged then limits the value to a range
' and pushes it to the gauge marker and the scroll bar. Moving the scroll bar writes back into the
' text box. Each handler exits while the shared formload flag is True, and MainForm_Load clears
' that flag only after the lists and the gauge are built. ClassFull_generate picks a worker thread
' by the address's first octet and hands it a SubnetCalc.
Imports Infragistics.Win.UltraWinGauge
Imports Infragistics.Win.UltraWinCalcManager
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.UltraGauge.Resources
Imports System.Net
Imports System.Net.Sockets
Imports System.Data.SQLite

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Turns a click's X position into a value on scale 4's axis, leaving 11% of the gauge width as
    ''' dead space at each end. Example: width 200 gives dead space 22, and with EndValue 32 a click
    ''' at X=100 gives (100-22)*32/156 = 16. The result is held between 1 and EndValue.
    ''' </summary>
    Public Sub GaugeMouseDown(ByVal TempGauge As Infragistics.Win.UltraWinGauge.UltraGauge, ByVal TemptextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            If formload = True Then Exit Sub
            Dim lineargauge As LinearGauge
            lineargauge = TempGauge.Gauges(0)
            Dim axis As NumericAxis = lineargauge.Scales(4).Axis
            Dim marker As LinearGaugeMarker = lineargauge.Scales(4).Markers(0)

            Dim Deadspace As Integer
            Deadspace = Int(TempGauge.Width * 0.11)

            Dim NewValue As Integer = Int((e.X - Deadspace) * (axis.EndValue / (TempGauge.Width - (Deadspace * 2))))

            If NewValue <= 0 Then
                NewValue = 1
            End If

            If NewValue > axis.EndValue Then
                NewValue = axis.EndValue
            End If

            marker.Value = NewValue
            ' Setting the text raises the editor's ValueChanged, and that handler moves the scroll
            ' bar.
            TemptextBox.Text = NewValue

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message & " - Code 9988i ", ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    ''' <summary>
    ''' Limits the editor's text to 1..EndValue, then copies it to the marker and the scroll bar.
    ''' Text that is not a number has Val 0, so it becomes "1".
    ''' </summary>
    Public Sub textValueChanged(ByVal TempGauge As Infragistics.Win.UltraWinGauge.UltraGauge, ByVal TemptextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor, ByVal scroll As Infragistics.Win.UltraWinScrollBar.UltraScrollBar)
        Try
            If formload = True Then Exit Sub

            Dim lineargauge As LinearGauge
            Dim tempval As String = TemptextBox.Text
            lineargauge = TempGauge.Gauges(0)
            Dim axis As NumericAxis = lineargauge.Scales(4).Axis
            Dim marker As LinearGaugeMarker = lineargauge.Scales(4).Markers(0)

            If Val(tempval) <= 0 Then tempval = "1"
            If Val(tempval) > axis.EndValue Then tempval = Str(axis.EndValue)
            ' Handles text that starts with digits but is not fully numeric. For example, "12abc"
            ' has Val 12, so it is cut down to "12".
            If Not IsNumeric(tempval) Then tempval = CStr(Int(Val(tempval)))

            TemptextBox.Text = tempval
            marker.Value = tempval
            ' CInt rounds, so a text of "5.7" puts the scroll bar at 6.
            scroll.Value = CInt(tempval)

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message & " - Code 9tvc ", ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the scroll position into the text box, and its ValueChanged updates the gauge.
    ''' </summary>
    Public Sub Scroll_Scroll(ByVal TemptextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor, ByVal scroll As Infragistics.Win.UltraWinScrollBar.UltraScrollBar)

        Try
            If formload = True Then Exit Sub
            TemptextBox.Text = scroll.Value
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message & " - Code 9ss ", ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try


            ' Gives dt two columns: a subnet string and an integer value.
            dt.Columns.Add("Subnet", GetType(String))
            dt.Columns.Add("Value", GetType(Integer))

            cmbClassfulSubnetMask.Items.Clear()
            cmbClassfulHostBits.Items.Clear()
            cmbClassfulSubnetBits.Items.Clear()

            ' Host bits can be 0 to 32, so both ends of the range are listed.
            For i = 0 To 32
                cmbClassfulHostBits.Items.Add(i)
            Next

            ' Adds one mask for each prefix length from 1 to 32, so the item at index n is the
            ' mask for prefix n+1. The string is built as i ones followed by zeros and cut into
            ' four 8-character binary octets. For i=20 these are
            ' 11111111.11111111.11110000.00000000, which go to SubnetMastkResolve.
            For i = 1 To 32
                Dim test As String
                Dim mask As String = ""
                Dim octet1 As String = ""
                Dim octet2 As String = ""
                Dim octet3 As String = ""
                Dim octet4 As String = ""
                test = ""
                For x = 1 To i
                    test = test & "1"
                Next
                test = test & "00000000000000000000000000000000000000000000000"
                octet1 = Mid(test, 1, 8)
                octet2 = Mid(test, 9, 8)
                octet3 = Mid(test, 17, 8)
                octet4 = Mid(test, 25, 8)
                mask = SubnetMastkResolve(octet1 & "." & octet2 & "." & octet3 & "." & octet4)



                cmbClassfulSubnetMask.Items.Add(mask)

            Next
            ' The gauge is loaded while formload is still True, so gauge and text events are
            ' ignored until setup ends. The settings assigned after the flag is cleared do trigger
            ' the handlers.
            loadgauge()
            formload = False
            txtClassfuladdress.Text = My.Settings.LastIP
            txtSubnetMask.Text = My.Settings.lastmask

            cmbClassfulHostBits.Text = My.Settings.hostbits
            cmbClassfulSubnetBits.Text = My.Settings.subnetbits
            txtSubnetAddress.Text = My.Settings.LastIP
            IP6_ISP_TEXT.Text = My.Settings.ip6lastmask
            IP6_Num_subnet_bits.Text = My.Settings.ip6subnetbits
            IP6_assigned_network_address_txt.Text = My.Settings.LastIPv6
            ' The flag is set before Calculate_the_subnets_dordevan so the first calculation also
            ' generates subnets.
            generatsubnets = True
            Calculate_the_subnets_dordevan()


        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message & " - Code 9ml ", ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub GaugeMaskBits_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GaugeMaskBits.MouseDown
        Try
            If formload = True Then Exit Sub
            GaugeMouseDown(GaugeMaskBits, txtgaugemask, e)

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message & " - Code 9gmbmd ", ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub Scrollgaugemask_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles Scrollgaugemask.Scroll
        Try
            If formload = True Then Exit Sub
            txtgaugemask.Text = Scrollgaugemask.Value
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message & " - Code 9cat ", ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Limits the entered prefix length through textValueChanged first, then builds the matching
    ''' mask and selects it in the mask combo.
    ''' </summary>
    Private Sub txtgaugemask_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtgaugemask.ValueChanged
        Try
            If formload = True Then Exit Sub
            textValueChanged(GaugeMaskBits, txtgaugemask, Scrollgaugemask)
            ' Uses the text after textValueChanged has limited it, so the loop below runs between
            ' 1 and EndValue times.
            Dim marker As Integer = txtgaugemask.Text
            Dim mask As String = ""
            Dim octet1 As String = ""
            Dim octet2 As String = ""
            Dim octet3 As String = ""
            Dim octet4 As String = ""
            Dim test As String = ""
            For x = 1 To marker
                test = test & "1"
            Next
            ' The padding keeps the string at least 32 characters long, so all four Mid calls
            ' return full 8-character octets.
            test = test & "00000000000000000000000000000000000000"
            octet1 = Mid(test, 1, 8)
            octet2 = Mid(test, 9, 8)
            octet3 = Mid(test, 17, 8)
            octet4 = Mid(test, 25, 8)

            octet1 = Mid(octet1, 1, 8)
            octet2 = Mid(octet2, 1, 8)
            octet3 = Mid(octet3, 1, 8)
            octet4 = Mid(octet4, 1, 8)

            Dim tmpstring As String = octet1 & "." & octet2 & "." & octet3 & "." & octet4
            mask = SubnetMastkResolve(tmpstring)

            ' Searches the entries instead of working out an index. If no entry matches, the
            ' current selection stays. For prefix 24 the match is at index 23.
            For i = 0 To cmbClassfulSubnetMask.Items.Count - 1

                If cmbClassfulSubnetMask.Items(i).ToString = mask Then
                    cmbClassfulSubnetMask.SelectedIndex = i
                End If
            Next


        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message & " - Code 9tgvf ", ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub btnClassfulGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClassfulGenerate.Click
        Try

            ' Hides the generate button and shows UltraButton3 in its place before the subnets are
            ' calculated.
            UltraButton3.Visible = True
            btnClassfulGenerate.Visible = False
            generatsubnets = True
            Check_Input_Fields_To_Be_Valid()
            Calculate_the_subnets_dordevan()

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message & " - Code 977 ", ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Sub ClassFull_generate()
        Try

            UltraDatasource1.Rows.Clear()
            Dim SubnetMask As String
            Dim wholeipaddress As String
            Dim subnetbits As String
            Dim firstoctect As Integer


            SubnetMask = cmbClassfulSubnetMask.Text
            wholeipaddress = txtClassfuladdress.Text
            ' An address with fewer than four dot-separated parts throws here when indexed. The
            ' error goes to the Catch and is only logged, with no message shown.
            Dim splitstring2 As Array = Split(wholeipaddress, ".")
            For t = 0 To 3
                If splitstring2(t) = "" Then
                    MessageBox.Show("Please Enter a Valid IP Address", "InValid IP Address", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Next
            firstoctect = splitstring2(0)


            Check_Input_Fields_To_Be_Valid()
            subnetbits = cmbClassfulSubnetBits.Text

            ' The confirmation prompt appears only when the number of subnets (2 ^ subnet bits) exceeds 3000.
            If Not subnetbits = "N/A" Then
                ' Example: 12 subnet bits give 4096 and ask for confirmation, while 11 bits give
                ' 2048 and do not.
                If 2 ^ CDbl(subnetbits) > 3000 Then
                    If (MessageBox.Show("Are you Sure you want to Generate " & txtnumsubnets.Text & "?", "Generate Subnets", MessageBoxButtons.YesNo, MessageBoxIcon.Question)) = System.Windows.Forms.DialogResult.No Then
                        Exit Sub
                    End If
                End If
            End If


            ' With no subnet bits (N/A, or zero or less) there is nothing to split, so only the
            ' single row from AddClassfulRow2 is added.
            If subnetbits = "N/A" Then
                AddClassfulRow2(SubnetMask, wholeipaddress)
                Exit Sub
            ElseIf CDbl(subnetbits) <= 0 Then
                AddClassfulRow2(SubnetMask, wholeipaddress)
                Exit Sub
            End If


            ' Classful ranges by first octet: 1–126 use AddClassFull1 with OctetCnt 3, 127–191 use
            ' AddClassFull2 with 2, and 192–254 use AddClassFull3 with 1. A first octet of 255
            ' shows an error. Values above 255 match no branch, so nothing happens.
            If firstoctect <= 126 Then
                Dim t2 As New Threading.Thread(AddressOf AddClassFull1)
                Dim CalcThread As SubnetCalc

                CalcThread = New SubnetCalc
                CalcThread.IPAddress = wholeipaddress
                CalcThread.SubnetMASk = SubnetMask
                CalcThread.SubnetBits = CInt(subnetbits)
                CalcThread.MaxHost = txtnumhosts.Text
                CalcThread.OctetCnt = 3

                ' The SubnetCalc goes to the worker as its Start parameter, so the values read
                ' from the controls on the UI thread are what the worker uses.
                t2.Start(CalcThread)

            ElseIf firstoctect <= 191 Then
                Dim t2 As New Threading.Thread(AddressOf AddClassFull2)
                Dim CalcThread As SubnetCalc

                CalcThread = New SubnetCalc
                CalcThread.IPAddress = wholeipaddress
                CalcThread.SubnetMASk = SubnetMask
                CalcThread.SubnetBits = CInt(subnetbits)
                CalcThread.MaxHost = txtnumhosts.Text
                CalcThread.OctetCnt = 2

                t2.Start(CalcThread)

            ElseIf firstoctect <= 254 Then
                Dim t2 As New Threading.Thread(AddressOf AddClassFull3)
                Dim CalcThread As SubnetCalc

                CalcThread = New SubnetCalc
                CalcThread.IPAddress = wholeipaddress
                CalcThread.SubnetMASk = SubnetMask
                CalcThread.SubnetBits = CInt(subnetbits)
                CalcThread.MaxHost = txtnumhosts.Text
                CalcThread.OctetCnt = 1

                t2.Start(CalcThread)
            ElseIf firstoctect = 255 Then
                MessageBox.Show("Please Enter a Valid IP Address", "InValid IP Address", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If


        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message & " - Code 978  - ClassFull_generate", ex.StackTrace, ex.Source, True)
        End Try
    End Sub

End Class
