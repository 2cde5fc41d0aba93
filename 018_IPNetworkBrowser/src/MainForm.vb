' Walks four SNMP tables on one host (the UDP listener table, the interface extension table, an
' IPX system table and the IPv4 net-to-media table) and hangs each row under that host's node in
' trvMain. Each method builds its own Snmpmgr, configures it through setipv and SetSNMP, and loads
' one column OID per field into Objects. It then repeats SendGetNextRequest, so each call moves
' all columns forward together by one row. Rows go under a per-table group node that is added once
' and keyed from IPToLong of the address, and each row key adds a running counter. The shared
' performscan flag is checked again after each Application.DoEvents so a scan can stop between
' steps, errors go to WriteToErrorLog, and each client is disposed in Finally.
Imports Infragistics.Win.UltraWinGrid
Imports nsoftware.IPWorksSSNMP
Imports System.Threading
Imports System.Data.SQLite
Imports System.Security.Permissions
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scan-running flag read by every method here. Each method returns as soon as it sees False
    ''' after pumping messages, so a change made while DoEvents runs takes effect at the next check.
    ''' </summary>
    Dim performscan As Boolean
    ''' <summary>
    ''' Tree the walks write into. Each method looks up the host's top-level node by the string form
    ''' of IPToLong(IPAddress) and adds one group node beneath it.
    ''' </summary>
    Friend WithEvents trvMain As Infragistics.Win.UltraWinTree.UltraTree

    ''' <summary>
    ''' Lists the host's UDP table as "port : local address : service" nodes under a "UDP Services"
    ''' group. It needs the host's top-level node to exist already under its IPToLong key.
    ''' </summary>
    Public Sub GetUDPTableMib(ByVal IPAddress As String)
        Dim snmpClient As Snmpmgr = Nothing
        Try
            Dim i As Integer
            Dim NextinTreeView3 As String

            Dim RS As String
            ' t2 becomes True once the "UDP Services" group node exists, so later rows reuse that
            ' group instead of adding it again.
            Dim t2 As Boolean = False
            snmpClient = New Snmpmgr
            Dim x As Integer
            Dim adapternode As String
            Dim original As String
            Dim mibtype As String

            ' The client is configured for this host before any column OID is loaded or any
            ' request is sent.
            setipv(snmpClient)
            SetSNMP(snmpClient, IPAddress)
            ' Pumping messages lets the UI run and register a stop request. Exit Sub inside the
            ' Try still reaches Finally, so the client is disposed on cancel too.
            Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If

            snmpClient.Objects.Clear()
            Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If
            ' Adds the entry OID plus the local-address (.1) and local-port (.2) columns. Objects
            ' indexes 0, 1 and 2 follow this add order, so below Item(1) is the address and
            ' Item(2) is the port.
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.7.5.1"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.7.5.1.1"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.7.5.1.2"))

            ' Each GetNext moves the objects on to the next OIDs the agent returns, so repeated
            ' calls walk the table one row at a time. The walk ends when a request fails, the port
            ' column ends, or the port read back is "0".
            Do
                Application.DoEvents()
                If performscan = False Then
                    Exit Sub
                End If
                ' i counts every pass, including skipped rows, which keeps row node keys distinct
                ' within one walk.
                i = i + 1
                ' Timeout is set again on each pass. A request that times out or fails throws,
                ' which only ends the walk; rows already added stay in the tree.
                snmpClient.Timeout = 2
                Try
                    snmpClient.SendGetNextRequest()
                Catch
                    Exit Do
                End Try
                ' TableEnded gets index 2 and the port column prefix, the same column that the
                ' loop's final test reads.
                If TableEnded(snmpClient, 2, "1.3.6.1.2.1.7.5.1.2") Then Exit Do
                For x = 1 To 3
                Next

                ' original is the key of the host's own node; the IPToLong result is stored as a
                ' String.
                original = IPToLong(IPAddress)

                ' RS keeps the port for the Loop Until test. A port that is empty or "0" adds no
                ' node.
                RS = snmpClient.Objects.Item(2).Value.ToString
                If snmpClient.Objects.Item(2).Value.ToString = "" Or snmpClient.Objects.Item(2).Value.ToString = "0" Then
                Else

                    ' The group key is the host key plus "UDPTable", and the row key adds i. For
                    ' example, if IPToLong gives 3232235777 and i is 4, the row key is
                    ' "3232235777UDPTable4".
                    adapternode = IPToLong(IPAddress).ToString + "UDPTable"
                    NextinTreeView3 = IPToLong(IPAddress).ToString + "UDPTable" & i.ToString
                    If t2 = False Then
                        trvMain.Nodes(original).Nodes.Add(adapternode, "UDP Services")
                    End If

                    mibtype = "Unknown"

                    ' mibtype stays "Unknown" when the port does not convert to an integer or
                    ' GetUDPInfo throws, because the empty Catch swallows both failures.
                    Try
                        mibtype = CStr(GetUDPInfo(CInt(snmpClient.Objects.Item(2).Value.ToString)))
                    Catch
                    End Try

                    Application.DoEvents()
                    If performscan = False Then
                        Exit Sub
                    End If
                    trvMain.Nodes(original).Nodes(adapternode).Nodes.Add(NextinTreeView3, snmpClient.Objects.Item(2).Value & "  :  " & snmpClient.Objects.Item(1).Value & "  :  " & mibtype.ToString)
                    t2 = True

                End If
            Loop Until RS = "0"

            Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If
            Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If
        Catch ex As Exception
            ' Any other failure, such as a tree lookup under a missing key, is logged with its
            ' message, stack trace and source and is not rethrown to the caller.
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, False)
        Finally
            If snmpClient IsNot Nothing Then
                ' Dispose runs on every exit path, including each cancel return, so every call
                ' releases the client it created.
                snmpClient.Dispose()
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Shows one node per interface from the interface extension table, labelled with ifName. Each
    ''' interface node gets a child for each counter or setting, and all interfaces sit under an
    ''' "IfxTable MIB" group node.
    ''' </summary>
    Public Sub GetifXEntryTableMib(ByVal IPAddress As String)
        Dim snmpClient As Snmpmgr = Nothing
        Try
            ' unk joins every ifName already shown and serves as this walk's duplicate check.
            Dim unk As String
            Dim l As Integer
            Dim ocids As String
            Dim doneonce As String
            Dim ParentNode As String = IPToLong(IPAddress).ToString + "-0"
            Dim original As String
            Dim NextinTreeView3 As String
            ' TS turns True after the first row is shown, so the group node is added only once.
            Dim TS As Boolean = False
            snmpClient = New Snmpmgr
            setipv(snmpClient)
            SetSNMP(snmpClient, IPAddress)
            ' original is the host node's key string, the same one the other methods look up.
            original = IPToLong(IPAddress)
            Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If
            ParentNode = ParentNode + IPToLong(IPAddress).ToString
            snmpClient.Objects.Clear()
            ' Nineteen column OIDs 1 to 19 in order, so Objects index k holds column k+1. Index 0
            ' is ifName, 13 the link trap flag, 14 a column that is requested but never displayed,
            ' and 15 to 18 promiscuous mode, connector, alias and discontinuity time.
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.31.1.1.1.1"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.31.1.1.1.2"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.31.1.1.1.3"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.31.1.1.1.4"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.31.1.1.1.5"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.31.1.1.1.6"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.31.1.1.1.7"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.31.1.1.1.8"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.31.1.1.1.9"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.31.1.1.1.10"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.31.1.1.1.11"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.31.1.1.1.12"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.31.1.1.1.13"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.31.1.1.1.14"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.31.1.1.1.15"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.31.1.1.1.16"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.31.1.1.1.17"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.31.1.1.1.18"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.31.1.1.1.19"))
            Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If
            ' One Timeout setting covers every request of the walk.
            snmpClient.Timeout = 2
            unk = ""
            Do
                ' l numbers every pass and forms the row key suffix, so skipped rows still consume
                ' a number.
                l = l + 1
                Try
                    ' A failed or timed-out request ends the walk, keeping the rows already added.
                    snmpClient.SendGetNextRequest()
                Catch ex As System.Exception
                    Exit Do
                End Try
                ' Only column 1 (index 0) decides whether the walk has left the table.
                If TableEnded(snmpClient, 0, "1.3.6.1.2.1.31.1.1.1.1") Then Exit Do
                Application.DoEvents()
                If performscan = False Then
                    Exit Sub
                End If

                ' doneonce is this row's ifName. The walk also stops when it reads back as "0".
                doneonce = snmpClient.Objects.Item(0).Value
                ' A row whose name is found in unk is skipped. The test is a substring match on
                ' the joined names, so after "eth10" a later "eth1" counts as seen, and an empty
                ' name always matches.
                If unk.Contains(doneonce) Then
                Else

                    If snmpClient.Objects.Item(0).Value = "" Then
                    Else

                        ' Here NextinTreeView3 is the group key and ocids the row key. Each child
                        ' key is the row key plus the column's name, so keys stay unique per row.
                        NextinTreeView3 = IPToLong(IPAddress).ToString + "IfxTable"
                        ocids = IPToLong(IPAddress).ToString + "IfxTable" & l.ToString

                        If TS = False Then
                            trvMain.Nodes(original).Nodes.Add(NextinTreeView3, "IfxTable MIB")
                        End If
                        Application.DoEvents()
                        If performscan = False Then
                            Exit Sub
                        End If
                        trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes.Add(ocids, snmpClient.Objects.Item(0).Value)
                        ' Counter values are shown exactly as the agent returned them, with no
                        ' unit or numeric conversion.
                        trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ifInMulticastPkts", "Number of packets delivered by this sub-layer to a higher (sub-)layer Addressed to a Multicast Address  :  " & snmpClient.Objects.Item(1).Value)
                        trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ifInBroadcastPkts", "Number of packets delivered by this sub-layer to a higher (sub-)layer Addressed to a Broadcast Address  :  " & snmpClient.Objects.Item(2).Value)
                        trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ifOutMulticastPkts", "Number of packets requested by higher-level protocols Addressed to a Multicast Address at this sub-layer  :  " & snmpClient.Objects.Item(3).Value)
                        trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ifOutBroadcastPkts", "Number of packets requested by higher-level protocols Addressed to a Broadcast Address at this sub-layer  :  " & snmpClient.Objects.Item(4).Value)
                        trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ifHCInOctets", "Total number of octets received on the interface  :  " & snmpClient.Objects.Item(5).Value)
                        trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ifHCInUcastPkts", "Number of packets delivered by this sub-layer to a higher (sub-)layer not Addressed to a Multicast or Broadcast Address  :  " & snmpClient.Objects.Item(6).Value)
                        trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ifHCInMulticastPkts", "Number of packets delivered by this sub-layer to a higher (sub-)layer Addressed to a Multicast Address  :  " & snmpClient.Objects.Item(7).Value)
                        trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ifHCInBroadcastPkts", "Number of packets delivered by this sub-layer to a higher (sub-)layer Addressed to a Broadcast Address  :  " & snmpClient.Objects.Item(8).Value)
                        trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ifHCOutOctets", "Total number of octets transmitted out of the interface  :  " & snmpClient.Objects.Item(9).Value)
                        trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ifHCOutUcastPkts", "Total number of packets that higher-level protocols requested be transmitted not Addressed to a Multicast or Broadcast Address  :  " & snmpClient.Objects.Item(10).Value)
                        trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ifHCOutMulticastPkts", "Total number of packets that higher-level protocols requested be transmitted Addressed to a Multicast Address  :  " & snmpClient.Objects.Item(11).Value)
                        trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ifHCOutBroadcastPkts", "Total number of packets that higher-level protocols requested be transmitted Addressed to a Broadcast Address  :  " & snmpClient.Objects.Item(12).Value)
                        Dim me1 As String = ""
                        Application.DoEvents()
                        If performscan = False Then
                            Exit Sub
                        End If
                        ' "1" shows Enabled and "2" shows Disabled; any other value leaves the
                        ' text blank.
                        If snmpClient.Objects.Item(13).Value = "1" Then
                            me1 = "Enabled"
                        ElseIf snmpClient.Objects.Item(13).Value = "2" Then
                            me1 = "Disabled"
                        End If


                        trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ifLinkUpDownTrapEnable", "Indicates whether linkUp/linkDown traps should be generated for this interface  :  " & me1.ToString)


                        me1 = ""
                        ' Index 15 holds ifPromiscuousMode: "1" shows True, "2" shows False, and
                        ' anything else shows blank.
                        If snmpClient.Objects.Item(15).Value = "1" Then
                            me1 = "True"
                        ElseIf snmpClient.Objects.Item(15).Value = "2" Then
                            me1 = "False"
                        End If
                        Application.DoEvents()
                        If performscan = False Then
                            Exit Sub
                        End If
                        trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ifPromiscuousMode", "Accepts all packets/frames transmitted on the media.  :  " & me1.ToString)

                        me1 = ""
                        ' Index 16 holds ifConnectorPresent and uses the same 1 = True, 2 = False
                        ' mapping.
                        If snmpClient.Objects.Item(16).Value = "1" Then
                            me1 = "True"
                        ElseIf snmpClient.Objects.Item(16).Value = "2" Then
                            me1 = "False"
                        End If

                        trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ifConnectorPresent", "Interface sublayer has a physical connector   :  " & me1.ToString)

                        ' Index 17 holds the alias and index 18 the discontinuity time; both are
                        ' shown as returned.
                        trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ifAlias", "'Alias' name for the interface as specified by a network manager  :  " & snmpClient.Objects.Item(17).Value)


                        trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ifCounterDiscontinuityTime", "sysUpTime when one or more of this interface's counters suffered a discontinuity  :  " & snmpClient.Objects.Item(18).Value)
                        Application.DoEvents()
                        If performscan = False Then
                            Exit Sub
                        End If
                        TS = True

                    End If
                    ' Only names that reach this branch are recorded, so a skipped duplicate
                    ' leaves unk unchanged.
                    unk += doneonce
                End If
            Loop Until doneonce = "0"

            If snmpClient.Objects.Item(0).Value.ToString = "" Then
            Else
                TS = True
            End If

            If TS = True Then
                Exit Sub
            Else

            End If

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, False)
        Finally
            If snmpClient IsNot Nothing Then
                snmpClient.Dispose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Shows each row of an IPX system table (18 columns under 1.3.6.1.4.1.23.2.5.1.1.1) as an "IPX
    ''' unique identifier" node under an "IPX Information" group, with one child per remaining
    ''' column.
    ''' </summary>
    Public Sub GetipxBasicSysEntryMib(ByVal IPAddress As String)
        Dim snmpClient As Snmpmgr = Nothing
        Try
            Dim unk As String
            Dim l As Integer
            Dim ocids As String

            Dim doneonce As String
            Dim ParentNode As String = IPToLong(IPAddress).ToString + "-0"


            Dim original As String
            Dim NextinTreeView3 As String

            Dim TS As Boolean = False

            snmpClient = New Snmpmgr
            setipv(snmpClient)
            ' This cancel check sits between setipv and SetSNMP; a return here still disposes the
            ' client through Finally.
            Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If
            SetSNMP(snmpClient, IPAddress)

            original = IPToLong(IPAddress)

            ParentNode = ParentNode + IPToLong(IPAddress).ToString

            snmpClient.Objects.Clear()

            ' Objects index k holds column k+1. Index 0, the identifier column, drives the end
            ' test, the emptiness test and the loop condition.
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.4.1.23.2.5.1.1.1.1"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.4.1.23.2.5.1.1.1.2"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.4.1.23.2.5.1.1.1.3"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.4.1.23.2.5.1.1.1.4"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.4.1.23.2.5.1.1.1.5"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.4.1.23.2.5.1.1.1.6"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.4.1.23.2.5.1.1.1.7"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.4.1.23.2.5.1.1.1.8"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.4.1.23.2.5.1.1.1.9"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.4.1.23.2.5.1.1.1.10"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.4.1.23.2.5.1.1.1.11"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.4.1.23.2.5.1.1.1.12"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.4.1.23.2.5.1.1.1.13"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.4.1.23.2.5.1.1.1.14"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.4.1.23.2.5.1.1.1.15"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.4.1.23.2.5.1.1.1.16"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.4.1.23.2.5.1.1.1.17"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.4.1.23.2.5.1.1.1.18"))

            Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If
            ' The same two-unit Timeout applies to every request; any request exception ends the
            ' walk.
            snmpClient.Timeout = 2
            unk = ""
            Do
                l = l + 1
                Try
                    snmpClient.SendGetNextRequest()
                Catch ex As System.Exception
                    Exit Do
                End Try
                ' The walk ends once the identifier column no longer belongs to this table, as
                ' TableEnded judges from index 0.
                If TableEnded(snmpClient, 0, "1.3.6.1.4.1.23.2.5.1.1.1.1") Then Exit Do
                ' doneonce holds the identifier for the Loop Until test. An empty value adds no
                ' node and ends the walk. A "0" value is still shown, and then the walk stops.
                doneonce = snmpClient.Objects.Item(0).Value
                Application.DoEvents()
                If performscan = False Then
                    Exit Sub
                End If
                If snmpClient.Objects.Item(0).Value = "" Then
                Else

                    ' The group key is the host key plus "ipxBasicSysEntry", and the row key adds
                    ' l, matching the other tables' key scheme.
                    NextinTreeView3 = IPToLong(IPAddress).ToString + "ipxBasicSysEntry"
                    ocids = IPToLong(IPAddress).ToString + "ipxBasicSysEntry" & l.ToString

                    ' TS guards the group node so the first row creates it and every later row
                    ' reuses it.
                    If TS = False Then
                        trvMain.Nodes(original).Nodes.Add(NextinTreeView3, "IPX Information")
                    End If
                    trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes.Add(ocids, "IPX unique identifier  :  " & snmpClient.Objects.Item(0).Value)
                    Dim me1 As String = ""

                    ' Column 2 maps "1" to Off and "2" to On; other values show blank.
                    If snmpClient.Objects.Item(1).Value = "1" Then
                        me1 = "Off"
                    ElseIf snmpClient.Objects.Item(1).Value = "2" Then
                        me1 = "On"
                    End If
                    trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ipxBasicSysExistState", "The validity of this entry  :  " & me1.ToString)

                    ' The remaining columns, indexes 2 to 17, are shown exactly as the agent
                    ' returned them.
                    trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ipxBasicSysNetNumber", "The network number portion of the IPX address  :  " & snmpClient.Objects.Item(2).Value)
                    trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ipxBasicSysNode", "The node number portion of the IPX address  :  " & snmpClient.Objects.Item(3).Value)
                    trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ipxBasicSysName", "The readable name for this system  :  " & snmpClient.Objects.Item(4).Value)
                    trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ipxBasicSysInReceives", "The total number of IPX packets received  :  " & snmpClient.Objects.Item(5).Value)
                    trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ipxBasicSysInHdrErrors", "The number of IPX packets discarded due to errors  :  " & snmpClient.Objects.Item(6).Value)
                    trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ipxBasicSysInUnknownSockets", "The number of IPX packets discarded because the destination socket was not open  :  " & snmpClient.Objects.Item(7).Value)
                    trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ipxBasicSysInDiscards", "The number of IPX packets received but discarded due to other reasons  :  " & snmpClient.Objects.Item(8).Value)
                    trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ipxBasicSysInBadChecksums", "The number of IPX packets received with incorrect checksums  :  " & snmpClient.Objects.Item(9).Value)
                    trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ipxBasicSysInDelivers", "The total number of IPX packets delivered locally  :  " & snmpClient.Objects.Item(10).Value)
                    trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ipxBasicSysNoRoutes", "The number of times no route to a destination was found  :  " & snmpClient.Objects.Item(11).Value)
                    trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ipxBasicSysOutRequests", "The number of IPX packets supplied locally for transmission  :  " & snmpClient.Objects.Item(12).Value)
                    trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ipxBasicSysOutMalformedRequests", "The number of IPX packets supplied locally that contained errors in their structure  :  " & snmpClient.Objects.Item(13).Value)
                    trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ipxBasicSysOutDiscards", "The number of outgoing IPX packets discarded due to other reasons  :  " & snmpClient.Objects.Item(14).Value)
                    trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ipxBasicSysOutPackets", "The total number of IPX packets transmitted  :  " & snmpClient.Objects.Item(15).Value)
                    trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ipxBasicSysConfigSockets", "The configured maximum number of IPX sockets that may be open at one time  :  " & snmpClient.Objects.Item(16).Value)
                    trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ipxBasicSysOpenSocketFails", "The number of IPX socket open calls which failed  :  " & snmpClient.Objects.Item(17).Value)
                    Application.DoEvents()
                    If performscan = False Then
                        Exit Sub
                    End If
                    TS = True

                End If
                unk += doneonce
            Loop Until doneonce = "0" Or doneonce = ""
            Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If
            Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If

            If snmpClient.Objects.Item(0).Value.ToString = "" Then
            Else
                TS = True
            End If
            If TS = True Then
                Exit Sub
            Else

            End If
            Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, False)
        Finally
            If snmpClient IsNot Nothing Then
                snmpClient.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Shows the IPv4 net-to-media table as one node per entry, labelled with its interface index,
    ''' with children for the physical address, IP address and mapping type.
    ''' </summary>
    Public Sub GetipNetToMediaTableMib(ByVal IPAddress As String)
        Dim snmpClient As Snmpmgr = Nothing
        Try
            Dim l As Integer
            Dim ocids As String


            Dim ParentNode As String = IPToLong(IPAddress).ToString + "-0"
            Dim doneonce As String


            Dim original As String
            Dim NextinTreeView3 As String

            Dim TS As Boolean = False

            snmpClient = New Snmpmgr
            setipv(snmpClient)
            SetSNMP(snmpClient, IPAddress)

            original = IPToLong(IPAddress)

            ParentNode = ParentNode + IPToLong(IPAddress).ToString

            snmpClient.Objects.Clear()
            Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If
            ' Columns 1 to 4 in order: index 0 is the interface index, 1 the physical address, 2
            ' the IP address and 3 the mapping type.
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.4.22.1.1"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.4.22.1.2"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.4.22.1.3"))
            snmpClient.Objects.Add(New SNMPObject("1.3.6.1.2.1.4.22.1.4"))
            Dim unk As String


            ' Every GetNext of this walk uses this Timeout; a failing request ends the walk.
            snmpClient.Timeout = 2

            unk = ""
            Do
                l = l + 1
                Try
                    snmpClient.SendGetNextRequest()
                Catch ex As System.Exception
                    Exit Do
                End Try
                ' Only column 1 decides whether the walk has left the table.
                If TableEnded(snmpClient, 0, "1.3.6.1.2.1.4.22.1.1") Then Exit Do
                Application.DoEvents()
                If performscan = False Then
                    Exit Sub
                End If


                ' doneonce is the interface index column. The walk stops after a row whose index
                ' reads empty or "0", and an empty one adds no node.
                doneonce = snmpClient.Objects.Item(0).Value
                If snmpClient.Objects.Item(0).Value = "" Then
                Else

                    NextinTreeView3 = IPToLong(IPAddress).ToString + "ipNetToMediaEntry"
                    ocids = IPToLong(IPAddress).ToString + "ipNetToMediaEntry" & l.ToString

                    ' TS guards the group node so it is added for the first shown row only.
                    If TS = False Then
                        trvMain.Nodes(original).Nodes.Add(NextinTreeView3, "IPv4 Net To Media MIB")
                    End If

                    trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes.Add(ocids, "The interface which this entry relates to  :  " & snmpClient.Objects.Item(0).Value)
                    Dim me0 As String = ""
                    ' i steps through characters 1 to 6 of the physical address string (Mid is
                    ' 1-based), and the loop ends when i reaches 7, so at most six bytes are
                    ' formatted.
                    Dim i As Integer = 1
                    Do
                        Application.DoEvents()
                        If performscan = False Then
                            Exit Sub
                        End If
                        Dim me9 As String
                        ' If the value is shorter than six characters, Mid returns an empty string
                        ' and Asc throws. The empty Catch then drops that byte, so a short address
                        ' just yields fewer pairs.
                        Try
                            ' Each character code becomes hex with a leading "0", and the last two
                            ' characters are kept. Code 10 gives "A", then "0A", which stays "0A";
                            ' code 171 gives "AB", then "0AB", and keeps "AB". Every byte is
                            ' followed by ":", so six bytes read like "00:1A:2B:3C:4D:5E:" with a
                            ' trailing colon.
                            me9 = "0" & Hex(Asc(Mid(snmpClient.Objects.Item(1).Value.ToString, i, 1)))
                            me9 = me9.Substring(Len(me9) - 2)
                            me0 = me0 + me9 + ":"

                        Catch ex As Exception
                        End Try
                        i = i + 1
                    Loop Until i = 7
                    trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ipNetToMediaPhysAddress", "The media-dependent physical address  :  " & me0.ToString)
                    trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ipNetToMediaNetAddress", "The IpAddress corresponding to the media-dependent physical address   :  " & snmpClient.Objects.Item(2).Value)
                    Dim me5 As String = ""
                    ' The string value is compared with the integer cases through late binding, so
                    ' "3" matches Case 3 and shows "dynamic"; any other number is shown as
                    ' returned.
                    Select Case snmpClient.Objects.Item(3).Value
                        Case 1
                            me5 = "other"
                        Case 2
                            me5 = "invalid"
                        Case 3
                            me5 = "dynamic"
                        Case 4
                            me5 = "static"
                        Case Else
                            me5 = snmpClient.Objects.Item(3).Value
                    End Select
                    trvMain.Nodes(original).Nodes(NextinTreeView3).Nodes(ocids).Nodes.Add(ocids + "ipNetToMediaType", "The type of mapping  :  " & me5.ToString)
                    Application.DoEvents()
                    If performscan = False Then
                        Exit Sub
                    End If
                    ' TS is set only after a row's children are added, so a cancel partway through
                    ' a row leaves the group in place without marking it.
                    TS = True

                End If
                unk += doneonce
            Loop Until doneonce = "0" Or doneonce = ""
            Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If
            If snmpClient.Objects.Item(0).Value.ToString = "" Then
            Else
                TS = True
            End If
            If TS = True Then
                Exit Sub
            Else


            End If
        Catch ex As Exception
            ' Failures outside the inner Try blocks are logged and swallowed; rows added before
            ' the failure remain in the tree.
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, False)
        Finally
            If snmpClient IsNot Nothing Then
                snmpClient.Dispose()
            End If
        End Try
    End Sub
End Class
