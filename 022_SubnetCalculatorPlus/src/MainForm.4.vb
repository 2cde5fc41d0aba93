' Calculates IPv4 subnet details and drives the network tools on the main form's IPv4 tab. Query
' splits a dotted address and mask into bytes and combines them with AND and OR into the subnet
' ID, broadcast address, host range and binary forms. The generate button passes that result to a
' worker thread, which walks the host range through IPToLong and LongToIP and adds one grid row
' per address. The shared generatquick flag links the button and the worker: the button sets it to
' start and clears it to stop, and the worker checks it before each address. Worker-thread updates
' to controls go through SetText and SetbtnText, which marshal onto the UI thread, and closing the
' form saves the last inputs to settings.
Imports System.Net

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shows a fixed message box citing the sources of the address class information; any exception
    ''' is written to the error log.
    ''' </summary>
    Private Sub UltraLabel15_Click(sender As Object, e As EventArgs) Handles UltraLabel15.Click
        Try

            MessageBox.Show("           ""Address Classes."" Microsoft TechNet. Microsoft Corporation. 18 Jan. 2008 <http://www.microsoft.com/technet/prodtechnol/windows2000serv/reskit/cnet/cnbb_tcp_zrnh.mspx?mfr=true>." & vbCrLf & "           ""Address Classes."" Lincoln. 18 Jan. 2008 <http://www.university.example/math/networks/ComputerNetworks/InetReference/26.htm>.", "Class Information was cited from The following:", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)

        End Try
    End Sub

    ''' <summary>
    ''' Runs when the host-name lookup finishes. When the returned host name equals the text of the
    ''' address box, the lookup is treated as having found no name, and a fixed message is shown
    ''' instead.
    ''' </summary>
    Private Sub Ipinfo2_OnRequestComplete(sender As Object, e As nsoftware.IPWorks.IpinfoRequestCompleteEventArgs) Handles Ipinfo2.OnRequestComplete
        Try
            If Ipinfo2.HostName = txtAddressv4.Text Then
                txtHostnamev4.Text = ("Unable to Resolve Hostname")
            Else
                txtHostnamev4.Text = (Ipinfo2.HostName)
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Sub Do_Reverse_DNS()



    End Sub


    ''' <summary>
    ''' Pings the address in txtAddressv4 with a 5000 ms timeout (the string "5000" is converted to
    ''' Integer) and shows either the round-trip time, such as "12 ms", or "Timed Out". Output goes
    ''' through SetText, so this can run off the UI thread.
    ''' </summary>
    Sub pinghost()
        Try
            Dim Pingme As New Net.NetworkInformation.Ping
            Try
                ' Exceptions from Send, such as an unresolvable name, are caught by the inner
                ' handler, so they leave txtResponsev4 unchanged and are not written to the error
                ' log.
                Dim reply As Net.NetworkInformation.PingReply = Pingme.Send(txtAddressv4.Text, "5000")
                Dim timedOut As Boolean = reply.Status = Net.NetworkInformation.IPStatus.TimedOut
                If timedOut = True Then


                    SetText("Timed Out")
                Else
                    Me.SetText(reply.RoundtripTime.ToString & " ms")
                End If
            Catch ex As Exception

            End Try
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    ''' <summary>
    ''' Delegate with the same signature as SetbtnText, so the call can be re-posted to the UI
    ''' thread.
    ''' </summary>
    Private Delegate Sub SetbtnTextCallback(ByVal text As String, ByVal btn As Control)
    Private Sub SetbtnText(ByVal text As String, ByVal btn As Control)
        Try
            ' If btn belongs to another thread, the method calls itself through Me.Invoke with the
            ' same arguments. That second pass runs on the UI thread, sees InvokeRequired as False
            ' and sets the text. Invoke waits until it has finished.
            If btn.InvokeRequired Then

                Dim d As New SetbtnTextCallback(AddressOf SetbtnText)
                Me.Invoke(d, New Object() {text, btn})

            Else
                btn.Text = text

            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message & " - Code 9dog ", ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    Private Delegate Sub SetTextCallback(ByVal text As String)
    ''' <summary>
    ''' Same marshalling pattern as SetbtnText, but the target is always txtResponsev4; pinghost
    ''' uses it.
    ''' </summary>
    Private Sub SetText(ByVal text As String)
        Try
            If Me.txtResponsev4.InvokeRequired Then

                Dim d As New SetTextCallback(AddressOf SetText)
                Me.Invoke(d, New Object() {text})

            Else

                txtResponsev4.Text = text
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Queries the ARIN whois server for the address in txtAddressv4 and puts the reply in
    ''' txtOwnerInfov4. The form is assigned to InvokeThrough before the query is sent.
    ''' </summary>
    Sub whois()
        Try
            Whois1.InvokeThrough = Me
            Whois1.Server = "whois.arin.net"
            Whois1.Query(txtAddressv4.Text)
            Dim i As Integer
            Dim strInfo As String = Whois1.DomainInfo.ToString
            ' Cuts the reply at the hint footer. InStr returns the 1-based position of that line,
            ' so Mid(1, i - 1) keeps everything before it. Replies without the footer are shown
            ' whole.
            If strInfo.Contains("# Enter ? for additional hints on searching ARIN's WHOIS database.") Then
                i = InStr(strInfo, "# Enter ? for additional hints on searching ARIN's WHOIS database.", CompareMethod.Text)
                strInfo = Mid(strInfo, 1, i - 1)
            End If


            txtOwnerInfov4.Text = strInfo
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    ''' <summary>
    ''' Pressing Enter (character 13) in the address box runs the host lookup button's click
    ''' handler, passing the key event arguments as its EventArgs.
    ''' </summary>
    Private Sub txtAddressv4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAddressv4.KeyPress
        If e.KeyChar = Chr(13) Then
            btnHostLkUp_Click(sender, e)
        End If
    End Sub

    ' ''' <summary>
    ' ''' Validates the IPv4 address text when the user enters text.
    ' ''' </summary>
    ' ''' <param name="sender">The object that raised the event.</param>
    ' ''' <param name="e">Describes the event that occurred.</param>
    ' ''' <remarks></remarks>
    Private Sub txtAddressv4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddressv4.TextChanged
        ' The mask and section limits are reapplied on every text change. Each numeric section of
        ' the mask is bounded to 0–255, the range of one IPv4 octet.
        Try
            ' Sets the edit type to use the specified mask.
            Me.txtAddressv4.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.UseSpecifiedMask

            ' Sets the default mask for an IPv4 address.
            Me.txtAddressv4.InputMask = "nnn\.nnn\.nnn\.nnn"

            ' Sets the maximum and minimum values for each section in the control.
            For Each section As Infragistics.Win.UltraWinMaskedEdit.SectionBase In Me.txtAddressv4.Sections
                ' Tries to cast the section to Infragistics.Win.UltraWinMaskedEdit.NumberSection.
                Dim numberSection = TryCast(section, Infragistics.Win.UltraWinMaskedEdit.NumberSection)
                ' If the section is an Infragistics.Win.UltraWinMaskedEdit.NumberSection, sets the maximum and minimum values.
                If numberSection IsNot Nothing Then
                    numberSection.MaxValue = 255
                    numberSection.MinValue = 0
                End If
            Next
        Catch ex As Exception
            WriteToErrorLog(ex.Message & " - Code 9f89 ", ex.StackTrace, ex.Source, True)
        End Try

    End Sub
    Public Function Query(ByVal IPAddress As String, ByVal SubnetMASk As String) As SubnetCalc
        Query.SubnetMASk = SubnetMASk
        Query.IPAddress = IPAddress
        Dim IpToCalculateAdd() As Byte = New Byte(3) {}
        Dim IPSubNetmaskctor() As Byte = New Byte(3) {}

        Dim networkbytes() As Byte = New Byte(3) {}
        Dim BroadcastAdd() As Byte = New Byte(3) {}


        Dim arryIPAddressnew As Array
        Dim arrySubnetMasknew As Array

        ' Both strings need at least four dot-separated parts; otherwise the indexing below
        ' throws, and this function does not catch the exception.
        arryIPAddressnew = Split(IPAddress, ".")
        arrySubnetMasknew = Split(SubnetMASk, ".")

        '########Create the Network Address#########

        For i = 0 To 3

            ' Non-numeric parts become 0; a numeric part over 255 makes the Byte assignment below
            ' throw an overflow.
            If Not IsNumeric(arryIPAddressnew(i)) Then arryIPAddressnew(i) = 0
            If Not IsNumeric(arrySubnetMasknew(i)) Then arrySubnetMasknew(i) = 0

            IpToCalculateAdd(i) = arryIPAddressnew(i)
            IPSubNetmaskctor(i) = arrySubnetMasknew(i)

        Next


        For k = 0 To 3

            networkbytes(k) = CInt(IpToCalculateAdd(k)) And CInt(IPSubNetmaskctor(k))

            'Create Brodcast
            Dim BKbyte As Byte

            ' Not on a Byte flips all eight bits, so a mask byte of 240 becomes 15; with an
            ' address byte of 77, that gives 77 Or 15 = 79.
            BKbyte = IpToCalculateAdd(k) Or Not IPSubNetmaskctor(k)
            BroadcastAdd(k) = BKbyte
        Next
        Dim BroadcastAddress As String
        Dim SubnetIDAddress As String
        Dim AddRangeStart As String
        Dim AddRangeFinish As String

        SubnetIDAddress = networkbytes(0).ToString & "." & networkbytes(1).ToString & "." & networkbytes(2).ToString & "." & networkbytes(3).ToString
        BroadcastAddress = BroadcastAdd(0).ToString & "." & BroadcastAdd(1).ToString & "." & BroadcastAdd(2).ToString & "." & BroadcastAdd(3).ToString

        ' The last octet has 1 added as a number before being joined. A network octet of 255 (a
        ' /32 mask) therefore gives the text x.x.x.256, which IPToLong later turns into 0.
        AddRangeStart = networkbytes(0).ToString & "." & networkbytes(1).ToString & "." & networkbytes(2).ToString & "." & networkbytes(3) + 1
        AddRangeFinish = BroadcastAdd(0).ToString & "." & BroadcastAdd(1).ToString & "." & BroadcastAdd(2).ToString & "." & BroadcastAdd(3) - 1

        Query.BroadCasAddress = BroadcastAddress
        Query.SubnetID = SubnetIDAddress
        Query.AddRangeStart = AddRangeStart
        Query.AddRangeFinish = AddRangeFinish
        'set binary subnet mask

        Dim strAddressBinary(3) As String

        For f = 0 To 3

            ' Each mask octet is converted to binary and left-padded with zeros to eight digits,
            ' so 240 becomes "11110000" and 0 becomes "00000000".
            strAddressBinary(f) = Me.DecimalToBinary(arrySubnetMasknew(f))
            If Len(strAddressBinary(f)) < 8 Then
                For zk = 1 To 8 - Len(strAddressBinary(f))

                    strAddressBinary(f) = 0 & strAddressBinary(f)
                Next
            End If

        Next

        Dim SubnetBinary As String

        SubnetBinary = strAddressBinary(0) & "." & strAddressBinary(1) & "." & strAddressBinary(2) & "." & strAddressBinary(3)
        Query.BinarySubnetAdd = SubnetBinary

        'set binary IP address
        Dim strIpAddressBinary(3) As String

        For f = 0 To 3

            strIpAddressBinary(f) = Me.DecimalToBinary(arryIPAddressnew(f))
            If Len(strIpAddressBinary(f)) < 8 Then
                For zk = 1 To 8 - Len(strIpAddressBinary(f))

                    strIpAddressBinary(f) = 0 & strIpAddressBinary(f)
                Next
            End If

        Next

        Dim IPBinary As String

        IPBinary = strIpAddressBinary(0) & "." & strIpAddressBinary(1) & "." & strIpAddressBinary(2) & "." & strIpAddressBinary(3)
        Query.BinaryIPAdd = IPBinary


        ' MaxHost counts the inclusive range from AddRangeStart to AddRangeFinish: 254 - 1 + 1 =
        ' 254 in the /24 example.
        Dim costart As Long
        costart = Me.IPToLong(AddRangeFinish)

        Dim coend As Long
        coend = Me.IPToLong(AddRangeStart)

        Query.MaxHost = costart - coend + 1
    End Function


    ''' <summary>
    ''' Reads the string from right to left, weighting the i-th digit from the right by 2^(i−1);
    ''' "11110000" gives 16+32+64+128 = 240. Each character is converted to a number before the
    ''' multiplication.
    ''' </summary>
    Function BinaryToDecimal(ByVal Binary As String) As Long
        Dim i As Integer
        Dim k As Long
        For i = 1 To Len(Binary)

            k += Mid(Binary, Len(Binary) - i + 1, 1) * (2 ^ (i - 1))
        Next
        BinaryToDecimal = k

    End Function

    ''' <summary>
    ''' Builds the binary digits by repeated Mod 2 and integer division, prepending each remainder.
    ''' For example, 13 yields remainders 1, 0, 1, 1 and the string "1101", while 0 gives "0". Str
    ''' puts a leading space before non-negative numbers, which Trim removes.
    ''' </summary>
    Function DecimalToBinary(ByVal DecimalNum As Long) As String

        Dim tmp As Long
        Dim BinaryNum As String
        tmp = DecimalNum
        BinaryNum = Trim(Str(tmp Mod 2))
        tmp = tmp \ 2

        While (tmp <> 0)
            BinaryNum = Trim(Str(tmp Mod 2)) & BinaryNum
            tmp = tmp \ 2
        End While
        DecimalToBinary = BinaryNum

    End Function

    ''' <summary>
    ''' Builds a dotted mask from a bit count. strones already starts with one octet of ones, so the
    ''' mask ends up with 8 + Numbits leading ones. The result carries the fixed address 10.1.1.1.
    ''' </summary>
    Public Function SubnetBits(ByVal Numbits As Integer) As SubnetCalc
        Dim completed As Boolean
        Dim remainder As Integer
        Dim strzeros As String

        Dim strones As String = "11111111."
        Dim onsum As Integer = 0
        completed = False
        Dim num As Decimal
        num = Numbits / 8
        While completed = False
            ' Whole octets of ones are added while more than one octet's worth remains. The last,
            ' possibly partial, octet then adds num * 8 ones, rounded by Convert.ToInt32; Numbits
            ' 4 gives num 0.5, so 4 ones and onsum 4.
            If num > 1 Then
                num = num - 1
                For i = 1 To 8
                    onsum = onsum + 1
                    strones = strones & "1"
                Next
                strones = strones & "."

            Else
                If num <= 1 Then
                    remainder = Convert.ToInt32(num * 8)
                    For con = 1 To remainder
                        onsum += 1
                        strones = strones & "1"
                    Next
                    completed = True
                Else
                    If num = 0 Then
                        completed = True

                    End If

                End If
            End If
        End While
        completed = False
        ' Zeros fill the rest of the 24 bits after the first octet, using the same
        ' whole-then-partial pattern. With onsum 4, num becomes 2.5, so 8, 8 and then 4 zeros are
        ' appended, giving "11111111.111100000000.00000000.0000".
        num = 24 - onsum

        num = num / 8

        If num < 24 Then
            While completed = False

                If num > 1 Then
                    num = num - 1
                    For i = 1 To 8

                        strones = strones & "0"
                    Next
                    strones = strones & "."

                Else
                    If num <= 1 Then
                        remainder = Convert.ToInt32(num * 8)
                        For con = 1 To remainder
                            strones = strones & "0"
                        Next
                        completed = True
                    Else
                        If num = 0 Then
                            completed = True
                        End If
                    End If
                End If
            End While
        End If
        Dim strbits As Array

        ' The dots do not always fall on octet boundaries, because zeros continue a partial octet.
        ' Appending nine zeros and keeping the first eight characters forces each of the first
        ' four parts to exactly eight digits, so the example becomes 11111111, 11110000, 00000000,
        ' 00000000, which is 255.240.0.0.
        strbits = Split(strones, ".")

        For k = 0 To 3
            strbits(k) = strbits(k) + "000000000"
            strbits(k) = Mid(strbits(k), 1, 8)
        Next

        Dim SubnetArry(6) As String
        SubnetArry(0) = Me.BinaryToDecimal((strbits(0)))
        SubnetArry(1) = "."
        SubnetArry(2) = Me.BinaryToDecimal(strbits(1))
        SubnetArry(3) = "."

        SubnetArry(4) = Me.BinaryToDecimal(strbits(2))
        SubnetArry(5) = "."
        SubnetArry(6) = Me.BinaryToDecimal(strbits(3))
        strzeros = (SubnetArry(0).ToString & SubnetArry(1).ToString & SubnetArry(2).ToString & SubnetArry(3).ToString & SubnetArry(4).ToString & SubnetArry(5).ToString & SubnetArry(6).ToString)


        SubnetBits.IPAddress = "10.1.1.1"
        SubnetBits.SubnetMASk = strzeros
    End Function

    ''' <summary>
    ''' Toggles generation using generatquick. When the flag is clear, this sets it, changes the
    ''' button to "Stop", rejects an empty address or mask (restoring the flag and the button),
    ''' clears the grid, runs Query, shows the summary in label33 and starts the worker. When the
    ''' flag is set, this clears it and restores the button text.
    ''' </summary>
    Private Sub btnSubnetGenerate_Click(sender As Object, e As EventArgs) Handles btnSubnetGenerate.Click
        Try

            Dim SubCalc As SubnetCalc
            Dim GenThread As Threading.Thread
            If generatquick = False Then


                btnSubnetGenerate.Text = "Stop"
                generatquick = True
                If txtSubnetAddress.Text = "" Then
                    MessageBox.Show("Please Enter a Valid Subnet Address", "Invalid Subnet Address", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    generatquick = False
                    btnSubnetGenerate.Text = "Generate"
                    Exit Sub
                End If
                If txtSubnetMask.Text = "" Then
                    MessageBox.Show("Please Selecet a Subnet Mask.", "No Subnet Mask Selected", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    generatquick = False
                    btnSubnetGenerate.Text = "Generate"
                    Exit Sub
                End If
                DataSourceSubnetAdd.Rows.Clear()
                SubCalc = Me.Query(txtSubnetAddress.Text, txtSubnetMask.Text)

                label33.Text = "Subnet Address: " & SubCalc.SubnetID & " Address Range: " & SubCalc.AddRangeStart _
                    & " - " & SubCalc.AddRangeFinish & " Broadcast Address: " & SubCalc.BroadCasAddress

                GenThread = New Threading.Thread(AddressOf SubnetAddGeneratThread)

                ' The SubnetCalc is passed as the thread's start argument, so the worker uses the
                ' computed range without calling Query again.
                GenThread.Start(SubCalc)
            Else
                If generatquick = True Then
                    generatquick = False

                    btnSubnetGenerate.Text = "Generate"
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message & " - Code 95rt ", ex.StackTrace, ex.Source, True)
        End Try

    End Sub
    Sub SubnetAddGeneratThread(ByVal SubCalc As SubnetCalc)
        If generatquick = False Then
            SetbtnText("Generate", btnSubnetGenerate)
            Exit Sub
        End If
        Dim stringarray(2) As String

        Dim Lowadd As Long
        Lowadd = Me.IPToLong(SubCalc.AddRangeStart)

        Dim highadd As Long
        highadd = Me.IPToLong(SubCalc.AddRangeFinish)

        Dim SubIPLong As Long
        SubIPLong = IPToLong(txtSubnetMask.Text)

        ' Lowadd is 0 when AddRangeStart could not be parsed, because IPToLong reports that case
        ' as 0.
        If highadd > Lowadd And Lowadd <> 0 Then ' 0: the start is no address (e.g. x.x.x.256 for a /32)


            Dim genrangecount As Integer = CInt(highadd - Lowadd)
            ' For ranges wider than &HFFFF (65535) addresses, the end is moved to Lowadd + &H8AE
            ' and the user is asked to confirm. Answering No returns without adding rows.
            If genrangecount > &HFFFF Then
                highadd = Lowadd + &H8AE

                If MessageBox.Show("This Subnet Mask And Address Combination would Generate " & genrangecount.ToString & " Addresses are you Sure You Wish to continue. It will be limited to 65535." _
                                   , "Generate " & genrangecount.ToString & " Addresses", _
                         MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then

                    Exit Sub
                End If

            End If

            Dim c As Long
            For c = Lowadd To highadd

                ' Checked before each address, so a second click stops the loop. The button text
                ' is reset through SetbtnText because this code runs off the UI thread.
                If generatquick = False Then
                    SetbtnText("Generate", btnSubnetGenerate)
                    Exit Sub
                End If

                stringarray(0) = LongToIP(c)

                stringarray(1) = SubCalc.SubnetMASk
                stringarray(2) = "Generated Using The IP Address " & SubCalc.IPAddress & " and the Subnet Mask " & SubCalc.SubnetMASk
                DataSourceSubnetAdd.Rows.Add(stringarray)

            Next
            ' On normal completion the flag is cleared, so the next click starts a new run.
            generatquick = False
            SetbtnText("Generate", btnSubnetGenerate)
        End If
    End Sub
    ''' <summary>
    ''' Saves the last-used classful address, mask, bit counts and IPv6 inputs to My.Settings, then
    ''' runs FormClosingCode. If any step throws, End stops the program at once.
    ''' </summary>
    Private Sub MainForm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try

            My.Settings.LastIP = txtClassfuladdress.Text
            My.Settings.lastmask = txtSubnetMask.Text
            My.Settings.hostbits = cmbClassfulHostBits.Text
            My.Settings.subnetbits = cmbClassfulSubnetBits.Text
            My.Settings.ip6lastmask = Me.IP6_ISP_TEXT.Text
            My.Settings.ip6subnetbits = Me.IP6_Num_subnet_bits.Text
            My.Settings.LastIPv6 = Me.IP6_assigned_network_address_txt.Text
            FormClosingCode()
        Catch ex As Exception
            End
        End Try
    End Sub
    Public Function SubnetMastkResolve(ByVal binarymask As String) As String
        SubnetMastkResolve = ""


        Dim first, Second, third, Fourth As String
        Dim BinaryArray As Array

        BinaryArray = Split(binarymask, ".")
        first = Me.BinaryToDecimal(BinaryArray(0))
        Second = Me.BinaryToDecimal(BinaryArray(1))
        third = Me.BinaryToDecimal(BinaryArray(2))
        Fourth = Me.BinaryToDecimal(BinaryArray(3))

        SubnetMastkResolve = (first & "." & Second & "." & third & "." & Fourth)

    End Function

    Public Function IPToLong(ByVal ipAddress As String) As Long
        Try

            Dim ipaddra As IPAddress
            ipaddra = ipaddra.Parse(ipAddress)

            Return CLng(ipaddra.GetAddressBytes()(0)) << 24 Or CLng(ipaddra.GetAddressBytes()(1)) << 16 Or CLng(ipaddra.GetAddressBytes()(2)) << 8 Or ipaddra.GetAddressBytes()(3)
        Catch ex As Exception
            Return 0
        End Try
    End Function


    Public Function LongToIP(ByVal ipAddress As Long) As String
        Try

            Dim ip As New IPAddress(ipAddress)


            Dim Bytearry() As Byte = ip.GetAddressBytes
            Array.Reverse(Bytearry)

            Dim nextHop As Long = BitConverter.ToUInt32(Bytearry, 0)

            Return New IPAddress(nextHop).ToString

        Catch ex As Exception
            Return "0"
        End Try

    End Function
    Public Function GetFirstHost(ByVal SubnetMask As String, ByVal IPaddress As String)
        Dim IpToCalculate As Array
        Dim SubnetMaskArray As Array
        IpToCalculate = Split(IPaddress, ".")
        SubnetMaskArray = Split(SubnetMask, ".")

        Dim adresultarry(3) As Integer
        Dim IpToCalculateAdd(3) As Byte
        Dim IpSubNetmask(3) As Byte


        For i = 0 To 3


            IpToCalculateAdd(i) = IpToCalculate(i)
            IpSubNetmask(i) = SubnetMaskArray(i)

        Next
        For i = 0 To 3
            adresultarry(i) = (IpToCalculateAdd(i) And IpSubNetmask(i))


        Next
        adresultarry(3) = adresultarry(3) + 1

        Dim strFirstHost As String

        strFirstHost = adresultarry(0).ToString & "." & adresultarry(1).ToString & "." & adresultarry(2).ToString & "." & adresultarry(3).ToString

        Return strFirstHost

    End Function

End Class
