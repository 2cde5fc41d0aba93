' Walks three SNMP tables on one device (the IP net-to-physical table, the IPv6 net-to-media table
' and the IPv4 address table) and writes each row as a branch of nodes under that device's node in
' trvMain. Each method builds its own Snmpmgr and prepares it with setipv and SNMPModule.SetSNMP.
' It then loads one object per table column and repeats GetNext requests until TableEnded reports
' the end, a send fails, or the first object comes back empty or "0". The device node, keyed by
' IPToLong(IPAddress), must already be in trvMain, and every key added below it starts with that
' same number. Between steps each method calls DoEvents and returns as soon as the shared
' performscan flag is False; the manager is disposed in Finally on every exit, and other
' exceptions are logged through Errors.WriteToErrorLog rather than raised.
Imports System.Data.OleDb
Imports System.Math
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.Net
Imports System.Net.Sockets
Imports System.Net.NetworkInformation
Imports System.ServiceProcess
Imports nsoftware.IPWorks
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Windows Designer Generated Code"
#End Region
#Region "IP Address related mib"
    ''' <summary>
    ''' Reads ipNetToPhysicalTable rows (columns .1 to .8 under 1.3.6.1.2.1.4.35.1) for IPAddress
    ''' and adds a "Net To Physical Address Table" branch with one child node per row and one
    ''' grandchild per column.
    ''' </summary>
    Public Sub GetipNetToPhysicalEntryMib(ByVal IPAddress As String)
        ' Declared outside the Try and set to Nothing so that the Finally block can dispose it
        ' whichever way the method leaves.
        Dim snmp As nsoftware.IPWorksSSNMP.Snmpmgr = Nothing
        Try

            Dim t As New Integer
            Dim objnext As String = IPToLong(IPAddress).ToString + "-" + "0"
            Dim next_id As String
            Dim index_name As String
            Dim txtipNetToPhysicalIfIndex As String

            Dim foundName As Boolean = False

            snmp = New nsoftware.IPWorksSSNMP.Snmpmgr
            ' The manager is passed to setipv and then to SNMPModule.SetSNMP for this address
            ' before any object is added; every request below relies on that setup.
            setipv(snmp)
            SNMPModule.SetSNMP(snmp, IPAddress)
            ' Key of the device's existing node in trvMain; the number from IPToLong becomes a
            ' string here, and every node key built below begins with the same digits.
            Dim nodekey As String = IPToLong(IPAddress)
            objnext += IPToLong(IPAddress).ToString
            ' Clearing first leaves exactly the eight column OIDs in this order, which is what
            ' makes Objects(k) hold column k+1 when the replies are read.
            snmp.Objects.Clear()
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.4.35.1.1"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.4.35.1.2"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.4.35.1.3"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.4.35.1.4"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.4.35.1.5"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.4.35.1.6"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.4.35.1.7"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.4.35.1.8"))

            ' DoEvents lets pending UI messages run; if a handler has cleared performscan the
            ' method returns here, and Finally still disposes the manager.
            System.Windows.Forms.Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If

            ' Timeout is set before the first request is sent; a request that fails for any reason
            ' is handled by the inner Catch below.
            snmp.Timeout = 2
            Dim response As String = ""
            ' Each GetNext moves every object in the list to its next instance, so after a reply
            ' Objects(k) holds column k+1 of the same row; the walk stops when the table ends or
            ' column 1 comes back "0" or empty.
            Do
                ' t counts requests, not shown rows, so row keys stay unique within one walk even
                ' when a reply with an empty first column is skipped; if IPToLong returns N, the
                ' third reply gives the key N & "ipNetToPhysicalIfIndex3".
                t = t + 1
                ' A failed request ends the walk.
                Try
                    snmp.SendGetNextRequest()
                Catch ex As Exception
                    Exit Do
                End Try
                ' TableEnded gets object index 0 and the table's entry OID; when it returns True
                ' the reply is not shown and the walk stops.
                If TableEnded(snmp, 0, "1.3.6.1.2.1.4.35.1") Then Exit Do
                ' next_id feeds the Until test at the bottom of the loop, so an empty or "0" first
                ' column ends the walk after this pass.
                next_id = snmp.Objects(0).Value   'value
                If snmp.Objects(0).Value <> "" Then   ' name
                    index_name = IPToLong(IPAddress).ToString + "ipNetToPhysicalIfIndex"
                    txtipNetToPhysicalIfIndex = IPToLong(IPAddress).ToString + "ipNetToPhysicalIfIndex" + t.ToString
                    ' foundName is set only after a row has been added, so the header node is
                    ' created for the first row and reused by every later row.
                    If foundName = False Then
                        trvMain.Nodes(nodekey).Nodes.Add(index_name, "Net To Physical Address Table")
                    End If
                    trvMain.Nodes(nodekey).Nodes(index_name).Nodes.Add(txtipNetToPhysicalIfIndex, "Index value of interface to which this entry is applicable  :  " + snmp.Objects(0).Value)

                    Dim value As String = ""
                    ' Value is text while the Case labels are numbers, so the match is numeric:
                    ' "2" selects ipv6, and a code not listed is shown exactly as received.
                    Select Case (snmp.Objects(1).Value)
                        Case 0
                            value = "unknown"
                        Case 1
                            value = "ipv4"
                        Case 2
                            value = "ipv6"
                        Case 3
                            value = "ipv4z"
                        Case 4
                            value = "ipv6z"
                        Case 16
                            value = "Dns"
                        Case Else
                            value = snmp.Objects(1).Value.ToString
                    End Select
                    ' Grandchild keys are the row key plus a column name, so they stay unique as
                    ' long as the row key does.
                    trvMain.Nodes(nodekey).Nodes(index_name).Nodes(txtipNetToPhysicalIfIndex).Nodes.Add(txtipNetToPhysicalIfIndex + "ipNetToPhysicalNetAddressType", "The type of ipNetToPhysicalNetAddress  :  " & value.ToString)
                    trvMain.Nodes(nodekey).Nodes(index_name).Nodes(txtipNetToPhysicalIfIndex).Nodes.Add(txtipNetToPhysicalIfIndex + "ipNetToPhysicalNetAddress", "The IP Address corresponding to the media-dependent physical address  :  " & snmp.Objects(2).Value)

                    Dim txtIpAddr As String = ""
                    Dim txtHexa As String
                    ' Builds the physical address from the first six characters of Objects(3):
                    ' each character code goes through Hex, a leading "0" is added and the last
                    ' two characters are kept, so code 10 gives "A", "0A", "0A" and code 171 gives
                    ' "AB", "0AB", "AB".
                    Dim temp As Integer = 1
                    Do
                        ' Each pair is followed by a colon, so six characters give
                        ' "xx:xx:xx:xx:xx:xx:" with a trailing colon; when the value is shorter,
                        ' Mid returns an empty string, Asc raises, and the empty Catch just leaves
                        ' that position out.
                        Try
                            txtHexa = "0" & Hex(Asc(Mid(snmp.Objects(3).Value.ToString, temp, 1)))
                            txtHexa = txtHexa.Substring(Len(txtHexa) - 2)
                            txtIpAddr = txtIpAddr & txtHexa & ":"
                        Catch
                        End Try
                        temp = temp + 1
                    Loop Until temp > 6
                    trvMain.Nodes(nodekey).Nodes(index_name).Nodes(txtipNetToPhysicalIfIndex).Nodes.Add(txtipNetToPhysicalIfIndex + "ipNetToPhysicalPhysAddress", "The media-dependent `physical' address  :  " & txtIpAddr.ToString)
                    ' LastUpdated is shown as the raw Objects(4) text, with no conversion.
                    trvMain.Nodes(nodekey).Nodes(index_name).Nodes(txtipNetToPhysicalIfIndex).Nodes.Add(txtipNetToPhysicalIfIndex + "ipNetToPhysicalLastUpdated", "The value of sysUpTime at the time this entry was last Updated  :  " & snmp.Objects(4).Value)

                    ' The same value variable is reused, but every branch of each Select assigns
                    ' it, so no text carries over from the previous column.
                    Select Case (snmp.Objects(5).Value)
                        Case 1
                            value = "other"
                        Case 2
                            value = "invalid"
                        Case 3
                            value = "dynamic"
                        Case 4
                            value = "static"
                        Case 5
                            value = "local"
                        Case Else
                            value = snmp.Objects(5).Value.ToString
                    End Select
                    trvMain.Nodes(nodekey).Nodes(index_name).Nodes(txtipNetToPhysicalIfIndex).Nodes.Add(txtipNetToPhysicalIfIndex + "ipNetToPhysicalType", "The type of mapping  :  " + value.ToString)

                    ' State codes 1 to 7 are named here; any other code is shown as received.
                    Select Case (snmp.Objects(6).Value)
                        Case 1
                            value = "reachable"
                        Case 2
                            value = "stale"
                        Case 3
                            value = "delay"
                        Case 4
                            value = "probe"
                        Case 5
                            value = "invalid"
                        Case 6
                            value = "unknown"
                        Case 7
                            value = "incomplete"
                        Case Else
                            value = snmp.Objects(6).Value.ToString
                    End Select
                    trvMain.Nodes(nodekey).Nodes(index_name).Nodes(txtipNetToPhysicalIfIndex).Nodes.Add(txtipNetToPhysicalIfIndex + "ipNetToPhysicalState", "The Neighbor Unreachability Detection state for the interface when the address mapping in this entry is used  :  " + value.ToString)

                    ' RowStatus codes 1 to 6 are named; any other code is shown as received.
                    Select Case (snmp.Objects(7).Value)
                        Case 1
                            value = "active"
                        Case 2
                            value = "notInService"
                        Case 3
                            value = "notReady"
                        Case 4
                            value = "createAndGo"
                        Case 5
                            value = "createAndWait"
                        Case 6
                            value = "destroy"
                        Case Else
                            value = snmp.Objects(7).Value.ToString
                    End Select
                    trvMain.Nodes(nodekey).Nodes(index_name).Nodes(txtipNetToPhysicalIfIndex).Nodes.Add(txtipNetToPhysicalIfIndex + "ipNetToPhysicalRowStatus", "The status of this conceptual row  :  " + value.ToString)

                    ' No DoEvents runs while a row's nodes are added, so a stop through
                    ' performscan leaves only whole rows in the tree.
                    System.Windows.Forms.Application.DoEvents()
                    If performscan = False Then
                        Exit Sub
                    End If
                    foundName = True
                End If
                response = response & next_id

                System.Windows.Forms.Application.DoEvents()
                If performscan = False Then
                    Exit Sub
                End If
            Loop Until next_id = "0" Or next_id = ""
            System.Windows.Forms.Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If
            ' After the walk a non-empty first object also sets foundName; either way the method
            ' reaches its end next.
            If snmp.Objects(0).Value.ToString <> "" Then
                foundName = True
            End If
            If foundName = True Then Exit Sub
        Catch ex As Exception
            ' Any exception outside the send call ends the walk and is logged with its message,
            ' stack trace and source, with False as the last argument.
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, False)
        Finally
            ' snmp is still Nothing only when the failure happened before the manager was created.
            If snmp IsNot Nothing Then
                snmp.Dispose()
            End If
        End Try
    End Sub
    ' GET IPv6 NETTOMEDIATABLE MIBDATA
    Public Sub Getipv6NetToMediaTableMib(ByVal IPAddress As String)
        ' Builds an "IPv6 Net To Media MIB" branch under the device node with one child per row of
        ' 1.3.6.1.2.1.55.1.12.1; unlike the other two walks it also checks performscan right after
        ' setipv and after SNMPModule.SetSNMP.
        Dim snmp As nsoftware.IPWorksSSNMP.Snmpmgr = Nothing
        Try
            Dim t As New Integer
            Dim objnext As String = IPToLong(IPAddress).ToString + "-" + "0"
            Dim next_id As String
            Dim index_name As String
            Dim txtipv6NetToMediaEntry As String

            Dim foundName As Boolean = False

            snmp = New nsoftware.IPWorksSSNMP.Snmpmgr
            setipv(snmp)

            System.Windows.Forms.Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If

            SNMPModule.SetSNMP(snmp, IPAddress)

            System.Windows.Forms.Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If

            Dim nodekey As String = IPToLong(IPAddress)
            objnext += IPToLong(IPAddress).ToString

            snmp.Objects.Clear()
            ' Objects(0) starts at the entry OID itself, so GetNext moves it to the first instance
            ' the agent returns in the table, while Objects(1) to Objects(6) follow columns .1 to
            ' .6; here Objects(k) holds column k, not k+1 as in the method above.
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.55.1.12.1"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.55.1.12.1.1"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.55.1.12.1.2"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.55.1.12.1.3"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.55.1.12.1.4"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.55.1.12.1.5"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.55.1.12.1.6"))

            System.Windows.Forms.Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If

            snmp.Timeout = 2
            Dim response As String = ""
            Do
                t = t + 1
                ' A failed request ends the walk.
                Try
                    snmp.SendGetNextRequest()
                Catch ex As Exception
                    Exit Do
                End Try
                ' Same end test as the first walk: object 0 checked against the entry OID.
                If TableEnded(snmp, 0, "1.3.6.1.2.1.55.1.12.1") Then Exit Do

                next_id = snmp.Objects(0).Value   'value

                ' This stop check comes before the reply is shown, so a stop drops the row just
                ' received.
                System.Windows.Forms.Application.DoEvents()
                If performscan = False Then
                    Exit Sub
                End If
                If snmp.Objects(0).Value <> "" Then   ' name
                    index_name = IPToLong(IPAddress).ToString + "ipv6NetToMediaEntry"
                    txtipv6NetToMediaEntry = IPToLong(IPAddress).ToString + "ipv6NetToMediaEntry" + t.ToString
                    If foundName = False Then
                        trvMain.Nodes(nodekey).Nodes.Add(index_name, "IPv6 Net To Media MIB")
                    End If
                    ' The row node shows the raw Objects(0) value, and its first grandchild shows
                    ' Objects(1) as the IPv6 address.
                    trvMain.Nodes(nodekey).Nodes(index_name).Nodes.Add(txtipv6NetToMediaEntry, "Entry that contains one IPv6 address to Physical address equivalence  :  " + snmp.Objects(0).Value)
                    trvMain.Nodes(nodekey).Nodes(index_name).Nodes(txtipv6NetToMediaEntry).Nodes.Add(txtipv6NetToMediaEntry + "ipv6NetToMediaNetAddress", "The IPv6 Address corresponding to the media-dependent Physical Address  :  " + snmp.Objects(1).Value)

                    Dim txtIpAddr As String = ""
                    Dim txtHexa As String
                    ' Same two-digit hex conversion as in the first method, here on Objects(2): up
                    ' to six characters, each pair followed by a colon, short values leaving out
                    ' the missing positions.
                    Dim temp As Integer = 1
                    Do
                        Try
                            txtHexa = "0" & Hex(Asc(Mid(snmp.Objects(2).Value.ToString, temp, 1)))
                            txtHexa = txtHexa.Substring(Len(txtHexa) - 2)
                            txtIpAddr = txtIpAddr & txtHexa & ":"
                        Catch
                        End Try

                        temp = temp + 1
                    Loop Until temp > 6
                    trvMain.Nodes(nodekey).Nodes(index_name).Nodes(txtipv6NetToMediaEntry).Nodes.Add(txtipv6NetToMediaEntry + "ipv6NetToMediaPhysAddress", "The media-dependent Physical Address  :  " & txtIpAddr.ToString)

                    Dim value As String = ""
                    ' Numeric match on the text value: codes 1 to 4 map to names, and any other
                    ' code is shown unchanged.
                    Select Case (snmp.Objects(3).Value)
                        Case 1
                            value = "other"
                        Case 2
                            value = "dynamic"
                        Case 3
                            value = "static"
                        Case 4
                            value = "local"
                        Case Else
                            value = snmp.Objects(3).Value.ToString
                    End Select
                    trvMain.Nodes(nodekey).Nodes(index_name).Nodes(txtipv6NetToMediaEntry).Nodes.Add(txtipv6NetToMediaEntry + "ipv6NetToMediaType", "The type of the mapping  :  " + value.ToString)

                    ' State codes 1 to 6 are named here, one fewer than in the net-to-physical
                    ' walk; other codes are shown as received.
                    Select Case (snmp.Objects(4).Value)
                        Case 1
                            value = "reachable"
                        Case 2
                            value = "stale"
                        Case 3
                            value = "delay"
                        Case 4
                            value = "probe"
                        Case 5
                            value = "invalid"
                        Case 6
                            value = "unknown"
                        Case Else
                            value = snmp.Objects(4).Value.ToString
                    End Select
                    trvMain.Nodes(nodekey).Nodes(index_name).Nodes(txtipv6NetToMediaEntry).Nodes.Add(txtipv6NetToMediaEntry + "ipv6IfNetToMediaState", "The Media State :  " + value.ToString)
                    trvMain.Nodes(nodekey).Nodes(index_name).Nodes(txtipv6NetToMediaEntry).Nodes.Add(txtipv6NetToMediaEntry + "ipv6IfNetToMediaLastUpdated", "The value of sysUpTime at the time this entry was last updated  :  " & snmp.Objects(5).Value)

                    ' Codes 1 and 2 are shown as the words True and False; any other code appears
                    ' as received.
                    Select Case (snmp.Objects(6).Value)
                        Case 1
                            value = "True"
                        Case 2
                            value = "False"
                        Case Else
                            value = snmp.Objects(6).Value.ToString
                    End Select
                    trvMain.Nodes(nodekey).Nodes(index_name).Nodes(txtipv6NetToMediaEntry).Nodes.Add(txtipv6NetToMediaEntry + "ipv6NetToMediaValid", "Valid Media  :  " + value.ToString)
                    ' As in the first walk, the stop check follows the complete row, so no
                    ' half-built row is left behind.
                    System.Windows.Forms.Application.DoEvents()
                    If performscan = False Then
                        Exit Sub
                    End If
                    foundName = True
                End If
                response = response & next_id

                System.Windows.Forms.Application.DoEvents()
                If performscan = False Then
                    Exit Sub
                End If

            Loop Until next_id = "0" Or next_id = ""
            ' A non-empty first object after the loop also marks the table as found; the method
            ' returns either way.
            If snmp.Objects(0).Value.ToString <> "" Then
                foundName = True
            End If
            If foundName = True Then Exit Sub
            System.Windows.Forms.Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If
        Catch ex As Exception
            ' Logged like the other walks, but with True passed as the last argument.
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        Finally
            ' Runs on every exit, including each early Exit Sub inside the Try, so the manager is
            ' never left undisposed.
            If snmp IsNot Nothing Then
                snmp.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Reads the IPv4 address table (1.3.6.1.2.1.4.20.1) for IPAddress and adds an "IPv4 Address
    ''' Entry Information" branch with one child per address, showing its interface index, mask,
    ''' broadcast bit value and largest reassembly size.
    ''' </summary>
    Public Sub GetipAdEntryMib(ByVal IPAddress As String)
        Dim snmp As nsoftware.IPWorksSSNMP.Snmpmgr = Nothing
        Try
            Dim t As New Integer
            Dim objnext As String = IPToLong(IPAddress).ToString + "-" + "0"
            Dim next_id As String
            Dim index_name As String
            Dim txtipAdEntAddr As String

            Dim foundName As Boolean = False

            snmp = New nsoftware.IPWorksSSNMP.Snmpmgr
            ' Setup order matches the other walks: setipv, a stop check, then SNMPModule.SetSNMP
            ' before the objects are loaded.
            setipv(snmp)

            System.Windows.Forms.Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If

            SNMPModule.SetSNMP(snmp, IPAddress)

            Dim nodekey As String = IPToLong(IPAddress)
            objnext += IPToLong(IPAddress).ToString

            snmp.Objects.Clear()
            ' Objects(0) starts at the entry OID and Objects(1) to Objects(5) at columns .1 to .5;
            ' the display uses Objects(0) for the address and Objects(2) to Objects(5) for the
            ' other columns, so Objects(1) only feeds the end test.
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.4.20.1"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.4.20.1.1"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.4.20.1.2"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.4.20.1.3"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.4.20.1.4"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.4.20.1.5"))

            System.Windows.Forms.Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If

            snmp.Timeout = 2
            Dim response As String = ""
            Do
                t = t + 1
                ' A failed request ends the walk.
                Try
                    snmp.SendGetNextRequest()
                Catch ex As Exception
                    Exit Do
                End Try
                ' Unlike the other two walks, the end test checks object 1 against the column .1
                ' prefix rather than object 0 against the entry OID.
                If TableEnded(snmp, 1, "1.3.6.1.2.1.4.20.1.1") Then Exit Do
                ' This stop check comes before the reply is shown, so a stop drops the row just
                ' received.
                System.Windows.Forms.Application.DoEvents()
                If performscan = False Then
                    Exit Sub
                End If
                next_id = snmp.Objects(0).Value   'value
                If snmp.Objects(0).Value <> "" Then   ' name
                    index_name = IPToLong(IPAddress).ToString + "ipAddrEntry"
                    ' Row keys use "ipAdEntAddr" plus t while the header uses "ipAddrEntry", so
                    ' the two never collide; with IPToLong returning N, the second request gives N
                    ' & "ipAdEntAddr2".
                    txtipAdEntAddr = IPToLong(IPAddress).ToString + "ipAdEntAddr" + t.ToString
                    If foundName = False Then
                        trvMain.Nodes(nodekey).Nodes.Add(index_name, "IPv4 Address Entry Information")
                    End If
                    ' No column in this table is translated; each value is shown exactly as the
                    ' agent returned it.
                    trvMain.Nodes(nodekey).Nodes(index_name).Nodes.Add(txtipAdEntAddr, "The IPv4 address to which this entry pertains :  " + snmp.Objects(0).Value)
                    trvMain.Nodes(nodekey).Nodes(index_name).Nodes(txtipAdEntAddr).Nodes.Add(txtipAdEntAddr + "ipAdEntIfIndex", "The index of the interface to which the is Address is associated  :  " & snmp.Objects(2).Value)
                    trvMain.Nodes(nodekey).Nodes(index_name).Nodes(txtipAdEntAddr).Nodes.Add(txtipAdEntAddr + "ipAdEntNetMask", "The subnet mask associated with the IPv4 address  :  " & snmp.Objects(3).Value)
                    trvMain.Nodes(nodekey).Nodes(index_name).Nodes(txtipAdEntAddr).Nodes.Add(txtipAdEntAddr + "ipAdEntBcastAddr", "The value of the least-significant bit in the IPv4 Broadcast Address   :  " & snmp.Objects(4).Value)
                    trvMain.Nodes(nodekey).Nodes(index_name).Nodes(txtipAdEntAddr).Nodes.Add(txtipAdEntAddr + "ipAdEntReasmMaxSize", "The size of the largest IPv4 datagram which this entity can re-assemble  :  " & snmp.Objects(5).Value)
                    ' The checks around each row mean a stop leaves the rows added so far in
                    ' place, each one complete.
                    System.Windows.Forms.Application.DoEvents()
                    If performscan = False Then
                        Exit Sub
                    End If
                    foundName = True
                End If
                response = response & next_id

                System.Windows.Forms.Application.DoEvents()
                If performscan = False Then
                    Exit Sub
                End If
            Loop Until next_id = "0" Or next_id = ""
            System.Windows.Forms.Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If
            ' A non-empty first object after the loop marks the table as found; nothing else
            ' follows in this method.
            If snmp.Objects(0).Value.ToString <> "" Then
                foundName = True
            End If
            If foundName = True Then Exit Sub
        Catch ex As Exception
            ' Errors other than a failed send are logged with False as the last argument, and the
            ' rows already added stay in the tree.
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, False)
        Finally
            ' Disposes the manager on every path, including the early returns taken when
            ' performscan is False.
            If snmp IsNot Nothing Then
                snmp.Dispose()
            End If
        End Try
    End Sub
#End Region
End Class
