' Queries one device over SNMP for the Cisco snapshot routing MIB subtree (1.3.6.1.4.1.9.9.19) and
' shows what it finds as a branch of trvMain, under the root node keyed by IPToLong of the device
' address. GetSnapShotRoutingMib creates and prepares a manager, then sends one GetNext probe and
' stops if TableEnded reports that the reply lies outside the subtree. Otherwise it sends three
' more GetNext requests: one for the interface entry columns, one for the activity entry columns
' and one for the conformance objects, and adds labelled child nodes from each reply. Between
' steps it pumps UI messages and rechecks the shared performscan flag so a running scan can be
' cancelled. Any exception is passed to WriteToErrorLog, and the manager is disposed on every exit
' path.
Imports Infragistics.Win.Misc
Imports System.Threading
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.Printing
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Query Tree"


    ''' <summary>
    ''' Builds the snapshot routing branch for one device. The trvMain.Nodes(parentnode) lookups
    ''' assume a root node keyed by the IPToLong value of IPAddress already exists. Every reply
    ''' value is read straight from snmpmgr.Objects by position, so the order in which objects are
    ''' added before each request must match the item indexes used afterwards.
    ''' </summary>
    Public Sub GetSnapShotRoutingMib(ByVal IPAddress As String)
        ' Declared outside the Try so the Finally block can reach it. It stays Nothing until
        ' construction succeeds, and the Finally check then skips disposal.
        Dim snmpmgr As nsoftware.IPWorksSSNMP.Snmpmgr = Nothing
        Try
            Dim vartext As String
            Dim varnode As String
            Dim varvalue As String
            Dim NodeNumberSub As Integer
            Dim mib As String
            ''load snapshot routing
            varnode = IPToLong(IPAddress).ToString & "-0"

            ' parent is local and is still False when the If below is reached, so the fixed
            ' skeleton of category nodes is added on each call.
            Dim parent As Boolean = False
            Dim parentconfig As Boolean = False
            Dim parentactive As Boolean = False
            Dim parentnode As String
            snmpmgr = New nsoftware.IPWorksSSNMP.Snmpmgr

            ' The IP version, the credential table and the per-address SNMP settings are all
            ' applied to the manager before the first request is sent.
            Call setipv(snmpmgr)
            SNMPCredForm.FillTableAdapter()
            SetSNMP(snmpmgr, IPAddress)
            ' The numeric address is stored as a String and used as the key of the device's root
            ' node in trvMain.
            parentnode = IPToLong(IPAddress)

            varnode = varnode & IPToLong(IPAddress).ToString
            ' DoEvents lets the form process input, such as a stop request, while this runs on the
            ' UI thread. When performscan is False the method returns, and any nodes already added
            ' stay in the tree.
            Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If
            'walk snaphot routing
            snmpmgr.Objects.Clear()
            ' A GetNext on 1.3.6.1.4.1.9.9.19.1.1 returns the first object after that OID. On an
            ' agent that implements the MIB, this is the scalar later shown as the forced-active
            ' index.
            snmpmgr.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.4.1.9.9.19.1.1"))
            ' The IPWorks Timeout is in seconds, so each request waits at most two seconds. It is
            ' set again before each later request.
            snmpmgr.Timeout = 2
            Try
                ' A failed probe, for example on a timeout or an unreachable agent, ends the
                ' method quietly with nothing added. The Finally block still disposes the manager.
                snmpmgr.SendGetNextRequest()
            Catch ex As Exception
                Exit Sub
            End Try
            ' A device without the snapshot MIB answers with an object past its subtree: nothing is shown.
            If TableEnded(snmpmgr, 0, "1.3.6.1.4.1.9.9.19") Then Exit Sub

            vartext = ""
            Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If
            ' Each node key is prefixed with the device's numeric address, which keeps keys
            ' distinct when several devices are shown in the same tree.
            Dim ciscoSnapshotMIB As String
            Dim snapshotObjects As String
            Dim snapshotConformance As String
            Dim ciscoSnapshotForceActive As String
            Dim ciscoSnapshotInterfaceTable As String
            Dim ciscoSnapshotActivityTable As String
            Dim ciscoSnapshotMIBCompliances As String
            Dim ciscoSnapshotMIBGroups As String
            ciscoSnapshotMIB = IPToLong(IPAddress).ToString & "ciscoSnapshotMIB"
            snapshotObjects = IPToLong(IPAddress).ToString & "SnapshotObjects"
            snapshotConformance = IPToLong(IPAddress).ToString & "SnapshotConformance"
            ciscoSnapshotForceActive = IPToLong(IPAddress).ToString & "ciscoSnapshotForceActive"
            ciscoSnapshotInterfaceTable = IPToLong(IPAddress).ToString & "ciscoSnapshotInterfaceTable"
            ciscoSnapshotActivityTable = IPToLong(IPAddress).ToString & "ciscoSnapshotActivityTable"
            ciscoSnapshotMIBCompliances = IPToLong(IPAddress).ToString & "ciscoSnapshotMIBCompliances"
            ciscoSnapshotMIBGroups = IPToLong(IPAddress).ToString & "ciscoSnapshotMIBGroups"
            If parent = False Then
                trvMain.Nodes(parentnode).Nodes.Add(ciscoSnapshotMIB, "Snapshot Routing MIB")
                trvMain.Nodes(parentnode).Nodes(ciscoSnapshotMIB).Nodes.Add(snapshotObjects, "Snapshot MIB Objects")
                trvMain.Nodes(parentnode).Nodes(ciscoSnapshotMIB).Nodes(snapshotObjects).Nodes.Add(ciscoSnapshotInterfaceTable, "Snapshot Routing Configuration Entries")
                trvMain.Nodes(parentnode).Nodes(ciscoSnapshotMIB).Nodes(snapshotObjects).Nodes.Add(ciscoSnapshotActivityTable, "Snapshot Routing Activity Entries")
                trvMain.Nodes(parentnode).Nodes(ciscoSnapshotMIB).Nodes.Add(snapshotConformance, "Snapshot MIB Conformance")
                trvMain.Nodes(parentnode).Nodes(ciscoSnapshotMIB).Nodes(snapshotConformance).Nodes.Add(ciscoSnapshotMIBCompliances, "Snapshot MIB Compliances")
                trvMain.Nodes(parentnode).Nodes(ciscoSnapshotMIB).Nodes(snapshotConformance).Nodes.Add(ciscoSnapshotMIBGroups, "Snapshot MIB Groups")
            End If
            ' Item 0 still holds the probe reply here, because no other request has been sent
            ' since it.
            trvMain.Nodes(parentnode).Nodes(ciscoSnapshotMIB).Nodes(snapshotObjects).Nodes.Add(ciscoSnapshotForceActive, "The index of the last Snapshot forced to active  :  " + snmpmgr.Objects.Item(0).Value.ToString)

            parent = True
            Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If
            'ciscoSnapshotInterfaceEntry
            snmpmgr.Objects.Clear()
            ' GetNext returns the object that follows each requested OID. Item 0 (the entry OID)
            ' and item 1 (column 1) therefore both resolve to the first row of column 1, and items
            ' 2 to 8 resolve to columns 2 to 8 of the first row. Only that first row is read,
            ' because no request repeats the walk.
            snmpmgr.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.4.1.9.9.19.1.2.1"))
            snmpmgr.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.4.1.9.9.19.1.2.1.1"))
            snmpmgr.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.4.1.9.9.19.1.2.1.2"))
            snmpmgr.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.4.1.9.9.19.1.2.1.3"))
            snmpmgr.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.4.1.9.9.19.1.2.1.4"))
            snmpmgr.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.4.1.9.9.19.1.2.1.5"))
            snmpmgr.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.4.1.9.9.19.1.2.1.6"))
            snmpmgr.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.4.1.9.9.19.1.2.1.7"))
            snmpmgr.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.4.1.9.9.19.1.2.1.8"))
            Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If
            snmpmgr.Timeout = 2
            ' NodeNumberSub starts at the Integer default of 0 and becomes 1 here. The entry key
            ' is then, for example, the address digits followed by
            ' "ciscoSnapshotInterfaceTable1ciscoSnapshotInterfaceEntry".
            NodeNumberSub = NodeNumberSub + 1
            ' Unlike the probe, a failure here does not end the method. The nodes below are still
            ' built from whatever values the objects then hold.
            Try
                snmpmgr.SendGetNextRequest()
            Catch ex As Exception

            End Try

            mib = ciscoSnapshotInterfaceTable.ToString & NodeNumberSub.ToString & "ciscoSnapshotInterfaceEntry"
            Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If
            varvalue = snmpmgr.Objects(0).Value
            trvMain.Nodes(parentnode).Nodes(ciscoSnapshotMIB).Nodes(snapshotObjects).Nodes(ciscoSnapshotInterfaceTable).Nodes.Add(mib, "Snapshot Routing Configuration Entry   :  " + snmpmgr.Objects.Item(0).Value.ToString)
            trvMain.Nodes(parentnode).Nodes(ciscoSnapshotMIB).Nodes(snapshotObjects).Nodes(ciscoSnapshotInterfaceTable).Nodes(mib).Nodes.Add(mib & "ciscoSnapshotIfIndex", "Interface to which this entry Pertains  :  " + snmpmgr.Objects.Item(1).Value.ToString)
            Dim Value As String
            Value = ""
            ' The standard SNMP TruthValue uses 1 for true and 2 for false. Any other value is
            ' shown in its raw form.
            Select Case snmpmgr.Objects.Item(2).Value
                Case 1
                    Value = "True "

                Case 2
                    Value = "False"
                Case Else
                    Value = snmpmgr.Objects.Item(2).Value.ToString
            End Select
            trvMain.Nodes(parentnode).Nodes(ciscoSnapshotMIB).Nodes(snapshotObjects).Nodes(ciscoSnapshotInterfaceTable).Nodes(mib).Nodes.Add(mib + "ciscoSnapshotClient", "Is the Client snapshot Router on the interface  :  " + Value.ToString)

            Value = ""
            Select Case snmpmgr.Objects.Item(3).Value
                Case 1
                    Value = "True "

                Case 2
                    Value = "False"
                Case Else
                    Value = snmpmgr.Objects.Item(3).Value.ToString
            End Select
            Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If
            trvMain.Nodes(parentnode).Nodes(ciscoSnapshotMIB).Nodes(snapshotObjects).Nodes(ciscoSnapshotInterfaceTable).Nodes(mib).Nodes.Add(mib + "ciscoSnapshotDialer", "Uses Dial on Deman Routing  :  " + Value.ToString)
            trvMain.Nodes(parentnode).Nodes(ciscoSnapshotMIB).Nodes(snapshotObjects).Nodes(ciscoSnapshotInterfaceTable).Nodes(mib).Nodes.Add(mib + "ciscoSnapshotActiveInterval", "Amount of time during which routes may be exchanged between the client and server routers (in Minutes)  :  " + snmpmgr.Objects.Item(4).Value.ToString)
            trvMain.Nodes(parentnode).Nodes(ciscoSnapshotMIB).Nodes(snapshotObjects).Nodes(ciscoSnapshotInterfaceTable).Nodes(mib).Nodes.Add(mib + "ciscoSnapshotQuietInterval", "Amount of time during which routes are retained and frozen between active periods (in Minutes)  :  " + snmpmgr.Objects.Item(5).Value.ToString)
            trvMain.Nodes(parentnode).Nodes(ciscoSnapshotMIB).Nodes(snapshotObjects).Nodes(ciscoSnapshotInterfaceTable).Nodes(mib).Nodes.Add(mib + "ciscoSnapshotRetryInterval", "The amount of time to wait and retry a route exchange (in Minutes)  :  " + snmpmgr.Objects.Item(6).Value.ToString)
            Value = ""

            ' The code maps 1 to goActive and 2 to noAction, and shows any other value unchanged.
            Select Case snmpmgr.Objects.Item(7).Value
                Case 1
                    Value = "goActive"

                Case 2
                    Value = "noAction"
                Case Else
                    Value = snmpmgr.Objects.Item(7).Value.ToString
            End Select
            trvMain.Nodes(parentnode).Nodes(ciscoSnapshotMIB).Nodes(snapshotObjects).Nodes(ciscoSnapshotInterfaceTable).Nodes(mib).Nodes.Add(mib & "ciscoSnapshotIfUpAction", "Action that takes place when the interface transitions to the up state while snapshot routing is in quiet mode  :  " + Value.ToString)

            Value = ""
            ' Codes 1 to 6 follow the standard SNMPv2 RowStatus textual convention. An unknown
            ' code is shown as received.
            Select Case snmpmgr.Objects.Item(8).Value
                Case 1
                    Value = "Active"

                Case 2
                    Value = "notInService"
                Case 3
                    Value = "notReady"
                Case 4
                    Value = "createAndGo"
                Case 5
                    Value = "createAndWait"
                Case 6
                    Value = "Destroy"
                Case Else
                    Value = snmpmgr.Objects.Item(8).Value.ToString
            End Select
            Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If
            trvMain.Nodes(parentnode).Nodes(ciscoSnapshotMIB).Nodes(snapshotObjects).Nodes(ciscoSnapshotInterfaceTable).Nodes(mib).Nodes.Add(mib + "ciscoSnapshotRowStatus", "Status  :  " + Value.ToString)
            vartext = vartext + varvalue
            'ciscoSnapshotActivityEntry
            snmpmgr.Objects.Clear()
            snmpmgr.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.4.1.9.9.19.1.3.1"))
            snmpmgr.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.4.1.9.9.19.1.3.1.1"))
            snmpmgr.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.4.1.9.9.19.1.3.1.2"))
            snmpmgr.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.4.1.9.9.19.1.3.1.3"))
            snmpmgr.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.4.1.9.9.19.1.3.1.4"))
            snmpmgr.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.4.1.9.9.19.1.3.1.5"))
            snmpmgr.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.4.1.9.9.19.1.3.1.6"))
            snmpmgr.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.4.1.9.9.19.1.3.1.7"))
            snmpmgr.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.4.1.9.9.19.1.3.1.8"))
            Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If
            snmpmgr.Timeout = 2
            mib = ""
            Value = ""
            ' The counter is reset to 0 and then raised to 1, so the activity entry key also
            ' carries the number 1.
            NodeNumberSub = 0

            NodeNumberSub = NodeNumberSub + 1

            Try
                snmpmgr.SendGetNextRequest()
            Catch ex As Exception

            End Try

            Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If
            ' The key reuses the interface table prefix but ends in a different suffix. It
            ' therefore does not collide with the interface entry key built earlier.
            mib = ciscoSnapshotInterfaceTable.ToString & NodeNumberSub.ToString & "ciscoSnapshotActivityEntry"
            trvMain.Nodes(parentnode).Nodes(ciscoSnapshotMIB).Nodes(snapshotObjects).Nodes(ciscoSnapshotActivityTable).Nodes.Add(mib, "Snapshot Routing Activity Entry  :  " + snmpmgr.Objects.Item(0).Value.ToString)
            trvMain.Nodes(parentnode).Nodes(ciscoSnapshotMIB).Nodes(snapshotObjects).Nodes(ciscoSnapshotActivityTable).Nodes(mib).Nodes.Add(mib & "ciscoSnapshotActivityIndex", "Index on a given Interface  :  " + snmpmgr.Objects.Item(1).Value.ToString)
            Value = ""
            ' This Select compares the string form against integer cases. Visual Basic's implicit
            ' conversion makes "1" match Case 1, and so on up to 6.
            Select Case snmpmgr.Objects.Item(2).Value.ToString

                Case 1
                    Value = "Active"

                Case 2
                    Value = "Quiet"
                Case 3
                    Value = "ServerPostActive"
                Case 4
                    Value = "TransitionToQuiet"
                Case 5
                    Value = "TransitionToActive"
                Case 6
                    Value = "Limbo"
                Case Else
                    Value = snmpmgr.Objects.Item(2).Value.ToString
            End Select
            Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If
            ' The state text chosen above is attached under the activity entry node.
            trvMain.Nodes(parentnode).Nodes(ciscoSnapshotMIB).Nodes(snapshotObjects).Nodes(ciscoSnapshotActivityTable).Nodes(mib).Nodes.Add(mib + "ciscoSnapshotActivityState", "Current State  :  " + Value.ToString)
            trvMain.Nodes(parentnode).Nodes(ciscoSnapshotMIB).Nodes(snapshotObjects).Nodes(ciscoSnapshotActivityTable).Nodes(mib).Nodes.Add(mib + "ciscoSnapshotActivityTimer", "Amount of Time Remaining in the Current State (in Minutes)  :  " + snmpmgr.Objects.Item(3).Value.ToString)
            trvMain.Nodes(parentnode).Nodes(ciscoSnapshotMIB).Nodes(snapshotObjects).Nodes(ciscoSnapshotActivityTable).Nodes(mib).Nodes.Add(mib + "ciscoSnapshotExchangeTimer", "The amount of time during the last active state which protocol exchange occured (in Minutes)  :  " + snmpmgr.Objects.Item(4).Value.ToString)
            trvMain.Nodes(parentnode).Nodes(ciscoSnapshotMIB).Nodes(snapshotObjects).Nodes(ciscoSnapshotActivityTable).Nodes(mib).Nodes.Add(mib + "ciscoSnapshotDialerMap", "Index of the dialer map entry associated with this snapshot activity record  :  " + snmpmgr.Objects.Item(5).Value.ToString)
            trvMain.Nodes(parentnode).Nodes(ciscoSnapshotMIB).Nodes(snapshotObjects).Nodes(ciscoSnapshotActivityTable).Nodes(mib).Nodes.Add(mib + "ciscoSnapshotSourceProtocol", "The protocol of the host that initiated the snapshot routing activity  :  " + snmpmgr.Objects.Item(6).Value.ToString)
            trvMain.Nodes(parentnode).Nodes(ciscoSnapshotMIB).Nodes(snapshotObjects).Nodes(ciscoSnapshotActivityTable).Nodes(mib).Nodes.Add(mib + "ciscoSnapshotSourceAddress", "The address of the host that initiated the snapshot routing activity associated with this record  :  " + snmpmgr.Objects.Item(7).Value.ToString)
            trvMain.Nodes(parentnode).Nodes(ciscoSnapshotMIB).Nodes(snapshotObjects).Nodes(ciscoSnapshotActivityTable).Nodes(mib).Nodes.Add(mib + "ciscoSnapshotProtocolsExchanged", "An array of bits that indicates whether or not routing information has been exchanged for all protocols  :  " + snmpmgr.Objects.Item(8).Value.ToString)
            varvalue = snmpmgr.Objects(0).Value
            vartext = vartext + varvalue
            Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If
            'snapshothMIBCompliances
            snmpmgr.Objects.Clear()
            ' Item 0 receives the first object after 1.3.6.1.4.1.9.9.19.2.1.1 (the compliance
            ' branch). Item 1 receives the first object after 1.3.6.1.4.1.9.9.19.2.2.1 (the groups
            ' branch).
            snmpmgr.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.4.1.9.9.19.2.1.1"))
            snmpmgr.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.4.1.9.9.19.2.2.1"))

            ' As with the table requests, a failure here is ignored, and the conformance nodes are
            ' still added from the current object values.
            snmpmgr.Timeout = 2
            Try
                snmpmgr.SendGetNextRequest()
            Catch ex As Exception

            End Try

            Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If
            ' The key again ends in NodeNumberSub, which is still 1. The compliance and group
            ' nodes differ from each other only by the suffix appended below.
            mib = ciscoSnapshotInterfaceTable.ToString & NodeNumberSub.ToString & "ciscoSnapshotMIBConformance"

            varvalue = snmpmgr.Objects(0).Value
            vartext = vartext + varvalue
            ' The compliance and group values are placed under the two conformance category nodes
            ' created in the skeleton at the start.
            trvMain.Nodes(parentnode).Nodes(ciscoSnapshotMIB).Nodes(snapshotConformance).Nodes(ciscoSnapshotMIBCompliances).Nodes.Add(mib + "ciscoSnapshotMIBCompliance", "The compliance statement for entities which implement the Cisco Snapshot MIB  :  " + snmpmgr.Objects.Item(0).Value.ToString)
            trvMain.Nodes(parentnode).Nodes(ciscoSnapshotMIB).Nodes(snapshotConformance).Nodes(ciscoSnapshotMIBGroups).Nodes.Add(mib + "ciscoSnapshotMIBGroup", "A collection of objects providing snapshot routing ability to a Cisco agent  :  " + snmpmgr.Objects.Item(1).Value.ToString)
            Application.DoEvents()
            If performscan = False Then
                Exit Sub
            End If
            If snmpmgr.Objects.Item(0).Value.ToString <> "" Then
                parent = True
            End If
            If parent = True Then
                Exit Sub
            End If
        Catch ex As Exception
            ' Any exception raised while building nodes or reading values ends the query and is
            ' logged. Nodes added before the failure remain in the tree.
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, False)
        Finally
            ' Finally also runs on every early Exit Sub, including cancellations and a failed
            ' probe, so the manager is disposed whichever way the method returns.
            If snmpmgr IsNot Nothing Then
                snmpmgr.Dispose()
            End If
        End Try
    End Sub




#End Region
End Class
