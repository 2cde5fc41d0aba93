' Walks two SNMP tables on one device with repeated GetNext requests and adds each row it reads to
' the main tree view under that device's node. Each method creates an SNMP manager and prepares it
' with setipv and SNMPModule.SetSNMP. It then loads the table's object OIDs and loops until
' TableEnded reports the end, a request throws, or the first object comes back empty or "0".
' Integer codes are turned into text labels before they are shown. Between steps both methods pump
' the message loop and return early once the shared performscan flag is False, and Finally
' disposes the manager on every exit.
Imports Infragistics.Win.UltraWinToolbars
Imports System.IO.Ports
Imports System.Management
Imports System.Net
Imports System.Data.SQLite
Imports System.Text.RegularExpressions
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid

Imports nsoftware.IPWorksSSNMP

Partial Public Class MainForm

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the table rooted at 1.3.6.1.2.1.55.1.8.1 and shows each row under an "IPv6 Address
    ''' Entry Information" category node. index counts passes, so row keys such as
    ''' "&lt;ip&gt;ipv6AdEntAddr1" and "&lt;ip&gt;ipv6AdEntAddr2" stay unique within one call.
    ''' </summary>
    Sub Getipv6AdEntryMib(IPAddress As String)

        Dim snmp As nsoftware.IPWorksSSNMP.Snmpmgr = Nothing
        Try

            Dim childTreeNodeKey As String = IPToLong(IPAddress).ToString() + "-" + "0"
            Dim propertyNodeKey As String
            Dim isPropertyCategoryAdded As Boolean = False


            snmp = New nsoftware.IPWorksSSNMP.Snmpmgr

            ' setipv and SNMPModule.SetSNMP both prepare the manager for the target address, and
            ' they run before any objects are loaded or requests sent.
            setipv(snmp)

            ' DoEvents lets the form handle input, so a stop action can clear performscan; the
            ' check right after returns at once, and Finally still disposes the manager.
            Application.DoEvents()
            If Not performscan Then Return

            SNMPModule.SetSNMP(snmp, IPAddress)
            Application.DoEvents()
            If Not performscan Then Return

            Dim formattedIpAddress As String


            ' The numeric address is converted to a string implicitly and used as the key of the
            ' device's top-level node in trvMain, so that node must already exist before rows are
            ' added.
            formattedIpAddress = IPToLong(IPAddress)

            childTreeNodeKey &= IPToLong(IPAddress).ToString()

            ' Objects(0) starts at the table entry OID and the rest at its columns. Each GetNext
            ' updates the objects with the next OIDs and values, which is what advances the walk
            ' from pass to pass.
            snmp.Objects.Clear()

            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.55.1.8.1"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.55.1.8.1.1"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.55.1.8.1.2"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.55.1.8.1.3"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.55.1.8.1.4"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.55.1.8.1.5"))


            Application.DoEvents()
            If Not performscan Then Return
            ' The timeout is set before the first request, so an unresponsive device makes
            ' SendGetNextRequest throw, which ends the loop rather than the method.
            snmp.Timeout = 2


            Dim snmpResponse As String

            snmpResponse = ""
            Dim index As Integer


            Dim nextHopValidResponse As String
            Do

                index += 1

                Try
                    snmp.SendGetNextRequest()
                Catch ex As Exception
                    Exit Do
                End Try
                ' TableEnded receives object 0 and the table OID; a True result stops the walk
                ' before any of that pass's values are displayed.
                If TableEnded(snmp, 0, "1.3.6.1.2.1.55.1.8.1") Then Exit Do

                Application.DoEvents()
                If Not performscan Then Return


                For i As Integer = 1 To 6

                Next


                ' The value is kept in nextHopValidResponse for the loop test at the bottom; the
                ' row itself is only rendered when the value is non-empty.
                nextHopValidResponse = snmp.Objects(0).Value
                If Not snmp.Objects(0).Value = "" Then

                    Application.DoEvents()
                    If Not performscan Then Return

                    propertyNodeKey = IPToLong(IPAddress).ToString() + "ipv6AddrEntry"


                    Dim childTreeNodeKey2 As String = IPToLong(IPAddress).ToString() + "ipv6AdEntAddr" + index.ToString()
                    ' The category node is added on the first rendered row only, because
                    ' isPropertyCategoryAdded is set at the end of this block and adding the same
                    ' key again would repeat it.
                    If Not isPropertyCategoryAdded Then trvMain.Nodes(formattedIpAddress).Nodes.Add(propertyNodeKey, "IPv6 Address Entry Information")

                    trvMain.Nodes(formattedIpAddress).Nodes(propertyNodeKey).Nodes.Add(childTreeNodeKey2, "  :  " + snmp.Objects(0).Value)
                    trvMain.Nodes(formattedIpAddress).Nodes(propertyNodeKey).Nodes(childTreeNodeKey2).Nodes.Add(childTreeNodeKey2 + "ipv6AddrAddress", "The IPv6 address to which this entry's Addressing Information pertains  :  " + snmp.Objects(1).Value)
                    trvMain.Nodes(formattedIpAddress).Nodes(propertyNodeKey).Nodes(childTreeNodeKey2).Nodes.Add(childTreeNodeKey2 + "ipv6AddrPfxLength", "The length of the prefix (in bits) associated with the IPv6 address  :  " + snmp.Objects(2).Value)

                    Dim value As String
                    value = ""
                    ' Codes arrive as text, so each Case compares against the string form, for
                    ' example CType(1, String) gives "1". A value of "2" shows "stateful", and
                    ' both "3" and any unlisted value show "unknown".
                    Select Case snmp.Objects(3).Value.ToString()

                        Case CType(1, String)
                            value = "stateless"
                        Case CType(2, String)
                            value = "stateful"
                        Case CType(3, String)
                            value = "unknown"

                        Case Else
                            value = "unknown"

                    End Select
                    trvMain.Nodes(formattedIpAddress).Nodes(propertyNodeKey).Nodes(childTreeNodeKey2).Nodes.Add(childTreeNodeKey2 + "ipv6AddrType", "The type of address  :  " + value.ToString())

                    value = ""
                    ' "1" is shown as True and "2" as False; any other value is shown as received.
                    Select Case snmp.Objects(4).Value.ToString()

                        Case CType(2, String)
                            value = "False"
                        Case CType(1, String)
                            value = "True"


                        Case Else
                            value = snmp.Objects(4).Value.ToString()

                    End Select
                    Application.DoEvents()
                    If Not performscan Then Return

                    trvMain.Nodes(formattedIpAddress).Nodes(propertyNodeKey).Nodes(childTreeNodeKey2).Nodes.Add(childTreeNodeKey2 + "ipv6AddrAnycastFlag", "Address is an anycast address  :  " + value.ToString())


                    value = ""
                    ' Codes "1" to "5" map to status labels, and anything else is shown raw.
                    Select Case snmp.Objects(5).Value.ToString()

                        Case CType(1, String)
                            value = "preferred"
                        Case CType(2, String)
                            value = "deprecated"
                        Case CType(3, String)
                            value = "invalid"
                        Case CType(4, String)
                            value = "inaccessible"
                        Case CType(5, String)
                            value = "unknown"


                        Case Else
                            value = snmp.Objects(5).Value.ToString()

                    End Select
                    trvMain.Nodes(formattedIpAddress).Nodes(propertyNodeKey).Nodes(childTreeNodeKey2).Nodes.Add(childTreeNodeKey2 + "ipv6AddrStatus", "Address status  :  " + value.ToString())

                    isPropertyCategoryAdded = True
                    Application.DoEvents()
                    If Not performscan Then Return


                End If

                snmpResponse += nextHopValidResponse

                Application.DoEvents()
                If Not performscan Then Return

            Loop While Not nextHopValidResponse = "0" And Not nextHopValidResponse = ""
            If snmp.Objects(0).Value.ToString() <> "" Then
                isPropertyCategoryAdded = True
            End If



            Application.DoEvents()
            If Not performscan Then Return

            If isPropertyCategoryAdded Then
                Return

            End If


        Catch ex As Exception

            ' Any other exception, such as a failed tree lookup, is logged and not rethrown, so
            ' the caller's scan goes on with the next query.
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, False)
        Finally
            ' Runs on early Returns too, so every manager created here is disposed however the
            ' method exits.
            If snmp IsNot Nothing Then
                snmp.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same walk for the table rooted at 1.3.6.1.2.1.22.1.1 with seven objects. Unlike the
    ''' method above, it does no performscan checks before the objects are loaded, and a row is
    ''' rendered only when object 0 is neither "0" nor "".
    ''' </summary>
    Sub GetrptrRptrInfoMib(IPAddress As String)

        Dim snmp As nsoftware.IPWorksSSNMP.Snmpmgr = Nothing
        Try

            Dim childTreeNodeKey As String = IPToLong(IPAddress).ToString() + "-" + "0"
            Dim propertyNodeKey As String
            Dim isPropertyCategoryAdded As Boolean = False

            snmp = New nsoftware.IPWorksSSNMP.Snmpmgr
            setipv(snmp)

            SNMPModule.SetSNMP(snmp, IPAddress)

            Dim formattedIpAddress As String


            formattedIpAddress = IPToLong(IPAddress)

            childTreeNodeKey &= IPToLong(IPAddress).ToString()

            snmp.Objects.Clear()
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.22.1.1"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.22.1.1.1"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.22.1.1.2"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.22.1.1.3"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.22.1.1.4"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.22.1.1.5"))
            snmp.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.22.1.1.6"))


            Application.DoEvents()
            If Not performscan Then Return
            snmp.Timeout = 2

            Dim snmpResponse As String

            snmpResponse = ""
            Dim index As Integer


            Dim nextHopValidResponse As String
            Do

                index += 1

                Try
                    snmp.SendGetNextRequest()
                Catch ex As Exception
                    Exit Do
                End Try
                ' The end-of-table test comes before the cancellation check, so a finished table
                ' exits the loop even if a stop is pending.
                If TableEnded(snmp, 0, "1.3.6.1.2.1.22.1.1") Then Exit Do

                For i As Integer = 1 To 7

                Next

                Application.DoEvents()
                If Not performscan Then Return


                nextHopValidResponse = snmp.Objects(0).Value
                ' A "0" value is skipped here and, through the loop condition, also ends the walk.
                If Not snmp.Objects(0).Value = "0" AndAlso Not snmp.Objects(0).Value = "" Then

                    propertyNodeKey = IPToLong(IPAddress).ToString() + "rptrRptrInfo"


                    Dim childTreeNodeKey2 As String = IPToLong(IPAddress).ToString() + "rptrRptrInfo" + index.ToString()
                    If Not isPropertyCategoryAdded Then trvMain.Nodes(formattedIpAddress).Nodes.Add(propertyNodeKey, "Repeater Group Infromation")


                    trvMain.Nodes(formattedIpAddress).Nodes(propertyNodeKey).Nodes.Add(childTreeNodeKey2, "Repeater Group  :  " + snmp.Objects(0).Value)
                    trvMain.Nodes(formattedIpAddress).Nodes(propertyNodeKey).Nodes(childTreeNodeKey2).Nodes.Add(childTreeNodeKey2 + "rptrGroupCapacity", "The number of groups that can be contained within the repeater  :  " + snmp.Objects(1).Value)

                    Dim value As String
                    value = ""
                    ' Value is compared directly to the string codes "1" to "6"; for example "4"
                    ' shows "groupFailure", and unmatched codes are shown as received.
                    Select Case snmp.Objects(2).Value

                        Case CType(1, String)
                            value = "other"
                        Case CType(2, String)
                            value = "ok"
                        Case CType(3, String)
                            value = "rptrFailure"
                        Case CType(4, String)
                            value = "groupFailure"
                        Case CType(5, String)
                            value = "portFailure"
                        Case CType(6, String)
                            value = "generalFailure"

                        Case Else
                            value = snmp.Objects(2).Value

                    End Select
                    trvMain.Nodes(formattedIpAddress).Nodes(propertyNodeKey).Nodes(childTreeNodeKey2).Nodes.Add(childTreeNodeKey2 + "rptrOperStatus", "Operational State  :  " + value.ToString())
                    trvMain.Nodes(formattedIpAddress).Nodes(propertyNodeKey).Nodes(childTreeNodeKey2).Nodes.Add(childTreeNodeKey2 + "rptrHealthText", "Health Information Relavent to the Operational State  :  " + snmp.Objects(3).Value)


                    Application.DoEvents()
                    If Not performscan Then Return


                    ' value is not cleared before this Select, but every branch assigns it, so no
                    ' label carries over from the operational state.
                    Select Case snmp.Objects(4).Value

                        Case CType(1, String)
                            value = "noReset"
                        Case CType(2, String)
                            value = "reset"


                        Case Else
                            value = snmp.Objects(4).Value

                    End Select
                    trvMain.Nodes(formattedIpAddress).Nodes(propertyNodeKey).Nodes(childTreeNodeKey2).Nodes.Add(childTreeNodeKey2 + "rptrReset", "Reset State  :  " + value.ToString())


                    ' As above, "1" and "2" map to labels, and any other code is shown raw.
                    Select Case snmp.Objects(5).Value

                        Case CType(1, String)
                            value = "noSelfTest"
                        Case CType(2, String)
                            value = "selfTest"


                        Case Else
                            value = snmp.Objects(5).Value

                    End Select
                    trvMain.Nodes(formattedIpAddress).Nodes(propertyNodeKey).Nodes(childTreeNodeKey2).Nodes.Add(childTreeNodeKey2 + "rptrNonDisruptTest", "Self Test State  :  " + value.ToString())
                    trvMain.Nodes(formattedIpAddress).Nodes(propertyNodeKey).Nodes(childTreeNodeKey2).Nodes.Add(childTreeNodeKey2 + "rptrTotalPartitionedPorts", "The total number of ports in the repeater  :  " + snmp.Objects(6).Value)

                    isPropertyCategoryAdded = True
                    Application.DoEvents()
                    If Not performscan Then Return

                End If

                snmpResponse += nextHopValidResponse

                Application.DoEvents()
                If Not performscan Then Return

            Loop While nextHopValidResponse <> "0" And nextHopValidResponse <> ""


            Application.DoEvents()
            If Not performscan Then Return
            ' A non-empty object 0 after the loop also marks the category as present, whether the
            ' loop ended on a request failure, on TableEnded or on the loop condition.
            If snmp.Objects(0).Value.ToString() <> "" Then
                isPropertyCategoryAdded = True
            End If

            If isPropertyCategoryAdded Then
                Return


            End If


        Catch ex As Exception

            ' Errors are logged with the message, stack trace and source, and the method then
            ' returns normally to its caller.
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, False)
        Finally
            If snmp IsNot Nothing Then
                snmp.Dispose()
            End If
        End Try
    End Sub

End Class
