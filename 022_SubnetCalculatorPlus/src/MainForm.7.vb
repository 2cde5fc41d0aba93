' Generates the rows of a subnet table from the IP address, mask, subnet bits and octet count held
' in a SubnetCalc, and exports that table as text. Getclassfuladdress builds each network address
' as a dotted string by nested loops over the octets and hands it to AddClassfulRow2.
' AddClassfulRow2 derives the wildcard, host range and broadcast from it, then adds a row to
' UltraGrid1 and a point to the chart. The add-row methods can be called from a worker thread:
' they re-enter themselves on the UI thread through Me.Invoke before touching the grid. Generation
' stops early when the form-level generatsubnets flag turns False.
Imports System.Data.SQLite
Imports System.Net
Imports System.Math
Imports nsoftware.IPWorks
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Documents.Excel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.Win.UltraWinToolbars
Imports System.Drawing.Drawing2D


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Subnet Generation Function for Classful and Subnetted Subnets"


    ''' <summary>
    ''' Emits one grid row per generated network address; the octet count chooses which octets of
    ''' the typed address stay fixed, and the subnet bits choose which octet the loops step through
    ''' and by how much. Any exception, for example from a short address that splits into fewer
    ''' octets, is logged and ends generation without rethrowing.
    ''' </summary>
    Public Sub Getclassfuladdress(ByVal subcalc As SubnetCalc)

        Dim ip1 As String
        Dim ipaddress As String
        Dim subnetmask As String
        Dim HostbitsofSubnet As Integer
        Dim hosts As Integer
        Dim octetcount As Integer

        Dim NumberHostsInSubnet As Integer

        Dim subnetbits As Integer

        Dim increments_number_of_hosts_in_subnet As Integer


        ' The values are copied out of subcalc once, so the loops below are not affected if the
        ' caller changes it during a long run.
        Try
            ipaddress = subcalc.IPAddress
            subnetmask = subcalc.SubnetMASk
            subnetbits = subcalc.SubnetBits
            octetcount = subcalc.OctetCnt

            hosts = subcalc.MaxHost

            Dim Subnetaddress As String
            Subnetaddress = GetSubnetAdd(subnetmask, ipaddress)

            ' Only the leading octets of this split are reused; the octets that vary are rebuilt
            ' from loop counters.
            Dim ipoctets() As String = Split(ipaddress, ".")
            Dim intoctet1 As Integer
            Dim intoctet2 As Integer
            Dim intOctet3 As Integer
            Dim intoctet4 As Integer

            Dim NumberOfSubnet As Integer

            ' Octet count 1, 2 or 3 picks the branch; any other value adds no rows, and the method
            ' returns without logging.
            If octetcount = 1 Then
                'Case ONE Octet
                'IF subnetbits are greater than 16 (increment third octet)
                If subnetbits > 16 Then
                    ' Cancellation check used throughout: when generatsubnets is False the button
                    ' caption is set back to "Generate Subnets" and the method returns, leaving
                    ' the rows already added in the grid.
                    If generatsubnets = False Then
                        SetbtnText("Generate Subnets", btnClassfulGenerate)
                        Exit Sub
                    End If

                    ' Subnet bits past 16 are the bits borrowed from the fourth octet, e.g. 20
                    ' gives 4, so NumberOfSubnet = 16 blocks per third octet, each
                    ' NumberHostsInSubnet = 2^(8-4) = 16 addresses wide.
                    HostbitsofSubnet = subnetbits - 16

                    NumberOfSubnet = 2 ^ (HostbitsofSubnet)
                    NumberHostsInSubnet = 2 ^ (8 - HostbitsofSubnet)

                    ' Steps the second octet from 1 to 255 with the first octet kept from the
                    ' typed address, adding an x.n.0.0 row before the third-octet loop.
                    For intoctet1 = 1 To 255
                        If generatsubnets = False Then
                            SetbtnText("Generate Subnets", btnClassfulGenerate)
                            Exit Sub
                        End If
                        ip1 = ipoctets(0) & "." & intoctet1.ToString & ".0.0"
                        'Insert into table
                        AddClassfulRow2(subnetmask, ip1)

                        ' For each third octet from 1 to 255, the .0 block is added here, so the
                        ' fourth-octet loop below only adds blocks 2 onward.
                        For intOctet3 = 1 To 255
                            If generatsubnets = False Then
                                SetbtnText("Generate Subnets", btnClassfulGenerate)
                                Exit Sub
                            End If


                            ip1 = ipoctets(0) & "." & intoctet1.ToString & "." & intOctet3 & ".0"
                            AddClassfulRow2(subnetmask, ip1)

                            ' Starting at 2 means the offset computed below is never 0, since the
                            ' .0 block was already added just above.
                            For intoctet4 = 2 To NumberOfSubnet
                                If generatsubnets = False Then
                                    SetbtnText("Generate Subnets", btnClassfulGenerate)
                                    Exit Sub
                                End If

                                If intoctet4 = 1 Then

                                    'First Subnet
                                    ip1 = ipoctets(0) & "." & intoctet1.ToString & "." & intOctet3 & "." & "0"
                                    AddClassfulRow2(subnetmask, ip1)

                                Else
                                    ' Offset of block k is NumberHostsInSubnet × (k − 1); with
                                    ' 16-address blocks, k = 2 gives .16 and k = 16 gives .240.
                                    ' With subnet bits 24 the step is 1 and this branch adds
                                    ' roughly 255 × 255 × 256 rows, so the flag is polled in this
                                    ' innermost loop to allow stopping between rows.
                                    increments_number_of_hosts_in_subnet = NumberHostsInSubnet * (intoctet4 - 1)

                                    'Next subnet
                                    ip1 = ipoctets(0) & "." & intoctet1.ToString & "." & intOctet3 & "." & increments_number_of_hosts_in_subnet.ToString
                                    AddClassfulRow2(subnetmask, ip1)
                                End If

                            Next
                        Next
                    Next
                ElseIf subnetbits > 8 Then
                    'IF subnetbits are greater than 8 (increment 3rd octet)
                    HostbitsofSubnet = subnetbits - 8

                    ' For 9 to 16 subnet bits the borrowed bits are subnetbits − 8, e.g. 10 gives
                    ' 2, so 4 blocks of 64 addresses per third octet.
                    NumberOfSubnet = 2 ^ (HostbitsofSubnet)
                    NumberHostsInSubnet = 2 ^ (8 - HostbitsofSubnet)

                    ' The first two octets come from the typed address; the third steps from 1 to
                    ' 255 and each gets an x.y.n.0 row.
                    For intOctet3 = 1 To 255
                        If generatsubnets = False Then
                            SetbtnText("Generate Subnets", btnClassfulGenerate)
                            Exit Sub
                        End If

                        ip1 = ipoctets(0) & "." & ipoctets(1) & "." & intOctet3.ToString & "." & "0"
                        AddClassfulRow2(subnetmask, ip1)

                        ' Blocks 2 onward inside the current third octet; with 64-address blocks
                        ' this adds .64, .128 and .192.
                        For intoctet1 = 2 To NumberOfSubnet
                            If generatsubnets = False Then
                                SetbtnText("Generate Subnets", btnClassfulGenerate)
                                Exit Sub
                            End If

                            If intoctet1 = 1 Then

                                'First Subnet
                                ip1 = ipoctets(0) & "." & ipoctets(1) & "." & intOctet3.ToString & "." & "0"
                                AddClassfulRow2(subnetmask, ip1)

                            Else
                                increments_number_of_hosts_in_subnet = NumberHostsInSubnet * (intoctet1 - 1)

                                'Next subnet
                                ip1 = ipoctets(0) & "." & ipoctets(1) & "." & intOctet3.ToString & "." & increments_number_of_hosts_in_subnet.ToString
                                AddClassfulRow2(subnetmask, ip1)
                            End If

                        Next
                    Next
                Else
                    ' CASE 3 (increment fourth octet)
                    NumberOfSubnet = 2 ^ (subnetbits)
                    ' For 8 or fewer subnet bits only the fourth octet varies: 3 bits give 8
                    ' blocks of 2^(8-3) = 32 addresses; 0 bits give one block of 256, so only the
                    ' .0 row is added.
                    NumberHostsInSubnet = 2 ^ (8 - subnetbits)

                    ' The counter runs from block 1, so the first iteration adds the .0 network
                    ' and later ones add the stepped offsets.
                    For intoctet1 = 1 To NumberOfSubnet
                        If generatsubnets = False Then
                            SetbtnText("Generate Subnets", btnClassfulGenerate)
                            Exit Sub
                        End If

                        If intoctet1 = 1 Then

                            'First Subnet
                            ip1 = ipoctets(0) & "." & ipoctets(1) & "." & ipoctets(2) & "." & "0"
                            AddClassfulRow2(subnetmask, ip1)

                        Else
                            ' With 32-address blocks, block 2 starts at .32 and block 8 at .224.
                            increments_number_of_hosts_in_subnet = NumberHostsInSubnet * (intoctet1 - 1)

                            'Next subnet
                            ip1 = ipoctets(0) & "." & ipoctets(1) & "." & ipoctets(2) & "." & increments_number_of_hosts_in_subnet.ToString
                            AddClassfulRow2(subnetmask, ip1)
                        End If

                    Next
                End If

            ElseIf octetcount = 2 Then
                ' CASE TWO Octet
                If subnetbits > 16 Then
                    'IF subnetbits are greater than 16 (increment 3rd octet)

                    HostbitsofSubnet = subnetbits - 16
                    ' Same split as the one-octet case: 20 subnet bits give 16 blocks of 16
                    ' addresses in the fourth octet.
                    NumberOfSubnet = 2 ^ (HostbitsofSubnet)
                    NumberHostsInSubnet = 2 ^ (8 - HostbitsofSubnet)

                    ' As in the one-octet case, the second octet is stepped even though two octets
                    ' were given; only ipoctets(0) is reused.
                    For intoctet1 = 1 To 255
                        If generatsubnets = False Then
                            SetbtnText("Generate Subnets", btnClassfulGenerate)
                            Exit Sub
                        End If

                        ip1 = ipoctets(0) & "." & intoctet1.ToString & ".0.0"

                        'Insert into table

                        AddClassfulRow2(subnetmask, ip1)
                        'Handles the third octet range of 1 - 255
                        For intOctet3 = 1 To 255
                            If generatsubnets = False Then
                                SetbtnText("Generate Subnets", btnClassfulGenerate)
                                Exit Sub
                            End If

                            ip1 = ipoctets(0) & "." & intoctet1.ToString & "." & intOctet3 & ".0"

                            AddClassfulRow2(subnetmask, ip1)

                            ' Begins at block 2 because the .0 block of this third octet was added
                            ' just above.
                            For intoctet4 = 2 To NumberOfSubnet
                                If generatsubnets = False Then
                                    SetbtnText("Generate Subnets", btnClassfulGenerate)
                                    Exit Sub
                                End If


                                If intoctet4 = 1 Then

                                    'First Subnet

                                    ip1 = ipoctets(0) & "." & intoctet1.ToString & "." & intOctet3 & "." & "0"
                                    AddClassfulRow2(subnetmask, ip1)

                                Else

                                    increments_number_of_hosts_in_subnet = NumberHostsInSubnet * (intoctet4 - 1)
                                    'Next subnet
                                    ip1 = ipoctets(0) & "." & intoctet1.ToString & "." & intOctet3 & "." & increments_number_of_hosts_in_subnet.ToString
                                    AddClassfulRow2(subnetmask, ip1)

                                End If

                            Next

                        Next


                    Next

                ElseIf subnetbits > 8 Then
                    'IF subnetbits are greater than 8 (increment 3rd octet)
                    HostbitsofSubnet = subnetbits - 8

                    ' 10 subnet bits give 2 borrowed bits: 4 blocks of 64 addresses under each
                    ' third octet from 1 to 255.
                    NumberOfSubnet = 2 ^ (HostbitsofSubnet)
                    NumberHostsInSubnet = 2 ^ (8 - HostbitsofSubnet)

                    For intOctet3 = 1 To 255
                        If generatsubnets = False Then
                            SetbtnText("Generate Subnets", btnClassfulGenerate)
                            Exit Sub
                        End If


                        ip1 = ipoctets(0) & "." & ipoctets(1) & "." & intOctet3.ToString & "." & "0"

                        AddClassfulRow2(subnetmask, ip1)

                        ' Offsets 64, 128 and 192 follow the .0 row added by the outer loop.
                        For intoctet1 = 2 To NumberOfSubnet
                            If generatsubnets = False Then
                                SetbtnText("Generate Subnets", btnClassfulGenerate)
                                Exit Sub
                            End If

                            If intoctet1 = 1 Then

                                'First Subnet
                                ip1 = ipoctets(0) & "." & ipoctets(1) & "." & intOctet3.ToString & "." & "0"
                                'Insert into table
                                AddClassfulRow2(subnetmask, ip1)

                            Else

                                increments_number_of_hosts_in_subnet = NumberHostsInSubnet * (intoctet1 - 1)
                                'Next subnet
                                ip1 = ipoctets(0) & "." & ipoctets(1) & "." & intOctet3.ToString & "." & increments_number_of_hosts_in_subnet.ToString
                                AddClassfulRow2(subnetmask, ip1)

                            End If

                        Next
                    Next

                Else
                    ' CASE 3 (increment fourth octet)


                    NumberOfSubnet = 2 ^ (subnetbits)

                    ' Here the stepped octet is the third one: 2 subnet bits give 4 blocks of 64,
                    ' producing x.y.0.0, x.y.64.0, x.y.128.0 and x.y.192.0.
                    NumberHostsInSubnet = 2 ^ (8 - subnetbits)

                    ' Block 1 is the x.y.0.0 network; later blocks put the offset in the third
                    ' octet with the fourth set to 0.
                    For intoctet1 = 1 To NumberOfSubnet
                        If generatsubnets = False Then
                            SetbtnText("Generate Subnets", btnClassfulGenerate)
                            Exit Sub
                        End If

                        If intoctet1 = 1 Then

                            'First Subnet
                            ip1 = ipoctets(0) & "." & ipoctets(1) & ".0.0"

                            AddClassfulRow2(subnetmask, ip1)

                        Else
                            ' Offset in the third octet = NumberHostsInSubnet × (block − 1), e.g.
                            ' 64 × 3 = 192 for block 4.
                            increments_number_of_hosts_in_subnet = NumberHostsInSubnet * (intoctet1 - 1)
                            'Next subnet
                            ip1 = ipoctets(0) & "." & ipoctets(1) & "." & increments_number_of_hosts_in_subnet.ToString & ".0"

                            AddClassfulRow2(subnetmask, ip1)

                        End If

                    Next

                End If

            ElseIf octetcount = 3 Then
                ' CASE THREE Octet
                If subnetbits > 16 Then
                    'IF subnetbits are greater than 16 (increment 2nd octet)
                    HostbitsofSubnet = subnetbits - 16
                    ' Three-octet case above 16 bits walks the same second, third and fourth octet
                    ' grid as the other cases above 16 bits, keeping only the first typed octet.
                    NumberOfSubnet = 2 ^ (HostbitsofSubnet)
                    NumberHostsInSubnet = 2 ^ (8 - HostbitsofSubnet)

                    ' The second octet runs 1 to 255 and adds an x.n.0.0 row each time; the cancel
                    ' flag is checked in the inner loops.
                    For intoctet2 = 1 To 255
                        ip1 = ipoctets(0) & "." & intoctet2.ToString & ".0.0"

                        AddClassfulRow2(subnetmask, ip1)

                        For intOctet3 = 1 To 255
                            If generatsubnets = False Then
                                SetbtnText("Generate Subnets", btnClassfulGenerate)
                                Exit Sub
                            End If

                            ip1 = ipoctets(0) & "." & intoctet2.ToString & "." & intOctet3 & ".0"
                            AddClassfulRow2(subnetmask, ip1)

                            For intoctet4 = 2 To NumberOfSubnet
                                If generatsubnets = False Then
                                    SetbtnText("Generate Subnets", btnClassfulGenerate)
                                    Exit Sub
                                End If

                                If intoctet4 = 1 Then

                                    'First Subnet
                                    ip1 = ipoctets(0) & "." & intoctet2.ToString & "." & intOctet3 & "." & "0"
                                    AddClassfulRow2(subnetmask, ip1)

                                Else

                                    increments_number_of_hosts_in_subnet = NumberHostsInSubnet * (intoctet4 - 1)
                                    'Next subnet
                                    ip1 = ipoctets(0) & "." & intoctet2.ToString & "." & intOctet3 & "." & increments_number_of_hosts_in_subnet.ToString
                                    AddClassfulRow2(subnetmask, ip1)
                                End If

                            Next
                        Next

                    Next
                ElseIf subnetbits > 8 Then
                    'IF subnetbits are greater than 8 (increment 2nd octet)
                    HostbitsofSubnet = subnetbits - 8
                    ' 9 to 16 subnet bits here place the stepped offset in the third octet, e.g.
                    ' 10 bits give 4 blocks of 64: x.n.0.0, x.n.64.0, x.n.128.0, x.n.192.0.
                    NumberOfSubnet = 2 ^ (HostbitsofSubnet)
                    NumberHostsInSubnet = 2 ^ (8 - HostbitsofSubnet)

                    ' This counter fills the second octet, not the third, for each value from 1 to
                    ' 255.
                    For intOctet3 = 1 To 255
                        If generatsubnets = False Then
                            SetbtnText("Generate Subnets", btnClassfulGenerate)
                            Exit Sub
                        End If


                        ip1 = ipoctets(0) & "." & intOctet3.ToString & ".0.0"
                        AddClassfulRow2(subnetmask, ip1)


                        For intoctet1 = 2 To NumberOfSubnet

                            If generatsubnets = False Then
                                SetbtnText("Generate Subnets", btnClassfulGenerate)
                                Exit Sub
                            End If


                            If generatsubnets = False Then
                                SetbtnText("Generate Subnets", btnClassfulGenerate)
                                Exit Sub
                            End If

                            If intoctet1 = 1 Then

                                'First Subnet
                                ip1 = ipoctets(0) & "." & intOctet3.ToString & ".0.0"
                                AddClassfulRow2(subnetmask, ip1)

                            Else

                                ' Offset written into the third octet with the fourth fixed at 0.
                                increments_number_of_hosts_in_subnet = NumberHostsInSubnet * (intoctet1 - 1)
                                'Next subnet
                                ip1 = ipoctets(0) & "." & intOctet3.ToString & "." & increments_number_of_hosts_in_subnet.ToString & ".0"
                                AddClassfulRow2(subnetmask, ip1)

                            End If

                        Next
                    Next

                Else
                    ' CASE 3 (increment fourth octet)

                    NumberOfSubnet = 2 ^ (subnetbits)
                    ' Only the second octet varies: 3 subnet bits give 8 blocks of 32, from
                    ' x.0.0.0 to x.224.0.0.
                    NumberHostsInSubnet = 2 ^ (8 - subnetbits)

                    For intoctet1 = 1 To NumberOfSubnet
                        If generatsubnets = False Then
                            SetbtnText("Generate Subnets", btnClassfulGenerate)
                            Exit Sub
                        End If


                        If intoctet1 = 1 Then

                            'First Subnet
                            ip1 = ipoctets(0) & ".0.0.0"
                            AddClassfulRow2(subnetmask, ip1)

                        Else
                            ' With 32-address blocks, block 5 is 32 × 4 = 128, giving x.128.0.0.
                            increments_number_of_hosts_in_subnet = NumberHostsInSubnet * (intoctet1 - 1)
                            'Next subnet
                            ip1 = ipoctets(0) & "." & increments_number_of_hosts_in_subnet.ToString & ".0.0"
                            AddClassfulRow2(subnetmask, ip1)

                        End If

                    Next
                End If

            End If

        Catch ex As Exception
            ' Errors are logged with a code that identifies this method; the caller does not see
            ' them.
            Errors.WriteToErrorLog(ex.Message & " - Code 979 ", ex.StackTrace, ex.Source, True)
        End Try


    End Sub

    Public Sub AddClassfulRow(ByVal subnetmask As String, ByVal ipadd As String)


        Try

            ' The grid belongs to the UI thread, so a call from another thread re-invokes this
            ' same method there with the same two arguments and does nothing else on the calling
            ' thread.
            If UltraGrid1.InvokeRequired Then

                Dim d As New AddClassfulRowcallback(AddressOf AddClassfulRow)
                Me.Invoke(d, New Object() {subnetmask, ipadd})

            Else

                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
                row = Me.UltraGrid1.DisplayLayout.Bands(0).AddNew

                row.Cells("Subnet Address").Value = GetSubnetAdd(subnetmask, ipadd)

                row.Cells("Subnet Mask").Value = subnetmask
                row.Cells("Wildcard Mask").Value = GetWildcard(subnetmask, ipadd)
                ' Subnet Size is taken from whatever txtnumhosts shows when the row is added, not
                ' computed from the mask.
                row.Cells("Subnet Size").Value = txtnumhosts.Text
                row.Cells("Host Range").Value = GetFirstHost(subnetmask, ipadd).ToString & " - " & GetLastHost(subnetmask, ipadd).ToString()
                row.Cells("Broadcast Address").Value = getBroadadd(subnetmask, ipadd)

                ' Rebuilds the chart data after each added row, unlike AddClassfulRow2, which adds
                ' a single chart point.
                Create_data_source_for_chart()

            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message & " - Code 980 ", ex.StackTrace, ex.Source, True)
        End Try


    End Sub
    Public Function getBroadadd(ByVal Subnetmask As String, ByVal ipaddress As String)

        Dim intEnteredIPOctets(3) As Integer
        Dim intNetworkAddressOctets(3) As Integer
        Dim strProducedCompleteIP(3) As String

        Dim arrEnteredIPOctets As Array, arrEnteredSubnetOctets As Array

        Dim arrintEnteredIPOctets() As Byte, arrintEnteredSubnetOctets() As Byte
        Dim intBroadcastAddOctets(3) As Integer

        Dim i As Integer

        ' Both strings need at least four dot-separated parts; fewer raise an index error that
        ' this function does not catch, so it reaches the caller's handler.
        arrEnteredIPOctets = Split(ipaddress, ".")
        arrEnteredSubnetOctets = Split(Subnetmask, ".")

        ReDim arrintEnteredIPOctets(3)
        ReDim arrintEnteredSubnetOctets(3)

        ' Assigning the strings to Byte elements converts them implicitly; text that is not a
        ' number from 0 to 255 throws here.
        For i = 0 To 3
            arrintEnteredIPOctets(i) = arrEnteredIPOctets(i)
            arrintEnteredSubnetOctets(i) = arrEnteredSubnetOctets(i)

        Next

        For i = 0 To 3
            ' Not on a Byte stays within 8 bits (Not 240 = 15), so each result octet stays in
            ' 0–255 without masking.
            intBroadcastAddOctets(i) = arrintEnteredIPOctets(i) Or (Not arrintEnteredSubnetOctets(i))
        Next
        getBroadadd = intBroadcastAddOctets(0).ToString & "." & intBroadcastAddOctets(1).ToString & "." & intBroadcastAddOctets(2).ToString & "." & intBroadcastAddOctets(3).ToString

    End Function
    ''' <summary>
    ''' Adds a row for an address that is already a network address; it is stored as given, without
    ''' masking, and the other columns are derived from it and the mask.
    ''' </summary>
    Public Sub AddClassfulRow2(ByVal subnetmask As String, ByVal ipadd As String)


        Try
            ' The zero check runs only on the worker-thread path: addresses for which IPToLong
            ' returns 0 are dropped before marshalling, while a direct UI-thread call adds them.
            If UltraGrid1.InvokeRequired Then

                If IPToLong(ipadd) = 0 Then
                    Exit Sub
                End If
                Dim d As AddClassfulRowcallback = AddressOf AddClassfulRow2
                ' Invoke blocks the worker until the row is added, so rows appear in the order
                ' Getclassfuladdress produces them.
                Me.Invoke(d, subnetmask, ipadd)

            Else

                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
                row = Me.UltraGrid1.DisplayLayout.Bands(0).AddNew

                row.Cells("Subnet Address").Value = ipadd
                row.Cells("Subnet Mask").Value = subnetmask
                row.Cells("Wildcard Mask").Value = GetWildcard(subnetmask, ipadd)
                row.Cells("Subnet Size").Value = txtnumhosts.Text
                row.Cells("Host Range").Value = GetFirstHost(subnetmask, ipadd).ToString & " - " & GetLastHost(subnetmask, ipadd).ToString()
                row.Cells("Broadcast Address").Value = getBroadadd(subnetmask, ipadd)

                ' Adds one chart point with value 1 for this address.
                Add_data_to_chart(ipadd, 1)

            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message & " - Code 981 ", ex.StackTrace, ex.Source, True)
        End Try


    End Sub

    ''' <summary>
    ''' Adds a row from the values already held in zzIPADD: the host range and broadcast are read
    ''' from its cur_ fields rather than computed here.
    ''' </summary>
    Public Sub AddClassfulRowDordevan()


        Try
            If UltraGrid1.InvokeRequired Then

                ' Same zero-address skip as AddClassfulRow2, applied only when called off the UI
                ' thread.
                If IPToLong(zzIPADD.IPAddress) = 0 Then
                    Exit Sub
                End If
                ' VB relaxed delegates let this parameterless method bind to the two-argument
                ' callback type; the two Nothing arguments are dropped when it runs.
                Dim d As New AddClassfulRowcallback(AddressOf AddClassfulRowDordevan)
                Me.Invoke(d, New Object() {Nothing, Nothing})

            Else

                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
                row = Me.UltraGrid1.DisplayLayout.Bands(0).AddNew

                row.Cells("Subnet Address").Value = zzIPADD.IPAddress
                row.Cells("Subnet Mask").Value = zzIPADD.SubnetMASk
                row.Cells("Wildcard Mask").Value = GetWildcard(zzIPADD.SubnetMASk, zzIPADD.IPAddress)
                row.Cells("Subnet Size").Value = txtnumhosts.Text
                row.Cells("Host Range").Value = zzIPADD.cur_firsthost & " - " & zzIPADD.cur_lasthost
                row.Cells("Broadcast Address").Value = zzIPADD.cur_broadcast

                Add_data_to_chart(zzIPADD.IPAddress, 1)

            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message & " - Code 982 ", ex.StackTrace, ex.Source, True)
        End Try


    End Sub

    Public Function GetWildcard(ByVal Subnetmask As String, ByVal ipaddress As String)

        ' get the subnet mask from subnet mask
        ' convert to binary
        ' flip all 1 to 0 and 0 to 1
        ' convert back to decimal

        Dim SubnetOctet() As String

        SubnetOctet = Split(Subnetmask, ".")


        ' convert to binary
        Dim intByteSubnet(3) As Byte

        Dim strBinaryOctets(3) As String


        Dim i As Integer
        Dim j As Integer

        For i = 0 To 3
            ' DecimalToBinary may return fewer than eight digits for small values, hence the
            ' padding loop below.
            strBinaryOctets(i) = DecimalToBinary(SubnetOctet(i))
        Next

        For i = 0 To 3
            ' Left-pads with zeros to eight digits so that bits of value 0 are also inverted; e.g.
            ' "11110000" is already full length, while 0 must become "00000000" to invert to 255.
            If strBinaryOctets(i).Count < 8 Then
                Dim u As Integer = 8 - strBinaryOctets(i).ToString.Count
                For j = 1 To u
                    strBinaryOctets(i) = "0" & strBinaryOctets(i)
                Next
            End If
        Next

        'substitute zeros with twos
        Dim x As Integer
        ' Inverts digits through a placeholder: a direct 0→1 then 1→0 would turn every digit into
        ' 0. Replace swaps every occurrence at once, so only the first pass of each j loop changes
        ' the string.
        For x = 0 To 3
            For j = 0 To 8
                If strBinaryOctets(x).ToString.Contains("0") Then
                    strBinaryOctets(x) = Replace(strBinaryOctets(x), "0", "2")
                End If
            Next
            'substitute ones with zeros
            For j = 0 To 8
                If strBinaryOctets(x).ToString.Contains("1") Then
                    strBinaryOctets(x) = Replace(strBinaryOctets(x), "1", "0")
                End If
            Next
            'substitute twos with ones
            For j = 0 To 8
                If strBinaryOctets(x).ToString.Contains("2") Then
                    strBinaryOctets(x) = Replace(strBinaryOctets(x), "2", "1")
                End If
            Next

        Next

        'convert to decimal 
        Dim WildDecOctets(3) As String

        For x = 0 To 3
            ' Each inverted octet goes back to decimal, e.g. "00001111" becomes 15.
            WildDecOctets(x) = BinaryToDecimal(strBinaryOctets(x))
        Next

        Dim Netblock As String

        Netblock = WildDecOctets(0) & "." + WildDecOctets(1) & "." + WildDecOctets(2) & "." + WildDecOctets(3)

        Return Netblock

    End Function
    Public Function GetSubnetAdd(ByVal SubnetMask As String, ByVal IPaddress As String)

        'get the subnetmask and the ip inputted by the user
        'function AND the two values together to get the subnet address

        Dim intEnteredIPOctets(3) As Integer
        Dim intNetworkAddressOctets(3) As Integer
        Dim strProducedCompleteIP(3) As String

        Dim arrEnteredIPOctets As Array, arrEnteredSubnetOctets As Array

        Dim arrintEnteredIPOctets() As Byte, arrintEnteredSubnetOctets() As Byte
        Dim intSubnetAddOctets(3) As Integer

        Dim i As Integer

        arrEnteredIPOctets = Split(IPaddress, ".")
        arrEnteredSubnetOctets = Split(SubnetMask, ".")

        ReDim arrintEnteredIPOctets(3)
        ReDim arrintEnteredSubnetOctets(3)

        ' Implicit String-to-Byte conversion requires four numeric octets of 0–255; anything else
        ' throws to the caller, as this function has no handler.
        For i = 0 To 3
            arrintEnteredIPOctets(i) = arrEnteredIPOctets(i)
            arrintEnteredSubnetOctets(i) = arrEnteredSubnetOctets(i)

        Next

        For i = 0 To 3
            intSubnetAddOctets(i) = arrintEnteredIPOctets(i) And arrintEnteredSubnetOctets(i)
        Next

        GetSubnetAdd = intSubnetAddOctets(0).ToString & "." & intSubnetAddOctets(1).ToString & "." & intSubnetAddOctets(2).ToString & "." + intSubnetAddOctets(3).ToString

    End Function
    ''' <summary>
    ''' Writes every grid row as a six-line labelled block, separated by blank lines and headed by
    ''' the program title, to a file the user picks.
    ''' </summary>
    Public Sub Export_Text()

        Try

            Dim sav As New SaveFileDialog
            Dim strData As String = ""

            Dim itrow As Integer
            Dim str As String


            ' The full text is built before the dialog opens, so an empty cell value makes
            ' ToString fail here, the error is logged, and no dialog appears.
            For itrow = 0 To Me.UltraGrid1.Rows.Count - 1

                str = "Subnet Address: " & Me.UltraGrid1.Rows(itrow).Cells("Subnet Address").Value.ToString & vbNewLine
                str = str & "Subnet Mask: " & Me.UltraGrid1.Rows(itrow).Cells("Subnet Mask").Value.ToString & vbNewLine
                str = str & "WildCard Mask: " & Me.UltraGrid1.Rows(itrow).Cells("WildCard Mask").Value.ToString & vbNewLine
                str = str & "Subnet Size: " & Me.UltraGrid1.Rows(itrow).Cells("Subnet Size").Value.ToString & vbNewLine
                str = str & "Host Range: " & Me.UltraGrid1.Rows(itrow).Cells("Host Range").Value.ToString & vbNewLine
                str = str & "Broadcast Address: " & Me.UltraGrid1.Rows(itrow).Cells("Broadcast Address").Value.ToString & vbNewLine

                strData = strData & str & vbNewLine

            Next


            strData = "Subnet Calculator Plus" & vbNewLine & vbNewLine & strData

            sav.FilterIndex = 0
            sav.RestoreDirectory = True

            ' The file is written only when the user confirms; a cancelled dialog leaves no file.
            If sav.ShowDialog() = DialogResult.OK Then
                Dim sw As New IO.StreamWriter(sav.FileName)
                sw.Write(strData)
                sw.Close()

            End If


        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message & " - Code 983 ", ex.StackTrace, ex.Source, True)
        End Try

    End Sub


#End Region

End Class
