''' <summary>
''' Shows the link speed of one router interface, read over SNMP, and lets the user go on to choose
''' a gauge for it. On load, the form takes the interface name from the item picked in
''' InterfaceSelectForm and looks up its ifIndex in that form's InterfaceInfo table. It then calls
''' GetSpeeds with the router address and credential row from MainForm. GetSpeeds reads the SNMP
''' credentials from SNMPCredForm's grid, queries the interface speed, and writes it into both text
''' boxes. Each box's ValueChanged handler rescales the bps figure into Kbps, Mbps or Gbps on
''' lblConversion. IntIndex and IntDescr keep the chosen interface so callers can read them after
''' the dialog closes.
''' </summary>
Public Class InterfaceSpeedForm

    ''' <summary>
    ''' ifIndex of the shown interface, or -1 when the name was not found in InterfaceInfo; set on
    ''' load.
    ''' </summary>
    Public IntIndex As Integer
    Public IntDescr As String

    Private Sub InterfaceSpeedForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = MainForm.Icon
            ' The list item holds the interface name, a colon, then its type, for example "Gi0/1 :
            ' ethernet", which gives the name "Gi0/1".
            Dim InterfaceandType As String = InterfaceSelectForm.lsbxInterfaces.SelectedItem.ToString
            Dim ind As Integer = InStr(InterfaceandType, ":")

            ' With no colon, InStr returns 0 and Mid gets a length of -1, which throws; the Catch
            ' below then logs it and no query is sent.
            Dim Interfacename As String = Mid(InterfaceandType, 1, ind - 1)
            Interfacename = Trim(Interfacename)

            lblSpeed.Text = "The SNMP query for bandwidth on device " + MainForm.txtRouterAdd.Text.ToString + " interface " + Interfacename + " returned the following values."
            Dim RouterIP As String = MainForm.txtRouterAdd.Text
            Dim RowIndex As Integer = CInt(MainForm.RowIndex.ToString)

            Dim ifIndex As Integer = -1
            Dim i As Integer
            ' The bound is inclusive, so row interfacCount is checked too; if several rows share
            ' the name, the last match wins.
            For i = 0 To InterfaceSelectForm.interfacCount
                If InterfaceSelectForm.InterfaceInfo(i, 0) = Interfacename Then
                    ifIndex = CInt(InterfaceSelectForm.InterfaceInfo(i, 1).ToString)
                End If
            Next
            IntIndex = ifIndex
            IntDescr = Interfacename
            ' The SNMP query runs inside Load, so the form is not shown until the request finishes
            ' or times out.
            GetSpeeds(RouterIP, RowIndex, ifIndex)
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    ''' <summary>
    ''' Builds an SNMP manager from credential row RowIndex, reads one value, and shows it in both
    ''' boxes and as a scaled figure. The manager is always disposed in Finally, and any error is
    ''' logged rather than raised.
    ''' </summary>
    Public Sub GetSpeeds(ByVal IPAddress As String, ByVal RowIndex As Integer, ByVal InterfaceIndex As Integer)
        Dim SNMP As nsoftware.IPWorksSSNMP.Snmpmgr = Nothing
        Try
            ' Reloads the credential grid's data so the row at RowIndex reflects the stored
            ' credentials before its cells are read.
            SNMPCredForm.FillTableAdapter()

            Dim index As Integer = RowIndex
            Dim Agentfound As Boolean = False
            SNMP = New nsoftware.IPWorksSSNMP.Snmpmgr

            Dim ReturnString As String = ""
            Dim Varbind_Array(22) As String
            Dim SNMPCred As Integer

            'Set IPv4/IPv6
            setipv(SNMP)

            SNMP.Objects.Clear()
            LoggingForm.LogData("Configuring SNMP settings for " + IPAddress.ToString)

            ' Only these two Type strings set a version; any other value leaves SNMPCred at 0.
            Select Case CStr(SNMPCredForm.UltraGrid22.Rows(index).Cells("Type").Value)
                Case "SNMP v1&2 (Community String)"
                    SNMPCred = 1
                    LoggingForm.LogData("Using Community String")
                Case "SNMP Version 3"
                    SNMPCred = 3
                    LoggingForm.LogData("Using Versions 3")
            End Select

            'Set IPv4/IPv6
            setipv(SNMP)

            SNMP.SNMPVersion = SNMPCred
            SNMP.RemoteHost = IPAddress
            If My.Settings.SNMPDiscover = True Then
                ' Discovery, and the user, key and protocol settings, apply only to version 3 and
                ' only when the SNMPDiscover setting is on. Discover runs after the keys and
                ' protocols are set.
                If SNMP.SNMPVersion = nsoftware.IPWorksSSNMP.SnmpmgrSNMPVersions.snmpverV3 Then
                    LoggingForm.LogData("Configuring SNMP Version 3 Credential information")
                    SNMP.User = SNMPCredForm.UltraGrid22.Rows(index).Cells("Username").Value
                    SNMP.AuthenticationPassword = (SNMPCredForm.UltraGrid22.Rows(index).Cells("Authentication key").Value)
                    SNMP.EncryptionPassword = (SNMPCredForm.UltraGrid22.Rows(index).Cells("Encryption key").Value)

                    ' An empty authentication key skips protocol selection entirely; a type other
                    ' than MD5 or SHA1 leaves the library's default protocol.
                    If SNMPCredForm.UltraGrid22.Rows(index).Cells("Authentication key").Value <> "" Then
                        LoggingForm.LogData("Configuring Authentication Type")
                        If SNMPCredForm.UltraGrid22.Rows(index).Cells("Authentication type").Value = "MD5" Then
                            SNMP.AuthenticationProtocol = nsoftware.IPWorksSSNMP.SnmpmgrAuthenticationProtocols.authpHMACMD596
                            SNMP.AuthenticationPassword = (SNMPCredForm.UltraGrid22.Rows(index).Cells("Authentication key").Value)
                        ElseIf SNMPCredForm.UltraGrid22.Rows(index).Cells("Authentication type").Value = "SHA1" Then
                            SNMP.AuthenticationProtocol = nsoftware.IPWorksSSNMP.SnmpmgrAuthenticationProtocols.authpHMACSHA96
                            SNMP.AuthenticationPassword = (SNMPCredForm.UltraGrid22.Rows(index).Cells("Authentication key").Value)
                        End If
                    End If
                    If SNMPCredForm.UltraGrid22.Rows(index).Cells("Encryption key").Value <> "" Then
                        LoggingForm.LogData("Configuring Encryption Type")
                        SNMP.EncryptionPassword = (SNMPCredForm.UltraGrid22.Rows(index).Cells("Encryption key").Value)
                    End If
                    SNMP.Discover()
                End If
            End If

            ' Any version other than 3, including the 0 left by an unknown Type, is sent with the
            ' row's Credential as the community string.
            If SNMP.SNMPVersion <> nsoftware.IPWorksSSNMP.SnmpmgrSNMPVersions.snmpverV3 Then
                LoggingForm.LogData("Configuring Community String")
                SNMP.Community = SNMPCredForm.UltraGrid22.Rows(index).Cells("Credential").Value
            End If

            LoggingForm.LogData("Determining Interface bandwidth")
            ' OID 1.3.6.1.2.1.2.2.1.5 is ifSpeed from the standard interfaces table, suffixed with
            ' the ifIndex; its value is in bits per second.
            SNMP.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.2.2.1.5." + InterfaceIndex.ToString))
            Dim Speed As Long
            SNMP.Timeout = 2
            Try
                ' A failed request is ignored here; the value read below decides the outcome.
                SNMP.SendGetRequest()
            Catch ex As Exception

            End Try

            Try
                ' Assigning to Text of either box can raise its ValueChanged handler, which
                ' redraws lblConversion.
                Speed = SNMP.Objects(0).Value.ToString
                txtInbound.Text = Speed
                txtOutbound.Text = Speed
            Catch ex As Exception
                ' If the first value could not be read, the request is sent once more, and its
                ' failure propagates to the outer Catch.
                SNMP.SendGetRequest()
            End Try
            Try
                Speed = SNMP.Objects(0).Value.ToString
                txtInbound.Text = Speed
                txtOutbound.Text = Speed
            Catch ex As Exception
                ' After the second failure, both boxes show 0.
                Speed = 0
                txtInbound.Text = Speed
                txtOutbound.Text = Speed
            End Try
            ' The value is read again here without a guard, so if no value came back, the outer
            ' Catch logs the error and the conversion below is skipped.
            Speed = SNMP.Objects(0).Value.ToString
            Dim FriendlySpeed As Decimal
            LoggingForm.LogData("Converting bps to apropriate rate")
            ' The unit is chosen by digit count: 4–6 digits give Kbps, 7–9 give Mbps, and 10 or
            ' more give Gbps. Fewer than 4 digits clear the label. For example, 100000000 has 9
            ' digits and shows as 100 Mbps.
            If Speed.ToString.Count >= 4 Then
                If Speed.ToString.Count >= 7 Then
                    If Speed.ToString.Count >= 10 Then
                        FriendlySpeed = Speed / 1000000000
                        If FriendlySpeed.ToString.Contains(".") Then
                            ' The figure is cut, not rounded, to two places after the point. For
                            ' example, 1544000 / 1000000 = 1.544, the point is at position 2, Mid
                            ' keeps 4 characters, and the result is 1.54.
                            Dim I As Integer = InStr(FriendlySpeed, ".")
                            FriendlySpeed = Mid(FriendlySpeed, 1, I + 2)
                        End If
                        lblConversion.Text = Speed.ToString + " bps is Equal to " + FriendlySpeed.ToString + " Gbps"
                    Else
                        FriendlySpeed = Speed / 1000000
                        If FriendlySpeed.ToString.Contains(".") Then
                            Dim I As Integer = InStr(FriendlySpeed, ".")
                            FriendlySpeed = Mid(FriendlySpeed, 1, I + 2)
                        End If
                        lblConversion.Text = Speed.ToString + " bps is Equal to " + FriendlySpeed.ToString + " Mbps"
                    End If
                Else
                    FriendlySpeed = Speed / 1000
                    If FriendlySpeed.ToString.Contains(".") Then
                        Dim I As Integer = InStr(FriendlySpeed, ".")
                        FriendlySpeed = Mid(FriendlySpeed, 1, I + 2)
                    End If
                    lblConversion.Text = Speed.ToString + " bps is Equal to " + FriendlySpeed.ToString + " Kbps"
                End If
            Else
                lblConversion.Text = ""
            End If

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        Finally
            If SNMP IsNot Nothing Then
                SNMP.Dispose()
            End If
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' Opens the gauge picker modally. Only an OK there closes this form with OK; otherwise
            ' this form stays open.
            If SelectGaugeForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

#Region "Convert Bytes To Kilo Bits"
    ''' <summary>
    ''' Rescales the inbound box whenever its value changes, using the same digit-count rules as
    ''' GetSpeeds.
    ''' </summary>
    Private Sub txtInbound_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInbound.ValueChanged
        Try
            ' The text is converted to Long implicitly, so non-numeric text throws and is logged,
            ' and the label keeps its previous text.
            Dim Speed As Long = txtInbound.Text.ToString

            Dim FriendlySpeed As Decimal
            LoggingForm.LogData("Converting bps to apropriate rate")
            If Speed.ToString.Count >= 4 Then
                If Speed.ToString.Count >= 7 Then
                    If Speed.ToString.Count >= 10 Then
                        FriendlySpeed = Speed / 1000000000
                        If FriendlySpeed.ToString.Contains(".") Then
                            Dim I As Integer = InStr(FriendlySpeed, ".")
                            FriendlySpeed = Mid(FriendlySpeed, 1, I + 2)
                        End If
                        lblConversion.Text = Speed.ToString + " bps is Equal to " + FriendlySpeed.ToString + " Gbps"
                    Else
                        FriendlySpeed = Speed / 1000000
                        If FriendlySpeed.ToString.Contains(".") Then
                            Dim I As Integer = InStr(FriendlySpeed, ".")
                            FriendlySpeed = Mid(FriendlySpeed, 1, I + 2)
                        End If
                        lblConversion.Text = Speed.ToString + " bps is Equal to " + FriendlySpeed.ToString + " Mbps"
                    End If
                Else
                    FriendlySpeed = Speed / 1000
                    If FriendlySpeed.ToString.Contains(".") Then
                        Dim I As Integer = InStr(FriendlySpeed, ".")
                        FriendlySpeed = Mid(FriendlySpeed, 1, I + 2)
                    End If
                    lblConversion.Text = Speed.ToString + " bps is Equal to " + FriendlySpeed.ToString + " Kbps"
                End If
            Else
                lblConversion.Text = ""
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same conversion for the outbound box. Both handlers write the one lblConversion, so
    ''' the last box changed decides what it shows.
    ''' </summary>
    Private Sub txtOutbound_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOutbound.ValueChanged
        Try
            Dim Speed As Long = txtOutbound.Text.ToString

            Dim FriendlySpeed As Decimal
            LoggingForm.LogData("Converting bps to apropriate rate")
            If Speed.ToString.Count >= 4 Then
                If Speed.ToString.Count >= 7 Then
                    If Speed.ToString.Count >= 10 Then
                        FriendlySpeed = Speed / 1000000000
                        If FriendlySpeed.ToString.Contains(".") Then
                            Dim I As Integer = InStr(FriendlySpeed, ".")
                            FriendlySpeed = Mid(FriendlySpeed, 1, I + 2)
                        End If
                        lblConversion.Text = Speed.ToString + " bps is Equal to " + FriendlySpeed.ToString + " Gbps"
                    Else
                        FriendlySpeed = Speed / 1000000
                        If FriendlySpeed.ToString.Contains(".") Then
                            Dim I As Integer = InStr(FriendlySpeed, ".")
                            FriendlySpeed = Mid(FriendlySpeed, 1, I + 2)
                        End If
                        lblConversion.Text = Speed.ToString + " bps is Equal to " + FriendlySpeed.ToString + " Mbps"
                    End If
                Else
                    FriendlySpeed = Speed / 1000
                    If FriendlySpeed.ToString.Contains(".") Then
                        Dim I As Integer = InStr(FriendlySpeed, ".")
                        FriendlySpeed = Mid(FriendlySpeed, 1, I + 2)
                    End If
                    lblConversion.Text = Speed.ToString + " bps is Equal to " + FriendlySpeed.ToString + " Kbps"
                End If
            Else
                lblConversion.Text = ""
            End If

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

#End Region

#Region "Set SNMP to use IPv6"
    ''' <summary>
    ''' Chooses the address family from MainForm's option set: index 0 selects IPv4 and index 1
    ''' selects IPv6. Any other index sends no Config call, so the manager keeps the library's
    ''' default.
    ''' </summary>
    Public Sub setipv(ByVal snmpmgr As nsoftware.IPWorksSSNMP.Snmpmgr)
        Try
            Select Case MainForm.optsetipadd.CheckedIndex
                Case Is = 0
                    snmpmgr.Config("USEIPv6=False")
                    LoggingForm.LogData("Configuring SNMP for IPv4")

                Case Is = 1
                    snmpmgr.Config("USEIPv6=True")
                    LoggingForm.LogData("Configuring SNMP for IPv6")

            End Select
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
#End Region

End Class
