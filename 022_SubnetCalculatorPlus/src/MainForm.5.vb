Imports Infragistics.UltraGauge.Resources
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The mask and the address must each split into at least four dotted parts. Each part must
    ''' convert to a Byte, so a value outside 0 to 255 or a non-numeric part throws.
    ''' </summary>
    Public Function GetLastHost(ByVal SubnetMask As String, ByVal IPaddress As String)
        Dim iplastnetoctet(3) As Integer
        Dim lastinc(3) As Integer
        Dim subnetcharacteristics(3) As String
        Dim arrTempIP As Array 'String
        Dim arrTempSubnet As Array 'String
        arrTempIP = Split(IPaddress, ".")
        arrTempSubnet = Split(SubnetMask, ".")
        Dim ipvals(3) As Byte
        Dim maskvals(3) As Byte
        Dim netandhostresult(3) As Integer
        For i = 0 To 3 'convert strings to integer/byte format
            ipvals(i) = arrTempIP(i)
            maskvals(i) = arrTempSubnet(i)
        Next

        For i = 0 To 3
            netandhostresult(i) = ipvals(i) Or Not maskvals(i)
        Next
        ' Only the last octet is decremented. The example above becomes 192.168.1.254.
        netandhostresult(3) = netandhostresult(3) - 1 'subtract from the last octet to turn the broadcast into last host
        GetLastHost = netandhostresult(0).ToString & "." & netandhostresult(1).ToString & "." & netandhostresult(2).ToString & "." & netandhostresult(3).ToString
    End Function
    Private Sub txtClassfuladdress_LostFocus( _
    ByVal sender As Object, ByVal e As System.EventArgs) Handles txtClassfuladdress.LostFocus
        ' * If an octet is empty, ".255.", then consider it as a zero, ".0."
        ' * If an octet is greater than 255, then make it 255
        ' * If an octet has leading positive zeros, remove them
        ' * If the lead leading digit is a period, then prepend a 1

        ' IP addresses must not start with with zeros, assume starting with a period - a - partial substitute IP address in in Class A.
        If Strings.Left(txtClassfuladdress.Text, 1) = "." Then txtClassfuladdress.Text = "1" & txtClassfuladdress.Text

        Dim strIPAddressOctets() As String
        Dim octets(4) As Integer
        Dim ipaddress As String = txtClassfuladdress.Text
        Dim outputstring As String = ""
        Dim i As Integer

        ' This expects at least four dotted parts. Fewer parts raise an index error in the loop
        ' below.
        strIPAddressOctets = Split(txtClassfuladdress.Text, ".")
        ' After these two checks the first octet lies in 1 to 223, which keeps it within classes A
        ' to C.
        If INT_Dordevan(strIPAddressOctets(0)) = 0 Then strIPAddressOctets(0) = "1"
        If INT_Dordevan(strIPAddressOctets(0)) > 223 Then strIPAddressOctets(0) = "223"
        ' Add a zero in empty octets.
        For i = 0 To 3
            octets(i) = INT_Dordevan(strIPAddressOctets(i))
            If octets(i) > 255 Then octets(i) = 255
            If octets(i) < 0 Then octets(i) = 0
            ' The octets are Integers, so ToString drops leading zeros. For example, "010" is
            ' written back as 10.
            outputstring = outputstring & octets(i).ToString
            If i < 3 Then outputstring = outputstring & "."
        Next
        ' Write IP address
        txtClassfuladdress.Text = outputstring

    End Sub
    Private Sub txtClassfuladdress_ValueChanged( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtClassfuladdress.ValueChanged
        Try
            ' Assume that most IP Addresses are used for subnetting.
            ' Case 1 - Calculate Subnet and host bits for an IP address with periods and valid octets. (At end of this routine)
            ' Case 2 - Enter the subnet class
            Dim strIP As String = ""
            Dim intPeriod1 As Integer
            Dim intPeriod2 As Integer
            Dim intPeriod3 As Integer
            Dim strCalcNetValue As String
            Dim strCalcHostValue As String

            '' de-format the existing binary data and use this as a workspace. Pick up the current IP string.
            strIP = txtClassfuladdress.Text
            ' (Use one of the built- in utility programs to get the decimal address and
            ' its binary equivalent.)
            zlblBinIPAddOctets.Text = getbinaddress(strIP)

            Dim strArray As Array
            Dim x As Integer
            Dim binaddress As String = ""
            strArray = Split(strIP, ".")
            ' do some verification - IP address must be numeric
            For x = 0 To 3
                ' A non-numeric part leaves the handler before the combo boxes are cleared, so the
                ' previous choices stay on screen.
                If Not IsNumeric(strArray(x)) Then
                    strArray(x) = 0
                    Exit Sub
                End If
                binaddress = binaddress + strArray(x) + "."
            Next x

            ' Wipe out all of the possibilities.
            Me.cmbClassfulSubnetMask.Items.Clear()  'net mask
            Me.cmbClassfulHostBits.Items.Clear()    ' host bits
            Me.cmbClassfulSubnetBits.Items.Clear()  ' subnet bits
            Me.lbldecimadd.Text = "Decimal Address: " & IPToLong(strIP).ToString

            Try
                intPeriod1 = InStr(strIP, ".", CompareMethod.Text)
                intPeriod2 = InStr(intPeriod2 + 1, strIP, ".", CompareMethod.Text)
                intPeriod3 = InStr(intPeriod3 + 1, strIP, ".", CompareMethod.Text)
            Catch
                ' do nothing
            End Try

            If intPeriod3 <> 0 Then
                'Case 1

                Dim classvalue As String = Mid(strIP, 1, intPeriod1 - 1)


                ' Wipe out the possibilities for subnet bits

                Dim x2 As Integer
                For x2 = 1 To 32
                    Me.cmbClassfulSubnetBits.Items.Add(x2)
                Next x2
                ' Add the host bit options Range 0 to 32
                For x2 = 0 To 32
                    Me.cmbClassfulHostBits.Items.Add(x2)
                Next x2
                ' Get subnet masks.
                Dim x3 As Integer
                ' This builds one mask per prefix length from /1 to /32. The zero padding keeps
                ' all four 8-character slices filled for any length up to 32. For example, x3 = 20
                ' gives 11111111, 11111111, 11110000 and 00000000.
                For x3 = 1 To 32
                    Dim str1 As String = ""
                    Dim str2 As String = ""
                    Dim str3 As String = ""
                    Dim str4 As String = ""
                    Dim strMask As String = ""
                    Dim strSubnetMask As String
                    Dim intloop As Integer
                    For intloop = 1 To x3
                        strMask = strMask & "1"
                    Next intloop
                    strMask = strMask & "00000000000000000000000000000000000000000000000"
                    str1 = Mid(strMask, 1, 8)
                    If Val(str1) = 0 Then
                        str1 = "0"
                        txtClassfuladdress.Text = "0" & txtClassfuladdress.Text
                    End If

                    str2 = Mid(strMask, 9, 8)
                    str3 = Mid(strMask, 17, 8)
                    str4 = Mid(strMask, 25, 8)
                    strSubnetMask = SubnetMastkResolve(str1 & "." & str2 & "." & str3 & "." & str4)
                    Me.cmbClassfulSubnetMask.Items.Add(strSubnetMask)
                Next x3


                Dim Subnetbitvalue As String = ""

                ' Need to determine what the standard network usage is previously called "Class"
                ' Wipe out the possibilities for subnetbits

                Me.cmbClassfulSubnetBits.Items.Clear()
                ' "N/A" is kept in the list so the supernetting branch of
                ' classfull_subnet_mask_changed can select it.
                Me.cmbClassfulSubnetBits.Items.Add("N/A")        ' For class D and E addreses
                ' The subnet mask has already been set
                ' The maximum set of subnet bits is 24 divided by the class size.
                ' Class A, B, C, D, and E addresses will be given a subnet mask based on the subnet mask for that class.
                ' All other masks are supernetted. (Class C is the only allowed supernetted class.)


                Select Case CType(classvalue, Double)
                    Case Is <= 126
                        Subnetbitvalue = "255.0.0.0"
                        ' The subnet bits should not exceed 24 bits for this class ( 26 .. 28 .. 30 ..)
                        For x2 = 0 To 24
                            Me.cmbClassfulSubnetBits.Items.Add(x2)
                        Next x2
                    Case Is <= 191
                        Subnetbitvalue = "255.255.0.0"
                        ' The subnet bits should not exceed 16 bits for this class ( 2 .. 4 .. 6 ..)
                        For x2 = 0 To 16
                            Me.cmbClassfulSubnetBits.Items.Add(x2)
                        Next x2
                    Case Is <= 254
                        Subnetbitvalue = "255.255.255.0"
                        ' The subnet bits should not exceed 8 bits for this class ( 2 .. 4 .. 6 ..)
                        For x2 = 0 To 8
                            Me.cmbClassfulSubnetBits.Items.Add(x2)
                        Next
                End Select

                ' Set the default class subnet mask
                Dim x5 As Integer
                For x5 = 0 To Me.cmbClassfulSubnetMask.Items.Count - 1
                    If Me.cmbClassfulSubnetMask.Items(x5).ToString = Subnetbitvalue Then
                        Me.cmbClassfulSubnetMask.SelectedIndex = x5
                    End If
                Next x5

                ' Fill in info for each class of IP Address
                If CType(classvalue, Double) = 127 Then
                    Me.lbladdinfo.Text = "Class A - Internal Loopback"
                ElseIf CType(classvalue, Double) <= 126 Then
                    Me.lbladdinfo.Text = "Class A - 0nnnnnnn.hhhhhhhh.hhhhhhhh.hhhhhhhh"
                ElseIf CType(classvalue, Double) <= 191 Then
                    Me.lbladdinfo.Text = "Class B - 10nnnnnn.nnnnnnnn.hhhhhhhh.hhhhhhhh"
                ElseIf CType(classvalue, Double) <= 223 Then
                    Me.lbladdinfo.Text = "Class C - 110nnnnn.nnnnnnnn.nnnnnnnn.hhhhhhhh"
                ElseIf CType(classvalue, Double) <= 239 Then
                    Me.lbladdinfo.Text = "Class D - Multicast Address"
                ElseIf CType(classvalue, Double) <= 255 Then
                    Me.lbladdinfo.Text = "Class E - Reserved Address"
                End If

            End If


            ' Case 1 - Calculate Subnet and host bits for an IP address with periods and valid octets.

            '' This routine calculates the subnet based on the classful subnet mask.
            classfull_subnet_mask_changed()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message & " - Code 9i8 ", ex.StackTrace, ex.Source, True)
        End Try

    End Sub
    Public Function getbinaddress(ByVal ipaddress As String) As String
        ' Take a decimal address and convert it into the equivelant binary equivalent
        Dim binaddress As String = ""
        Dim ip1 As String
        Dim ip2 As String
        Dim ip3 As String
        Dim ip4 As String
        Dim resultantip As Integer
        Dim strCalcNetValue As String
        Dim strCalcHostValue As String
        Dim Period1 As String
        Dim Period2 As String
        Dim Period3 As String
        Dim x As Integer
        Dim y As Integer
        Dim z As Integer
        Dim w As Integer
        Dim sSubnetMaskSegments(3) As String


        Try

            Period1 = InStr(ipaddress, ".", CompareMethod.Text)
            ' If there is no period, Period1 is 0 and Mid gets a negative length. That throws, so
            ' the result is all zeros.
            strCalcNetValue = Mid(ipaddress, 1, Period1 - 1)
            ip1 = DecimalToBinary(strCalcNetValue)
            ' pad to eight places in every case
            For x = 1 To 8 - ip1.Count
                ip1 = "0" & ip1
            Next x
        Catch
            ' error return
            binaddress = "00000000.00000000.00000000.00000000"
            getbinaddress = binaddress
            Exit Function
        End Try

        Try
            ' Do second period
            Period2 = InStr(Period1 + 1, ipaddress, ".", CompareMethod.Text)
            strCalcNetValue = Mid(ipaddress, Period1 + 1, Period2 - Period1 - 1)
            ip2 = DecimalToBinary(strCalcNetValue)
            ' pad to eight places in every case
            For y = 1 To 8 - ip2.Count
                ip2 = "0" & ip2
            Next y
        Catch
            binaddress = ip1 & ".00000000.00000000.00000000"
            getbinaddress = binaddress
            Exit Function
        End Try
        Try
            ' Do third period
            Period3 = InStr(Period2 + 1, ipaddress, ".", CompareMethod.Text)
            strCalcNetValue = Mid(ipaddress, Period2 + 1, Period3 - Period2 - 1)
            ip3 = DecimalToBinary(strCalcNetValue)
            ' pad to eight places in every case
            For z = 1 To 8 - ip3.Count
                ip3 = "0" & ip3
            Next z
        Catch
            binaddress = ip1 & "." & ip2 & ".00000000.00000000"
            getbinaddress = binaddress
            Exit Function
        End Try
        Try
            ' Do last octet
            strCalcNetValue = Mid(ipaddress, Period3 + 1)
            ip4 = DecimalToBinary(strCalcNetValue)
            ' pad to eight places in every case
            For w = 1 To 8 - ip4.Count
                ip4 = "0" & ip4
            Next w
        Catch
            binaddress = ip1 & "." & ip2 & "." & ip3 & ".00000000"
            getbinaddress = binaddress
            Exit Function
        End Try
        binaddress = ip1 & "." & ip2 & "." & ip3 & "." & ip4
        getbinaddress = binaddress
    End Function

   Private Sub cmbClassfulSubnetMask_KeyPress( _
      ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbClassfulSubnetMask.KeyPress

      ' Enter in any of these combo boxes runs the generate button.
      If e.KeyChar = Chr(13) Then
         btnClassfulGenerate_Click(sender, e)
      End If

   End Sub

   Private Sub cmbClassfulSubnetMask_ValueChanged( _
      ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbClassfulSubnetMask.ValueChanged
      ' This routine calculates the subnet based on the classful subnet mask.

      classfull_subnet_mask_changed()

   End Sub
    Public Sub classfull_subnet_mask_changed()
        Try
            ' Exit the routine when not valid.
            ' Class B has 16 bits for Subnetting
            ' Class A and others have 8 bits for Subnetting
            ' Calculates the subnetmask from cmbClassful
            ' Calculates the subnetbits
            ' Calculates the hostmasks from cmbClassful
            ' Calculates the numbers of subnets and hosts

            '' Calculate subnet mask from cmbmask
            Dim strClassFulMask As String = cmbClassfulSubnetMask.Text
            ' Redo the binary address where all four parts are visualized
            zlblBinSubnetMAskOctets.Text = getbinaddress(strClassFulMask)
            ' quit if the combobox is empty
            If strClassFulMask = "" Then Exit Sub

            ' get subnet mask into an array of subnet masks. This is easier to parse than a string.
            Dim strArrayMasks As Array
            strArrayMasks = Split(strClassFulMask, ".")

            ' do some verification - Subnet must be numeric
            Dim intOctet As Integer
            ' Non-numeric octets count as 0. Fewer than four parts throws, and the catch below
            ' logs it.
            For intOctet = 0 To 3
                If Not IsNumeric(strArrayMasks(intOctet)) Then
                    strArrayMasks(intOctet) = "0"
                End If
            Next intOctet

            ' Get each octet as a string
            Dim str1, str2, str3, str4 As String
            str1 = DecimalToBinary(strArrayMasks(0))
            str2 = DecimalToBinary(strArrayMasks(1))
            str3 = DecimalToBinary(strArrayMasks(2))
            str4 = DecimalToBinary(strArrayMasks(3))

            Dim x1, x2, x3, x4, subnetbitscount As Integer

            ' Get the last non zero part of each of the four parts
            x1 = InStrRev(str1, "1") ' 11100000 gets 3
            x2 = InStrRev(str2, "1") ' 11110000 gets 4
            x3 = InStrRev(str3, "1") ' 11110111 gets 8
            x4 = InStrRev(str4, "1") ' 11111110 gets 7

            '' Get the sum of the non zero blocks = x1+x2+x3+x4
            subnetbitscount = x1 + x2 + x3 + x4

            ' Place the host bits into its combo box
            Dim bits As String = (32 - subnetbitscount).ToString
            ' if x1 + x2 + x3 + x4 = 3 + 4 + 6 + 7 = 20
            ' then 32 - 20 = 12
            ' if 11111100  mask (subnet bits value) then there are 2 host bits (2 ^ 2 = 4 hosts - 2)

            Dim v3 As Integer
            ' If this selection raises cmbClassfulHostBits.ValueChanged, that handler writes 32
            ' minus the host bits into txtgaugemask. txtgaugemask is read further down, so this
            ' step has to come first.
            For v3 = 0 To cmbClassfulHostBits.Items.Count - 1
                If cmbClassfulHostBits.Items(v3).ToString = bits Then
                    cmbClassfulHostBits.SelectedIndex = v3
                End If
            Next v3

            ' Case for classful subnet bits - get the selected class and find the calc value.
            Dim strClassFullIP As String
            Dim arrPart As Array
            Dim intPart1 As Integer
            Dim intResultantClassfullBits As Integer
            strClassFullIP = txtClassfuladdress.Text
            arrPart = Split(strClassFullIP, ".")
            intPart1 = INT_Dordevan(arrPart(0))
            ' Get the subnet maskbits here
            Dim tempbitcount As Integer
            ' The text is converted to Integer implicitly. A non-numeric value throws and is
            ' logged by the catch.
            tempbitcount = txtgaugemask.Text

            Select Case intPart1
                Case Is <= 126
                    intResultantClassfullBits = tempbitcount - 8
                Case Is <= 191
                    intResultantClassfullBits = tempbitcount - 16
                Case Is <= 254
                    intResultantClassfullBits = tempbitcount - 24
            End Select

            If CInt(intResultantClassfullBits) < 0 Then
                Me.lblWarnSubnetType.Text = "Supernetting - CIDR"
                lblWarnSubnetType.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                ' Make the number of subnets = N/A (Not Applicable)
                txtnumsubnets.Text = "N/A"

                ' Set the default value to the N/A Choice in the UltraComboEditor
                Dim x5 As Integer
                For x5 = 0 To Me.cmbClassfulSubnetBits.Items.Count - 1
                    If Me.cmbClassfulSubnetBits.Items(x5).ToString = "N/A" Then
                        Me.cmbClassfulSubnetBits.SelectedIndex = x5
                    End If
                Next x5

            Else
                Me.lblWarnSubnetType.Text = "Subnetting"
                lblWarnSubnetType.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                ' Set the default value to the correct bit choice in the UltraComboEditor
                Dim x5 As Integer
                For x5 = 0 To Me.cmbClassfulSubnetBits.Items.Count - 1
                    If Me.cmbClassfulSubnetBits.Items(x5).ToString = intResultantClassfullBits.ToString Then
                        Me.cmbClassfulSubnetBits.SelectedIndex = x5
                    End If
                Next x5

            End If

            '' Calculate the number of hosts from the host bits
            Dim strpower As Long = Math.Pow(2, CInt(cmbClassfulHostBits.Text.ToString))
            ' If it is  a large network, then subtract 2 from the number of hosts.
            If strpower <> 1 And strpower <> 2 Then strpower = strpower - 2

            ' Case 1 - Calculate Subnet and host bits for an IP address with periods and valid octets.
            txtnumhosts.Text = Str(strpower)


            ' Get the number of subnets based on the subnet number of bits variable
            If cmbClassfulSubnetBits.Text.ToString = "N/A" Then Exit Sub

            ' This counts every subnet, including the all-zeros and all-ones ones. For example, 4
            ' subnet bits give 16.
            Dim strpower2 As Long = Math.Pow(2, INT_Dordevan(cmbClassfulSubnetBits.Text.ToString))
            txtnumsubnets.Text = CStr(strpower2)

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message & " - Code 9p5", ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    Private Sub cmbClassfulSubnetBits_KeyPress( _
      ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbClassfulSubnetBits.KeyPress

        If e.KeyChar = Chr(13) Then
            btnClassfulGenerate_Click(sender, e)
        End If

    End Sub
    Private Sub cmbClassfulMaskBits_ValueChanged( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbClassfulSubnetBits.ValueChanged

        ' Exit the routine when not valid.
        ' Class C has 24 network bits
        ' Class B has 16 network bits
        ' Class A has 8 network bits

        Try
            ' Get  IP address
            Dim varBits As Integer
            ' value that riseds the subnet MASK
            Dim strIP As String = txtClassfuladdress.Text
            Dim intPart1 As Integer

            ' Part one for the address has already been verified.
            ' VERIFY THAT THE CHOICE IS NUMERIC
            Dim arrSeveralParts As Array
            ' convert the dotted decimal notation to an array of parts
            arrSeveralParts = Split(strIP, ".")
            ' do some verification - IP address must be numeric
            If Not IsNumeric(arrSeveralParts(0)) Then
                arrSeveralParts(0) = "0"
                ' don't exit the sub.
            End If
            '' Get the first octect for the sake of getting the mask bit correct.
            intPart1 = arrSeveralParts(0)

            Dim strMaskBits As String = cmbClassfulSubnetBits.Text
            ' "N/A" leaves the gauge value unchanged.
            If strMaskBits = "N/A" Then Exit Sub

            ' This is the inverse of the step in classfull_subnet_mask_changed: the subnet bits
            ' plus the class default give the prefix length. For example, 172.x with 4 subnet bits
            ' gives 20. A first octet above 254 leaves varBits at 0.
            If intPart1 <= 126 Then
                varBits = strMaskBits + 8
            ElseIf intPart1 <= 191 Then
                varBits = strMaskBits + 16
            ElseIf intPart1 <= 254 Then
                varBits = strMaskBits + 24
            End If
            txtgaugemask.Text = varBits

            Check_Input_Fields_To_Be_Valid()

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message & " - Code 9bn ", ex.StackTrace, ex.Source, True)
        End Try

    End Sub

   Private Sub cmbClassfulHostBits_KeyPress( _
      ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbClassfulHostBits.KeyPress

      If e.KeyChar = Chr(13) Then
         btnClassfulGenerate_Click(sender, e)
      End If

   End Sub

    Private Sub cmbClassfulHostBits_ValueChanged( _
    ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbClassfulHostBits.ValueChanged

        Dim value As Integer
        Dim hostbits As Integer

        Try
            ' An exception here, for example when no item is selected after the list is cleared,
            ' is only logged.
            value = CInt(cmbClassfulHostBits.SelectedItem.ToString)
            ' hostbits here holds 32 minus the chosen host bits, which is the prefix length. For
            ' example, 12 host bits give 20.
            hostbits = 32 - value
            txtgaugemask.Text = hostbits
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message & " - Code 9q1 ", ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    Public Sub loadgauge()
        Dim da As NumericAxis

        Try


            With CType(Me.GaugeMaskBits.Gauges(0), LinearGauge)
                da = CType(.Scales(4).Axis, NumericAxis)
                da.StartValue = 0
                da.EndValue = 32
                Me.Scrollgaugemask.Minimum = 0
                Me.Scrollgaugemask.Maximum = 49
                ' The 0 to 32 scale puts a tick at each octet boundary.
                da.TickmarkInterval = 8
                txtgaugemask.Text = 1
                Scrollgaugemask.Value = 28


                With CType(.Scales(4).Markers(0), LinearGaugeMarker)
                    .Value = 28
                End With


            End With
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message & " - Code 9q2", ex.StackTrace, ex.Source, True)
        End Try
    End Sub
End Class
