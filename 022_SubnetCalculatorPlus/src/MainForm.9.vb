' Runs the IPv6 tab of the form. The ISP prefix length and the subnet-bit count the user types are
' clamped and copied into scroll bars, labels and a gauge, and they are kept in z6_ISP_Mask and
' z6_subnetbits. Generate_The_Areas lists the area prefixes inside the assigned network, and
' selecting an area runs generate_the_subnets, which lists that area's 64-bit subnet IDs either on
' screen or into a file chosen in a save dialog. Long listings run between ip6_start_calc and
' ip6_end_calc, which set zzCurrently_Doing_A_Calculation; the cancel button clears that flag and
' each loop checks it after a DoEvents call. The file also draws a grid image or shows a pie image
' for the subnet count typed into txtnumsubnets.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clamps the typed prefix to 0..64, syncs the scroll bar and resets subnet bits to zero, so
    ''' all 64 - mask remaining bits count as subnets. For example, mask 48 gives a subnet-bit
    ''' scroll maximum of 16 and 2^16 = 65536 subnets. Writing the clamped value back re-enters this
    ''' handler once, and the value then passes both checks.
    ''' </summary>
    Private Sub IP6_ISP_TEXT_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP6_ISP_TEXT.TextChanged
        ' An empty box returns before any state changes, so clearing the field while editing
        ' leaves the scroll bars as they were.
        If Len(IP6_ISP_TEXT.Text) < 1 Then Return
        If Val(IP6_ISP_TEXT.Text) > 64 Then IP6_ISP_TEXT.Text = 64
        If Val(IP6_ISP_TEXT.Text) < 0 Then IP6_ISP_TEXT.Text = 0
        IP6_ISP_Scroll.Value = Val(IP6_ISP_TEXT.Text)
        z6_ISP_Mask = Val(IP6_ISP_TEXT.Text)
        IP6_Scroll_SubnetBits.Minimum = 0
        IP6_Scroll_SubnetBits.Maximum = 64 - z6_ISP_Mask
        IP6_Scroll_SubnetBits.Value = 0
        ' When this text changes, its TextChanged handler also runs do_IP6_Subnetbits_changed, so
        ' the derived labels are recomputed from the new mask.
        IP6_Num_subnet_bits.Text = 0
        IP6_Num_Areas.Text = "1"
        IP6_Num_subnets.Text = Str(2 ^ (64 - z6_ISP_Mask))

        ' Any failure while reaching the gauge is swallowed, so the numeric fields still update.
        Try
            Dim GaugeF1 As Infragistics.UltraGauge.Resources.LinearGauge = CType(UltraGauge1.Gauges(0), Infragistics.UltraGauge.Resources.LinearGauge)

            ' Both extents move to the same point, so the boundary between scale 0 and scale 1
            ' follows the prefix; mask 48 gives 8 + 48 * 10.5 / 16 = 39.5.
            GaugeF1.Scales(0).EndExtent = 8 + Val(IP6_ISP_TEXT.Text) * 10.5 / 16
            GaugeF1.Scales(1).StartExtent = 8 + Val(IP6_ISP_TEXT.Text) * 10.5 / 16

        Catch

        End Try

        do_IP6_Subnetbits_changed()

    End Sub

    Private Sub IP6_Num_subnet_bits_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP6_Num_subnet_bits.TextChanged
        do_IP6_Subnetbits_changed()
    End Sub

    ''' <summary>
    ''' Last combined prefix length sent to the gauge marker; the marker is rewritten only when mask
    ''' + bits changes.
    ''' </summary>
    Dim c As Integer

    ''' <summary>
    ''' Recomputes every derived field from the two text boxes, treating a blank or zero ISP prefix
    ''' as /48. For example, mask 48 with 8 subnet bits gives the label /56, 2^8 = 256 areas and
    ''' 2^(64 - 56) = 256 subnets per area.
    ''' </summary>
    Public Sub do_IP6_Subnetbits_changed()

        z6_ISP_Mask = Val(IP6_ISP_TEXT.Text)
        If z6_ISP_Mask = 0 Then
            z6_ISP_Mask = 48
        End If

        ' Too many bits are clamped to what the prefix leaves; writing the clamped text re-enters
        ' this method through the TextChanged handler.
        If Val(IP6_Num_subnet_bits.Text) > 64 - z6_ISP_Mask Then
            IP6_Num_subnet_bits.Text = Trim(Str(64 - z6_ISP_Mask))
        End If

        Me.z6_subnetbits = Val(IP6_Num_subnet_bits.Text)

        IP6_Actual_Mask_Label.Text = "/" + Trim(Str(z6_ISP_Mask + z6_subnetbits))

        ' The area and subnet counts are later read back with Val to size the listing loops in
        ' Generate_The_Areas and generate_the_subnets.
        IP6_Num_Areas.Text = 2 ^ z6_subnetbits

        IP6_Num_subnets.Text = Str(2 ^ (64 - z6_ISP_Mask - z6_subnetbits))
        IP6_Scroll_SubnetBits.Value = z6_subnetbits
        Try
            If c <> z6_ISP_Mask + z6_subnetbits Then
                Dim GaugeF1 As Infragistics.UltraGauge.Resources.LinearGauge = CType(UltraGauge1.Gauges(0), Infragistics.UltraGauge.Resources.LinearGauge)
                CType(GaugeF1.Scales(3).Markers(0), Infragistics.UltraGauge.Resources.GaugeMarker).Value = z6_ISP_Mask + z6_subnetbits
            End If

            c = z6_ISP_Mask + z6_subnetbits

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Both lists are cleared because their contents no longer match the new bit count; the new
    ''' value goes through the text box so the TextChanged path does the recomputing.
    ''' </summary>
    Private Sub IP6_Scroll_SubnetBits_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles IP6_Scroll_SubnetBits.Scroll
        IP6_areas.Items.Clear()
        IP6_Subnets_list.Items.Clear()
        IP6_Num_subnet_bits.Text = e.NewValue

    End Sub


    ''' <summary>
    ''' Despite its name, this handles the Display Areas button.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP6_Display_areas_btn.Click
        Generate_The_Areas()

    End Sub
    ''' <summary>
    ''' Lists every area prefix of the assigned network. The first four hextets form a 64-bit base,
    ''' and area n starts at base + n * 2^(64 - mask - bits). For example, mask 48 with 8 bits gives
    ''' a step of 2^8 = 256, so successive areas differ by 0x100 in the fourth hextet.
    ''' </summary>
    Public Sub Generate_The_Areas()

        ' Any exception ends the method without a message.
        Try
            Dim x1() As String
            Dim n_p_ As Long
            Dim varbo_ As Long
            Dim z As Long
            Dim d As Integer
            Dim temp_str_ As String
            Dim maximum_numbers_to_display As Integer
            Dim a As String
            Dim Save_To_Disk As Boolean

            ' Returns at once if a listing is already running, so two loops never share the busy
            ' flag.
            If zzCurrently_Doing_A_Calculation Then
                Exit Sub
            End If

            ' When saving, the on-screen lists keep their current contents.
            If Not z6_Save_Areas_To_Disk Then
                IP6_Subnets_list.Items.Clear()
            End If
            Dim SaveFileDialog1 As New SaveFileDialog


            temp_str_ = IP6_assigned_network_address_txt.Text
            ' The eight extra colons make Split return at least eight fields even for a short
            ' entry, so the padding loop below can index 0 to 7.
            temp_str_ &= "::::::::"

            x1 = Split(temp_str_, ":")
            For y = 0 To 7
                ' Each field is left-padded to four hex digits, e.g. "db8" becomes "0db8".
                x1(y) = Microsoft.VisualBasic.Right("0000" & x1(y), 4)
            Next
            ' Sixteen hex digits make the 64-bit prefix; a first hextet of 8000 or more comes out
            ' as a negative Int64, and Hex later gives the same 16 digits back.
            varbo_ = Convert.ToInt64(x1(0) & x1(1) & x1(2) & x1(3), 16)

            d = CInt((64 - (z6_subnetbits + z6_ISP_Mask)))

            If Not z6_Save_Areas_To_Disk Then
                IP6_areas.Items.Clear()
            End If
            n_p_ = Math.Pow(2, d)

            Dim MyWorkSheet As System.IO.StreamWriter

            Save_To_Disk = False

            ' If the save dialog is cancelled, the flag is reset and the method exits before the
            ' busy state is set, so the UI is left untouched.
            If z6_Save_Areas_To_Disk = True Then
                SaveFileDialog1.FilterIndex = 0
                SaveFileDialog1.RestoreDirectory = True
                SaveFileDialog1.AddExtension = True
                SaveFileDialog1.Filter = "Text File | *.txt|Excel | *.csv"
                SaveFileDialog1.FilterIndex = 2
                SaveFileDialog1.DefaultExt = ".csv"
                If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    MyWorkSheet = New System.IO.StreamWriter(SaveFileDialog1.FileName)
                    Save_To_Disk = True
                Else
                    z6_Save_Areas_To_Disk = False
                    Exit Sub
                End If
            End If

            ' The row cap is the configured maximum, or 1024 when the limit box is checked. The
            ' loop bound is inclusive, so when every area fits the bound becomes count - 1; for
            ' example, 256 areas give n = 0..255.
            maximum_numbers_to_display = CInt(Me.z6_Maximum_Numbers_Of_Items_To_Display)
            If Me.ip6_limit_output.Checked Then
                maximum_numbers_to_display = 1024
            End If

            If Val(IP6_Num_Areas.Text) <= maximum_numbers_to_display Then maximum_numbers_to_display = Val(IP6_Num_Areas.Text) - 1

            ' Saving to disk ignores the cap and writes every area.
            If Save_To_Disk = True Then maximum_numbers_to_display = Val(IP6_Num_Areas.Text) - 1

            Me.ip6_start_calc()

            For n = 0 To maximum_numbers_to_display

                ' DoEvents lets a cancel click run; the loop then writes "Cancelled", restores the
                ' UI, closes any open file and exits.
                Windows.Forms.Application.DoEvents()
                If Not MainForm.zzCurrently_Doing_A_Calculation Then
                    IP6_areas.Items.Add("Cancelled")
                    Me.ip6_end_calc()
                    If Save_To_Disk Then MyWorkSheet.Close()
                    z6_Save_Areas_To_Disk = False
                    Exit Sub

                End If

                ' Offsets from the base by n steps, e.g. n = 2 with step 256 adds 0x200.
                z = (n * n_p_)
                z = z + varbo_

                ' Pads to 16 hex digits and adds a colon after every fourth digit, so
                ' "0000000000000100" becomes "0000:0000:0000:0100:" with a trailing colon that
                ' generate_the_subnets relies on.
                a = "0000000000000000000000" & Hex(z)
                a = Microsoft.VisualBasic.Right(a, 16)
                temp_str_ = ""
                For u = 1 To Microsoft.VisualBasic.Len(a)
                    temp_str_ = temp_str_ & Microsoft.VisualBasic.Mid(a, u, 1)
                    If u / 4 = Int(u / 4) Then
                        temp_str_ = temp_str_ & ":"
                    End If
                Next
                If Save_To_Disk = False Then
                    IP6_areas.Items.Add(temp_str_)
                Else
                    MyWorkSheet.WriteLine(temp_str_)

                End If

            Next

            Me.ip6_end_calc()

            ' The marker is added only when the listing stopped at the cap.
            If maximum_numbers_to_display < Val(IP6_Num_Areas.Text) - 1 Then
                IP6_areas.Items.Add("[Limit Reached " & Str(maximum_numbers_to_display) & "]")
            End If

            IP6_areas.SelectedItem = 0

            If Save_To_Disk Then MyWorkSheet.Close()

            ' Clearing the save flag makes the next button click display on screen again.
            z6_Save_Areas_To_Disk = False

        Catch
        End Try

    End Sub


    ''' <summary>
    ''' Choosing an area lists the subnets inside it.
    ''' </summary>
    Private Sub IP6_areas_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP6_areas.SelectedIndexChanged

        'Display the 64 Bit Net IDs
        generate_the_subnets()

    End Sub

    ''' <summary>
    ''' Lists the subnet IDs of the selected area. The first two hextets are copied as text, and
    ''' hextets three and four are read as a 32-bit start value that rises by 1 per entry (d = 0).
    ''' The number of entries comes from IP6_Num_subnets. For example, area "0000:0000:0000:0100:"
    ''' with 8 subnets gives "0000:0000:0000:0100:" through "0000:0000:0000:0107:".
    ''' </summary>
    Public Sub generate_the_subnets()

        Dim x1() As String

        Dim n_p_ As Long
        Dim varbo_ As Long
        Dim z As Long
        Dim d As Integer
        Dim temp_str_ As String
        Dim maximum_numbers_to_display As Integer
        Dim a As String
        Dim Save_To_Disk As Boolean

        ' A running listing blocks this call, and a pending save request is dropped so it cannot
        ' fire later.
        If zzCurrently_Doing_A_Calculation Then
            Me.z6_Save_Subnets_To_Disk = False
            Exit Sub
        End If

        Dim SaveFileDialog1 As New SaveFileDialog

        ' The area text ends in a colon, and the eight added colons keep at least eight fields
        ' after Split.
        temp_str_ = Me.IP6_areas.SelectedItem
        temp_str_ &= "::::::::"

        x1 = Split(temp_str_, ":")
        For y = 0 To 7
            x1(y) = Microsoft.VisualBasic.Right("0000" & x1(y), 4)
        Next
        varbo_ = Convert.ToInt64(x1(2) & x1(3), 16)

        d = 0

        If Not Me.z6_Save_Subnets_To_Disk Then
            IP6_Subnets_list.Items.Clear()
        End If
        n_p_ = Math.Pow(2, d)

        Dim MyWorkSheet As System.IO.StreamWriter

        Save_To_Disk = False

        If Me.z6_Save_Subnets_To_Disk = True Then
            SaveFileDialog1.FilterIndex = 0
            SaveFileDialog1.RestoreDirectory = True
            SaveFileDialog1.AddExtension = True
            SaveFileDialog1.Filter = "Text File | *.txt|Excel | *.csv"
            SaveFileDialog1.FilterIndex = 2
            SaveFileDialog1.DefaultExt = ".csv"

            ' If the dialog is cancelled, Save_To_Disk stays False and the subnets are listed on
            ' screen instead.
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

                MyWorkSheet = New System.IO.StreamWriter(SaveFileDialog1.FileName)
                Save_To_Disk = True
            End If

        End If

        maximum_numbers_to_display = Me.z6_Maximum_Numbers_Of_Items_To_Display

        If Me.ip6_limit_output.Checked Then
            maximum_numbers_to_display = 1024
        End If


        ' Uses the same inclusive cap rule as the area listing; saving writes every subnet.
        If Val(IP6_Num_subnets.Text) <= maximum_numbers_to_display Then maximum_numbers_to_display = Val(IP6_Num_subnets.Text) - 1

        If Save_To_Disk = True Then maximum_numbers_to_display = Val(IP6_Num_subnets.Text) - 1


        Me.ip6_start_calc()

        For n = 0 To maximum_numbers_to_display

            If Not MainForm.zzCurrently_Doing_A_Calculation Then
                ' If its been cancelled by the user
                IP6_Subnets_list.Items.Add("Cancelled")
                Me.ip6_end_calc()
                If Save_To_Disk Then MyWorkSheet.Close()
                Me.z6_Save_Subnets_To_Disk = False
                Exit Sub
            End If
            Windows.Forms.Application.DoEvents()

            Me.Cursor = Cursors.WaitCursor
            z = (n * n_p_)
            z = z + varbo_
            ' Pads to eight hex digits so the colon loop always gives two hextets and a trailing
            ' colon.
            a = "000000000000000000" & Hex(z)
            a = Microsoft.VisualBasic.Right(a, 8)
            temp_str_ = x1(0) & ":" & x1(1) & ":"
            For u = 1 To Microsoft.VisualBasic.Len(a)
                temp_str_ = temp_str_ & Microsoft.VisualBasic.Mid(a, u, 1)

                If u / 4 = Int(u / 4) Then
                    temp_str_ = temp_str_ & ":"

                End If
            Next
            If Save_To_Disk = False Then
                IP6_Subnets_list.Items.Add(temp_str_)
            Else
                MyWorkSheet.WriteLine(temp_str_)

            End If

        Next
        Me.ip6_end_calc()

        If maximum_numbers_to_display < Val(IP6_Num_subnets.Text) - 1 Then
            IP6_Subnets_list.Items.Add("[Limit Reached " & Str(maximum_numbers_to_display) & "]")
        End If

        IP6_areas.SelectedItem = 0

        If Save_To_Disk Then MyWorkSheet.Close()
        Me.z6_Save_Subnets_To_Disk = False

    End Sub

    ''' <summary>
    ''' Builds sample router configuration lines for the chosen subnet. The item already ends in a
    ''' colon, so appending ":/64" gives the compressed form "...::/64", with the interface part
    ''' filled by eui-64.
    ''' </summary>
    Private Sub IP6_Subnets_list_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP6_Subnets_list.SelectedIndexChanged
        Dim txt As String = ""
        txt &= "R1(config)#ipv6 unicast-routing" & vbCrLf
        txt &= "R1(config)#interface fastethernet 0/0" & vbCrLf
        txt &= "R1(config-if)#ipv6 enable" & vbCrLf
        txt = txt & "R1(config-if)#ipv6 address " + IP6_Subnets_list.SelectedItem + ":/64 eui-64"
        IP6_rtr_cfg_help.Text = txt
    End Sub

    Private Sub IP6_rtr_cfg_help_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP6_rtr_cfg_help.TextChanged

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        For x = 1 To 50000
            IP6_Subnets_list.Items.Add(x)

            If x / 100 = Int(x / 100) Then
            End If
        Next
    End Sub

    Private Sub Label8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label8.Click
    End Sub


    ''' <summary>
    ''' Keeps only hex digits and colons, uppercased, and writes back only when something was
    ''' removed. The write raises this event again, finds nothing to change and stops.
    ''' </summary>
    Private Sub IP6_assigned_network_address_txt_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IP6_assigned_network_address_txt.ValueChanged
        Dim q As String
        Dim w As String
        Dim temp_str As String

        Dim n As Boolean
        q = Me.IP6_assigned_network_address_txt.Text

        w = ""
        For x = 1 To q.Length

            n = False
            temp_str = UCase(Microsoft.VisualBasic.Mid(q, x, 1))
            For y = 1 To Len("01234567890ABCDEF:")
                If temp_str = Microsoft.VisualBasic.Mid("01234567890ABCDEF:", y, 1) Then
                    n = True
                End If
            Next
            If n Then w = w & temp_str
        Next

        If q <> w Then
            Me.IP6_assigned_network_address_txt.Text = w
        End If
    End Sub

    ''' <summary>
    ''' For power-of-two counts from 64 to 65536, draws a grid of x_lines by y_lines cells whose
    ''' product equals the count (1024 gives 32 x 32). The grid is a 192-pixel square at offset 32
    ''' in a 257 by 257 bitmap. Any other count gets a black hatched image with a message instead.
    ''' </summary>
    Public Sub draw_sub_graphics(ByVal how_many_subnets As Integer)
        lbl_pie_grid_chart.Text = "Grid Chart View"

        Dim tooltip_text_1 As New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
        tooltip_text_1.ToolTipText = "There are too many subnets to display the pie chart.  Each sqare in the grid chart represents a subnet."

        UltraToolTipManager1.SetUltraToolTip(Subnet_PictureBox, tooltip_text_1)
        Subnet_PictureBox.Visible = True
        Me.uc1.Visible = False

        Dim x_lines As Integer
        Dim y_lines As Integer
        Dim x_lines_each As Double
        Dim y_lines_each As Double
        Dim z As Integer
        Dim z1 As Integer
        Dim z2 As Integer
        Dim z3 As Integer
        Dim z4 As Double
        Dim z5 As Integer
        Dim z6 As Double
        Dim j12(20) As Pen
        j12(0) = System.Drawing.Pens.Black
        j12(1) = System.Drawing.Pens.Red
        j12(2) = System.Drawing.Pens.Orange
        j12(3) = System.Drawing.Pens.DarkGoldenrod
        j12(4) = System.Drawing.Pens.Blue
        j12(5) = System.Drawing.Pens.Green
        j12(6) = System.Drawing.Pens.Indigo
        j12(7) = System.Drawing.Pens.Violet
        j12(8) = System.Drawing.Pens.Black

        ' Pens 1 to 7 are replaced with red, so every eighth line is black and the rest are red.
        For z = 1 To 7
            j12(z) = System.Drawing.Pens.Red
        Next
        Dim MyChart As Bitmap = New Bitmap(257, 257)

        Dim myG As Graphics = Graphics.FromImage(MyChart)

        Select Case how_many_subnets
            Case 64
                x_lines = 8
                y_lines = 8
            Case 128
                x_lines = 16
                y_lines = 8
            Case 256
                x_lines = 16
                y_lines = 16
            Case 512
                x_lines = 32
                y_lines = 16
            Case 1024
                x_lines = 32
                y_lines = 32
            Case 2048
                x_lines = 64
                y_lines = 32
            Case 4096
                x_lines = 64
                y_lines = 64
            Case 8192
                x_lines = 128
                y_lines = 64
            Case 16384
                x_lines = 128
                y_lines = 128
            Case 32768
                x_lines = 256
                y_lines = 128
            Case 65536
                x_lines = 256
                y_lines = 256
            Case Else
                ' Counts that are not in the table, including ones that are not powers of two,
                ' also land here.
                myG.Clear(Color.Black)
                Dim sb_10 As SolidBrush = New SolidBrush(Color.White)

                Dim myfontchart0 As New Font(Me.Font.Bold, 12)
                myG.DrawString("Subnets greater" & vbCrLf & "than 65536" & vbCrLf & "will not be" & vbCrLf & "displayed graphically.", myfontchart0, sb_10, 50, 80)
                For z = 1 To 255 Step 4
                    myG.DrawLine(Pens.Red, z, 1, 255, z)
                    myG.DrawLine(Pens.Red, 1, z, z, 255)
                Next

                myG.Dispose()
                sb_10.Dispose()
                myfontchart0.Dispose()
                Set_Subnet_Chart(MyChart)
                Return

        End Select

        myG.Clear(Color.White)

        z6 = 192
        z4 = 32

        ' Cell size in pixels, e.g. 256 subnets give 16 x 16 cells of 12 pixels each.
        x_lines_each = z6 / x_lines
        y_lines_each = z6 / y_lines

        For z = 0 To y_lines
            z1 = Int(z4)
            z2 = Int(z4 + (z * y_lines_each))
            z3 = Int(z4 + z6)
            z5 = Int(z4 + (z * y_lines_each))
            myG.DrawLine(j12(z Mod 8), z1, z2, z3, z5)
        Next
        For z = 0 To x_lines
            z1 = Int(z4 + (z * x_lines_each))
            z2 = Int(z4 + 1)
            z3 = Int(z4 + (z * x_lines_each))
            z5 = Int(z4 + z6)
            myG.DrawLine(j12(z Mod 8), z1, z2, z3, z5)
        Next

        ' These two passes redraw every eighth line, so the black lines sit on top of the red
        ' lines that cross them.
        For z = 0 To x_lines
            If z Mod 8 = 0 Then
                z1 = Int(z4 + (z * x_lines_each))
                z2 = Int(z4 + 1)
                z3 = Int(z4 + (z * x_lines_each))
                z5 = Int(z4 + z6)
                myG.DrawLine(j12(z Mod 8), z1, z2, z3, z5)
            End If
        Next

        For z = 0 To y_lines
            If z Mod 8 = 0 Then

                z1 = Int(z4)
                z2 = Int(z4 + (z * y_lines_each))
                z3 = Int(z4 + z6)
                z5 = Int(z4 + (z * y_lines_each))
                myG.DrawLine(j12(z Mod 8), z1, z2, z3, z5)
            End If
        Next

        myG.Dispose()
        Set_Subnet_Chart(MyChart)
    End Sub

    ''' <summary>
    ''' Swaps in the new image and disposes the old one unless the same object is set again.
    ''' </summary>
    Private Sub Set_Subnet_Chart(ByVal newChart As Image)
        Dim oldChart As Image = Subnet_PictureBox.Image
        Subnet_PictureBox.Image = newChart
        If oldChart IsNot Nothing AndAlso oldChart IsNot newChart Then oldChart.Dispose()
    End Sub

    ''' <summary>
    ''' Counts above 60 go to the grid; 1, 2, 4, 8, 16 and 32 show stored pie images, and any other
    ''' count leaves the current image in place.
    ''' </summary>
    Private Sub txtnumsubnets_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtnumsubnets.ValueChanged
        Dim z As Integer
        uc1.Visible = False
        Subnet_PictureBox.Visible = True

        z = CInt(Val(txtnumsubnets.Text))

        If z > 60 Then
            draw_sub_graphics(z)
            Exit Sub
        Else
            Dim tooltip_text_b_0 As New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo
            tooltip_text_b_0.ToolTipText = "Pie Chart Display when less than 60 subnets"
            UltraToolTipManager1.SetUltraToolTip(Subnet_PictureBox, tooltip_text_b_0)
            lbl_pie_grid_chart.Text = "Pie Chart View"
            Select Case z
                Case 1
                    Subnet_PictureBox.Image = My.Resources._1
                Case 2
                    Subnet_PictureBox.Image = My.Resources._2
                Case 4
                    Subnet_PictureBox.Image = My.Resources._4
                Case 8
                    Subnet_PictureBox.Image = My.Resources._8
                Case 16
                    Subnet_PictureBox.Image = My.Resources._16
                Case 32
                    Subnet_PictureBox.Image = My.Resources._32
            End Select
        End If
    End Sub

    Public Sub Check_Input_Fields_To_Be_Valid()

    End Sub
    ''' <summary>
    ''' Returns the integer part of a numeric string and 0 for anything else.
    ''' </summary>
    Function INT_Dordevan(ByVal convertme As String) As Integer
        If IsNumeric(convertme) Then
            INT_Dordevan = Int(convertme)
        Else
            INT_Dordevan = 0
        End If
    End Function
    ''' <summary>
    ''' Sets the busy flag that the listing loops check, and swaps the display button for the cancel
    ''' button.
    ''' </summary>
    Sub ip6_start_calc()
        zzCurrently_Doing_A_Calculation = True
        ip6_lbl_calculating.Visible = True
        ip6_cancel_calculation_button.Visible = True
        IP6_Display_areas_btn.Visible = False
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()

    End Sub
    ''' <summary>
    ''' Clears the busy flag and restores the buttons and cursor changed by ip6_start_calc.
    ''' </summary>
    Sub ip6_end_calc()
        zzCurrently_Doing_A_Calculation = False
        ip6_cancel_calculation_button.Visible = False
        IP6_Display_areas_btn.Visible = True
        ip6_lbl_calculating.Visible = False
        Me.Cursor = Cursors.Default
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' Only clears the flag; the running loop sees this after its next DoEvents and stops itself.
    ''' </summary>
    Private Sub ip6_cancel_calculation_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ip6_cancel_calculation_button.Click
        zzCurrently_Doing_A_Calculation = False
    End Sub

    Private Sub ip6_save_areas_button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ip6_save_areas_button.Click
        z6_Save_Areas_To_Disk = True
        Generate_The_Areas()
    End Sub
    ''' <summary>
    ''' Subnets are listed per area, so an area must be selected before saving.
    ''' </summary>
    Private Sub ip6_save_subnets() Handles ip6_save_subnets_button.Click
        If IP6_areas.SelectedIndex < 0 Then
            MsgBox("To calculate Subnets, please first select the Area.", MsgBoxStyle.OkOnly, "No Area Selected")
            Exit Sub
        End If
        z6_Save_Subnets_To_Disk = True
        generate_the_subnets()
    End Sub

    Public Delegate Sub AddClassfulRowcallback(ByVal subnetmask As String, ByVal ipadd As String)

    Public Structure SubnetCalc
        Public IPAddress As String
        Public SubnetMASk As String
        Public BroadCasAddress As String
        Public SubnetID As String
        Public AddRangeStart As String
        Public AddRangeFinish As String
        Public BinarySubnetAdd As String
        Public BinaryIPAdd As String
        Public MaxHost As Integer
        Public OctetCnt As Integer
        Public SubnetBits As Integer
        Public NetworkBits As Integer
        Public cur_firsthost As String
        Public cur_lasthost As String
        Public cur_broadcast As String
        Public cur_wildcard As String
        Public netmask As String
    End Structure

End Class
