' Wakes machines listed in a data-bound grid by sending Wake-on-LAN magic packets over UDP, then
' pings hosts to report which ones answer. Two buttons drive two paths: btnWake_Click walks the
' checked rows and calls wakee, which also moves the progress bar, while btnWakeAll_Click
' validates every row and calls wakeall, which pings the whole grid after each send. Both paths
' read each row's MAC, IP, mask and DNS cells through UltraGrid1.ActiveCell and call Broadcast
' before passing broad to WakeUp. They share lastWakeFailed, which lets a click handler skip its
' success dialog when a wake failed.
Imports System.Threading   ' For multithreading
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports nsoftware.IPWorks


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The wake paths set this and the click handlers read it after sending. wakee sets it True on
    ''' entry and False just before WakeUp, and WakeUp sets it True again if the send throws. In
    ''' that path it therefore ends True for any parse or send failure.
    ''' </summary>
    Private lastWakeFailed As Boolean

    ''' <summary>
    ''' Moves a Text assignment onto the thread that owns the control. Off that thread it calls
    ''' itself again through setcontroltextcallback with Me.Invoke, which blocks until the UI thread
    ''' runs it; on that thread it sets Text directly.
    ''' </summary>
    Private Sub setcontroltext(ByVal control As Windows.Forms.Control, ByVal value As String)
        If control.InvokeRequired Then
            Dim callback As New setcontroltextcallback(AddressOf setcontroltext)
            Me.Invoke(callback, New Object() {control, value})
        Else
            control.Text = value
        End If
    End Sub
    ''' <summary>
    ''' Uses the same marshalling pattern as setcontroltext to append to a TextBox; advbcrlf adds a
    ''' line break after value.
    ''' </summary>
    Private Sub appendtext(ByVal control As Windows.Forms.TextBox, ByVal value As String, ByVal advbcrlf As Boolean)
        If control.InvokeRequired Then
            Dim callback As New appendtextcallback(AddressOf appendtext)
            Me.Invoke(callback, New Object() {control, value, advbcrlf})
        Else
            If advbcrlf Then
                control.AppendText(value & vbCrLf)
            Else
                control.AppendText(value)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Builds the magic packet (six 0xFF bytes, then the MAC sixteen times) and sends it to Subnet
    ''' on UDP port 9, the discard port. A 6-byte MAC fills the 102-byte buffer exactly, since 6 +
    ''' 16 × 6 = 102. A longer MAC makes CopyTo throw, which lands in the Catch.
    ''' </summary>
    Private Sub WakeUp(ByVal MacAddress() As Byte, ByVal Subnet As String, ByVal IPAddress As String, ByVal HostName As String)
        Try
            Dim udpMagicPacket(101) As Byte
            For i As Int32 = 0 To 5
                udpMagicPacket(i) = &HFF
            Next
            ' Copy i starts at 6 + i × length, so with a 6-byte MAC the last copy (i = 15) fills
            ' bytes 96 to 101.
            For i As Int32 = 0 To 15
                MacAddress.CopyTo(udpMagicPacket, 6 + (i * MacAddress.Length))
            Next
            ' The port is opened only for the single Send and is deactivated before Using disposes
            ' it.
            Using udp As New Udpport
            udp.RemoteHost = Subnet
            udp.RemotePort = 9

            udp.Active = True
            udp.Send(udpMagicPacket)
            udp.Active = False
            End Using
            ' Reached only when Send returns without throwing. The box is written directly, not
            ' through appendtext, so WakeUp must run on the UI thread.
            txtStatusBox.AppendText("Wake packet successfully sent for: " & IPAddress & " - " & HostName & vbCrLf)
        Catch ex As Exception
            ' Failures are logged and flagged, so a failed send leaves no status line and the
            ' caller skips its success message.
            lastWakeFailed = True
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
        
    End Sub


    Private Sub NR4_Template_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            UserAppData.Main_AppPath()
            BasicTableAdapter.Fill(NR4DataSet1.Basic)
            MenuStrip1.BackColor = Color.Transparent
            txtStatusBox.Text = "Status:" & vbCrLf
            ' Statusbx starts False, so btnWakeAll_Click appends no awake-host list until
            ' PingallHost sets it.
            Statusbx = False
            txtSubnet.Text = My.Settings.defaultSubnet
            BasicTableAdapter.Fill(NR4DataSet1.Basic)
            ' addcheckboxes runs after the second Fill, so the Basic rows are already loaded when
            ' it is called.
            addcheckboxes()
            ' Makes the host identity columns read-only at the dataset level, so grid edits cannot
            ' change what the wake paths read.
            NR4DataSet1.Basic.IP_AddressColumn.ReadOnly = True
            NR4DataSet1.Basic.MAC_AddressColumn.ReadOnly = True
            NR4DataSet1.Basic.DNS_NameColumn.ReadOnly = True
            NR4DataSet1.Basic.WIN_NameColumn.ReadOnly = True
            UltraGrid1.DisplayLayout.Bands(0).Columns("WIN_Name").Hidden = True
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub


    Private Sub btnWake_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWake.Click
        Try
            ' Walks rows from last to first. For each row that checkselec accepts, the index that
            ' is read and woken comes from Checktrue.
            For row As Integer = (UltraGrid1.Rows.Count - 1) To 0 Step -1
                If checkselec(row) Then
                    'The check box is marked.
                    Dim selrow As Integer = Checktrue
                    Dim Mac_ar_add As String
                    Dim win_name As String
                    Dim ip_add As String
                    Dim Subnet_mask As String
                    Dim y As Integer
                    ' Column positions are looked up by key on every read, so column order does
                    ' not matter. Each read through ActiveCell also moves the grid's active cell.
                    y = UltraGrid1.DisplayLayout.Bands(0).Columns("MAC_Address").Index.ToString
                    UltraGrid1.ActiveCell = UltraGrid1.Rows(selrow).Cells(y)
                    Mac_ar_add = UltraGrid1.ActiveCell.Text.ToString
                    y = UltraGrid1.DisplayLayout.Bands(0).Columns("IP_Address").Index.ToString
                    UltraGrid1.ActiveCell = UltraGrid1.Rows(selrow).Cells(y)
                    ip_add = UltraGrid1.ActiveCell.Text.ToString
                    y = UltraGrid1.DisplayLayout.Bands(0).Columns("Subnet_Mask").Index.ToString
                    UltraGrid1.ActiveCell = UltraGrid1.Rows(selrow).Cells(y)
                    Subnet_mask = UltraGrid1.ActiveCell.Text.ToString
                    ' Checks MAC, then IP, then mask. Only the first empty field is reported, and
                    ' the row is not woken. Count here is the string's character count.
                    If Mac_ar_add.ToString.Count = 0 Then
                        txtStatusBox.AppendText("The selected row does not contain a Mac Address." & vbCrLf)
                    ElseIf ip_add.ToString.Count = 0 Then
                        txtStatusBox.AppendText("The selected row does not contain a IP Address." & vbCrLf)
                    ElseIf Subnet_mask.ToString.Count = 0 Then
                        txtStatusBox.AppendText("The selected row does not contain a Subnet Mask." & vbCrLf)
                    Else
                        wakee(selrow)
                        ' wakee clears lastWakeFailed only just before WakeUp. A bad MAC, IP or
                        ' mask that throws while parsing therefore also suppresses this dialog.
                        If Not lastWakeFailed Then MessageBox.Show("A WakeOnLAN packet has been sent to desired device. The device should wake up if WakeOnLAN is enabled on that device", "WakeOnLAN Packet Sent Succesfully", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If

                End If

            Next
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub


    ''' <summary>
    ''' Sends the packet for one row and moves wake_prog through the set of checked rows. Because
    ''' btnWake_Click walks rows downward, rows with a higher index than Selectedrow were handled
    ''' first, and the bar starts at their share.
    ''' </summary>
    Public Sub wakee(ByVal Selectedrow As Integer)
        Try
            ' The bar is set below to the share of checked rows already woken and ends at the
            ' share including this row, so it reaches 100 after the last checked row.
            lastWakeFailed = True
            wake_prog.Value = 0
            Dim row As Integer
            Dim Mac_Oct_1, Mac_Oct_2, Mac_Oct_3, Mac_Oct_4, Mac_Oct_5, Mac_Oct_6 As Byte
            Dim row_col_mac, row_col_dns, row_col_ip, row_col_sub As Integer
            Dim dns_name As String
            Dim win_name As String
            Dim y As Integer
            Dim ip_add As String
            Dim ip_sp() As String
            Dim sub_mask As String
            Dim sub_ar() As String
            Dim macar() As String
            Dim magicP() As Byte
            Dim bip() As Byte
            Dim sember As String

            Dim total_rows As Integer
            Dim val_num As Integer
            Dim percent_val As Integer
            Dim percent_average As Integer
            Dim done_rows As Integer

            ' done_rows counts checked rows with a higher index, which the descending loop in
            ' btnWake_Click has already handled.
            For row = UltraGrid1.Rows.Count - 1 To 0 Step -1
                If checkselec(row) Then
                    total_rows += 1
                    If row > Selectedrow Then done_rows += 1
                End If
            Next

            ' Worked example with 3 checked rows, this being the second: percent_val = 100/3,
            ' rounded to 33. percent_average = 16.5, rounded to 16 because VB rounds half to even.
            ' The bar starts at 1×100\3 = 33, rises to 49 before the send and to 64 after it, and
            ' is finally set to 66. With no checked rows the division gives Infinity, the Integer
            ' conversion throws, and the Catch logs it.
            percent_val = 100 / Val(total_rows)
            percent_average = Val(percent_val) / 2
            wake_prog.Value = done_rows * 100 \ total_rows


            row = Selectedrow
            row_col_mac = UltraGrid1.DisplayLayout.Bands(0).Columns("MAC_Address").Index.ToString
            UltraGrid1.ActiveCell = UltraGrid1.Rows(row).Cells(row_col_mac)
            sember = UltraGrid1.ActiveCell.Text.ToString
            ' Accepts MACs separated by dashes or colons. A string with neither separator gives
            ' one part, so macar(1) throws.
            If sember.Contains("-") Then
                macar = Split(sember, "-")
            Else
                macar = Split(sember, ":")
            End If
            ' Prefixing "&H" makes VB's String-to-Byte conversion read each part as hex, e.g. "1A"
            ' becomes "&H1A" = 26. A part that is not hex or is above FF throws.
            Mac_Oct_1 = "&H" + macar(0)
            Mac_Oct_2 = "&H" + macar(1)
            Mac_Oct_3 = "&H" + macar(2)
            Mac_Oct_4 = "&H" + macar(3)
            Mac_Oct_5 = "&H" + macar(4)
            Mac_Oct_6 = "&H" + macar(5)
            Dim M_Mac_Adress As Byte() = New Byte(5) {Mac_Oct_1, Mac_Oct_2, Mac_Oct_3, Mac_Oct_4, Mac_Oct_5, Mac_Oct_6}
            ' Both arrays hold five bytes, but only indices 0 to 3 are filled from the dotted
            ' address and mask.
            bip = New Byte(4) {}
            magicP = New Byte(4) {}
            row_col_dns = UltraGrid1.DisplayLayout.Bands(0).Columns("DNS_Name").Index.ToString
            UltraGrid1.ActiveCell = UltraGrid1.Rows(row).Cells(row_col_dns)
            dns_name = UltraGrid1.ActiveCell.Text.ToString
            row_col_ip = UltraGrid1.DisplayLayout.Bands(0).Columns("IP_address").Index.ToString
            UltraGrid1.ActiveCell = UltraGrid1.Rows(row).Cells(row_col_ip)
            ip_add = New String(UltraGrid1.ActiveCell.Text.ToArray)
            ip_sp = Split(ip_add, ".")
            row_col_sub = UltraGrid1.DisplayLayout.Bands(0).Columns("Subnet_Mask").Index.ToString
            UltraGrid1.ActiveCell = UltraGrid1.Rows(row).Cells(row_col_sub)
            sub_mask = New String(UltraGrid1.ActiveCell.Text.ToArray)
            sub_ar = Split(sub_mask, ".")
            ' CByte throws on an octet that is not numeric or lies outside 0 to 255, and fewer
            ' than four dotted parts throws on the index. Malformed cells therefore end in the
            ' Catch with lastWakeFailed still True.
            For i As Integer = 0 To 3
                bip(i) = CByte(ip_sp(i))
                magicP(i) = CByte(sub_ar(i))

            Next
            wake_prog.Value += percent_average
            ' Broadcast is called with the address and mask bytes before broad is read as WakeUp's
            ' destination, so this order must be kept.
            Broadcast(bip, magicP)
            lastWakeFailed = False
            WakeUp(M_Mac_Adress, broad, ip_add, dns_name)
            wake_prog.Value += (percent_average - 1)
            ' Pauses 200 ms after the send before PingHost runs. This blocks the UI thread, so the
            ' form does not respond during the pause.
            Thread.Sleep(200)
            PingHost()
            wake_prog.Value = (done_rows + 1) * 100 \ total_rows


        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub
    ''' <summary>
    ''' Parses the row and sends the packet like wakee, but without progress and without touching
    ''' lastWakeFailed. A parse error is logged here and leaves the flag unchanged; only a failed
    ''' send inside WakeUp sets it.
    ''' </summary>
    Public Sub wakeall(ByVal row As Integer)
        Try
            Dim Mac_Oct_1, Mac_Oct_2, Mac_Oct_3, Mac_Oct_4, Mac_Oct_5, Mac_Oct_6 As Byte
            Dim row_col_mac, row_col_dns, row_col_ip, row_col_sub As Integer
            Dim dns_name As String
            Dim win_name As String
            Dim y As Integer
            Dim ip_add As String
            Dim ip_sp() As String
            Dim sub_mask As String
            Dim sub_ar() As String
            Dim macar() As String
            Dim magicP() As Byte
            Dim bip() As Byte
            Dim sember As String


            y = row
            row_col_mac = UltraGrid1.DisplayLayout.Bands(0).Columns("MAC_Address").Index.ToString
            UltraGrid1.ActiveCell = UltraGrid1.Rows(y).Cells(row_col_mac)
            sember = UltraGrid1.ActiveCell.Text.ToString
            If sember.Contains("-") Then
                macar = Split(sember, "-")
            Else
                macar = Split(sember, ":")
            End If
            Mac_Oct_1 = "&H" + macar(0)
            Mac_Oct_2 = "&H" + macar(1)
            Mac_Oct_3 = "&H" + macar(2)
            Mac_Oct_4 = "&H" + macar(3)
            Mac_Oct_5 = "&H" + macar(4)
            Mac_Oct_6 = "&H" + macar(5)
            Dim M_Mac_Adress As Byte() = New Byte(5) {Mac_Oct_1, Mac_Oct_2, Mac_Oct_3, Mac_Oct_4, Mac_Oct_5, Mac_Oct_6}
            bip = New Byte(4) {}
            magicP = New Byte(4) {}
            row_col_dns = UltraGrid1.DisplayLayout.Bands(0).Columns("DNS_Name").Index.ToString
            UltraGrid1.ActiveCell = UltraGrid1.Rows(y).Cells(row_col_dns)
            dns_name = UltraGrid1.ActiveCell.Text.ToString
            row_col_ip = UltraGrid1.DisplayLayout.Bands(0).Columns("IP_address").Index.ToString
            UltraGrid1.ActiveCell = UltraGrid1.Rows(y).Cells(row_col_ip)
            ip_add = New String(UltraGrid1.ActiveCell.Text.ToArray)
            ip_sp = Split(ip_add, ".")
            row_col_sub = UltraGrid1.DisplayLayout.Bands(0).Columns("Subnet_Mask").Index.ToString
            UltraGrid1.ActiveCell = UltraGrid1.Rows(y).Cells(row_col_sub)
            sub_mask = New String(UltraGrid1.ActiveCell.Text.ToArray)
            sub_ar = Split(sub_mask, ".")
            For i As Integer = 0 To 3
                bip(i) = CByte(ip_sp(i))
                magicP(i) = CByte(sub_ar(i))
            Next
            Broadcast(bip, magicP)
            WakeUp(M_Mac_Adress, broad, ip_add, dns_name)
            ' PingallHost pings every row in the grid, so it runs once per woken row and rebuilds
            ' buff2 each time. btnWakeAll_Click reports the list from the last sweep.
            PingallHost()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub


    ''' <summary>
    ''' Validates every row and wakes each one whose MAC, IP and mask are all present. Then it
    ''' appends grouped error lists and the awake-host list to the status box.
    ''' </summary>
    Private Sub btnWakeAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWakeAll.Click
        Try
            Dim macaddy As String
            Dim ipAddy As String
            Dim macAddyError As String = "The mac address is invalid for the following Host/IP Address(es):" & vbCrLf
            Dim ipError As String = "The IP Address is invalid for the following Host/IP Address(es):" & vbCrLf
            Dim subnetError As String = "The Subnet Mask is invalid for the following Host/IP Address(es):" & vbCrLf
            Dim hasmac, hasip, hassn As Boolean

            Dim col_mac As Integer = UltraGrid1.DisplayLayout.Bands(0).Columns("MAC_Address").Index.ToString
            Dim row_col_dns As Integer = UltraGrid1.DisplayLayout.Bands(0).Columns("DNS_Name").Index.ToString
            Dim row_col_ip As Integer = UltraGrid1.DisplayLayout.Bands(0).Columns("IP_Address").Index.ToString
            Dim row_col_sub As Integer
            Dim allmac As String
            hasmac = False
            hasip = False
            hassn = False
            ' Reset here because wakeall never clears it, so only a WakeUp failure during this run
            ' can set it.
            lastWakeFailed = False
            For i As Integer = UltraGrid1.Rows.Count - 1 To 0 Step -1
                UltraGrid1.ActiveCell = UltraGrid1.Rows(i).Cells(col_mac)
                allmac = UltraGrid1.ActiveCell.Text.ToString
                row_col_sub = UltraGrid1.DisplayLayout.Bands(0).Columns("Subnet_Mask").Index.ToString
                Dim allip As String
                Dim allsn As String
                UltraGrid1.ActiveCell = UltraGrid1.Rows(i).Cells(row_col_ip)
                allip = UltraGrid1.ActiveCell.Text.ToString
                UltraGrid1.ActiveCell = UltraGrid1.Rows(i).Cells(row_col_sub)
                allsn = UltraGrid1.ActiveCell.Text.ToString
                UltraGrid1.ActiveCell = UltraGrid1.Rows(i).Cells(row_col_dns)
                ' macaddy holds the DNS_Name cell and ipAddy the IP cell; they only label the
                ' error lines.
                macaddy = UltraGrid1.ActiveCell.Text
                UltraGrid1.ActiveCell = UltraGrid1.Rows(i).Cells(row_col_ip)
                ipAddy = UltraGrid1.ActiveCell.Text

                ' A row is filed under its first empty field (MAC, IP, then mask) and labelled by
                ' DNS name, or by IP if the name is empty. A row with neither label is skipped
                ' without a message. In the IP-missing branch the IP label is also empty, so such
                ' rows appear only if they have a DNS name.
                If allmac.ToString.Count = 0 Then
                    If macaddy.Count > 0 Then
                        macAddyError = macAddyError & macaddy & vbCrLf
                        hasmac = True
                    ElseIf ipAddy.Count > 0 Then
                        macAddyError = macAddyError & ipAddy & vbCrLf
                        hasmac = True
                    End If
                ElseIf allip.ToString.Count = 0 Then
                    If macaddy.Count > 0 Then
                        ipError = ipError & macaddy & vbCrLf
                        hasip = True
                    ElseIf ipAddy.Count > 0 Then
                        ipError = ipError & ipAddy & vbCrLf
                        hasip = True
                    End If
                ElseIf allsn.ToString.Count = 0 Then
                    If macaddy.Count > 0 Then
                        subnetError = subnetError & macaddy & vbCrLf
                        hassn = True
                    ElseIf ipAddy.Count > 0 Then
                        subnetError = subnetError & ipAddy & vbCrLf
                        hassn = True
                    End If
                Else
                    wakeall(i)
                End If
            Next
            ' Each error block is appended only if at least one row went into it, so a header
            ' never appears alone.
            If hasmac = True Then
                txtStatusBox.AppendText(macAddyError)
            End If
            If hasip = True Then
                txtStatusBox.AppendText(ipError)
            End If
            If hassn = True Then
                txtStatusBox.AppendText(subnetError)
            End If
            ' PingallHost sets Statusbx when any ping answers, and the shown code clears it only
            ' at load. The last sweep's list is therefore appended once any earlier sweep has
            ' found a host.
            If Statusbx = True Then
                txtStatusBox.AppendText(buff2)
            End If
            ' Shown after every run in which no send failed, even if no row was woken.
            If Not lastWakeFailed Then MessageBox.Show("All WakeOnLAN packet have been sent. The device's should wake up if WakeOnLAN is enabled on the device", "WakeOnLAN Packet's Sent Succesfully", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub


    ''' <summary>
    ''' Rebuilds buff2 as a header followed by the DNS names of every row whose IP cell answers a
    ''' ping, and sets Statusbx when at least one does.
    ''' </summary>
    Public Sub PingallHost()
        Try
            Dim row_col_dns As Integer = UltraGrid1.DisplayLayout.Bands(0).Columns("DNS_Name").Index.ToString
            Dim host_pingeddddddddd As String
            Dim winname As String
            Dim y As Integer
            Dim host As String
            buff2 = "This following host are already awake:" & vbCrLf
            For y = UltraGrid1.Rows.Count - 1 To 0 Step -1
                UltraGrid1.ActiveCell = UltraGrid1.Rows(y).Cells("IP_Address")
                host = UltraGrid1.ActiveCell.Text.ToString
                ' AndAlso skips the ping when the IP cell is empty. If Ping throws, the sweep ends
                ' in the Catch and buff2 keeps the names added so far.
                Dim result As Boolean = host.Length > 0 AndAlso My.Computer.Network.Ping(host)
                If result = True Then
                    UltraGrid1.ActiveCell = UltraGrid1.Rows(y).Cells(row_col_dns)
                    winname = UltraGrid1.ActiveCell.Text.ToString
                    buff2 = buff2 & winname & vbCrLf
                    Statusbx = True

                End If

            Next

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub


End Class
