Imports nsoftware.IPWorksSSNMP

''' <summary>
''' Asks a device by SNMP for its IP routing table (MIB-II ipRouteTable) and lists the routes. The
''' credential set tied to the address is used, else the default set (SNMPModule.SetSNMP).
''' </summary>
Public Class MainForm
    Private Const RouteEntry As String = "1.3.6.1.2.1.4.21.1."
    Private Const IfDescr As String = "1.3.6.1.2.1.2.2.1.2"
    ' ipRouteEntry columns in grid order: destination, mask, next hop, ifIndex, metric1, type, protocol.
    Private Shared ReadOnly RouteColumns As Integer() = {1, 11, 7, 2, 3, 8, 9}
    ' Names of the ipRouteType and ipRouteProto values (RFC 1213).
    Private Shared ReadOnly RouteTypes As String() = {"", "other", "invalid", "direct", "indirect"}
    Private Shared ReadOnly RouteProtocols As String() = {"", "other", "local", "netmgmt", "icmp", "egp", "ggp", "hello", "rip", "is-is", "es-is", "ciscoIgrp", "bbnSpfIgp", "ospf", "bgp"}

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The address history is kept as "a,b,c".
            For Each host As String In Split(My.Settings.CmbBox, ",")
                If host <> "" Then CmbHostBox.Items.Add(host)
            Next
            optsetipv.CheckedIndex = My.Settings.optset
            Dim defaultsnmpinfo As SNMPLoadSaveModule.loadsnmpinfo = SNMPLoadSaveModule.LoadDefaultSNMP()
            My.Settings.CredIndex = defaultsnmpinfo.Rowindex
            txtCred.Text = Replace(defaultsnmpinfo.ztype, "&", "&&")
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            mainModule.FormClosingCode()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub optsetipv_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optsetipv.ValueChanged
        Try
            ' IPv6 stays only where this machine has it; the change back to IPv4 raises this event again.
            If optsetipv.CheckedIndex = 1 AndAlso DetectIPv6.detect() = False Then
                optsetipv.CheckedIndex = 0
                Exit Sub
            End If
            My.Settings.optset = optsetipv.CheckedIndex
            My.Settings.Save()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    'shows the credential set for the address: the one tied to it, else the default
    Private Sub CmbHostBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmbHostBox.TextChanged
        Try
            Dim associatedcred As SNMPLoadSaveModule.AssociatedCred = SNMPLoadSaveModule.getassocCredential(Trim(CmbHostBox.Text))
            If associatedcred.Found = True Then
                txtCred.Text = Replace(associatedcred.ztype, "&", "&&")
            Else
                Dim defaultsnmpinfo As SNMPLoadSaveModule.loadsnmpinfo = SNMPLoadSaveModule.LoadDefaultSNMP()
                My.Settings.CredIndex = defaultsnmpinfo.Rowindex
                txtCred.Text = Replace(defaultsnmpinfo.ztype, "&", "&&")
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub CmbHostBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CmbHostBox.KeyPress
        ' Enter in the address box acts as Query.
        If e.KeyChar = vbCr Then
            e.Handled = True
            btnQuery_Click(sender, e)
        End If
    End Sub

    'snmp cred set
    Private Sub btnSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSet.Click
        Try
            If SNMPCredForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                My.Settings.CredIndex = SNMPCredForm.UltraGrid22.ActiveRow.Index
                txtCred.Text = Replace(SNMPCredForm.UltraGrid22.Rows(My.Settings.CredIndex).Cells("Type").Value, "&", "&&")
                SNMPLoadSaveModule.SaveDefaultSNMP(SNMPCredForm.UltraGrid22.Rows(My.Settings.CredIndex).Cells("Credential").Value.ToString())
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub btnQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuery.Click
        Try
            Dim address As String = Trim(CmbHostBox.Text)
            If address = "" Then
                MessageBox.Show("Please enter a valid Hostname or IP Address.", "No Hostname or IP Address", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' IPv4 and IPv6 take only an address of that type; a host name is resolved by the SNMP manager.
            If optsetipv.CheckedIndex <> 2 AndAlso detectIPversion(address) <> If(optsetipv.CheckedIndex = 1, AddressType.IPv6, AddressType.IPv4) Then
                MessageBox.Show("The IP Address seems to be invalid, please verify the IP Address and try again.", "Invalid IP Address", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If My.Settings.CredIndex = -1 AndAlso SNMPLoadSaveModule.getassocCredential(address).Found = False Then
                MessageBox.Show("Please select a valid Credential Set.", "Invalid Credential Set", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            AddToHistory(address)
            GetRoutes(address)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>A new address joins the list, which is kept for the next start.</summary>
    Sub AddToHistory(ByVal address As String)
        If CmbHostBox.Items.Any(Function(i) i.ToString = address) = False Then CmbHostBox.Items.Add(address)
        My.Settings.CmbBox = String.Join(",", CmbHostBox.Items.Select(Function(i) i.ToString))
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Walks ifDescr for the interface names, then ipRouteTable a row at a time (one GetNext moves all
    ''' seven columns on), filling the grid. A failed request is reported as the other SNMP tools do.
    ''' </summary>
    Sub GetRoutes(ByVal address As String)
        UltraDataSource1.Rows.Clear()
        lblStatus.Text = "Querying the route table of " & address
        LoggingForm.LogData(lblStatus.Text)
        Application.DoEvents()
        Dim mysnmp1 As New Snmpmgr
        SNMPModule.SetSNMP(mysnmp1, address)
        mysnmp1.Timeout = 2
        Try
            Dim interfaces As New Dictionary(Of String, String)
            mysnmp1.Objects.Clear()
            mysnmp1.Objects.Add(New SNMPObject(IfDescr))
            Do While NextRow(mysnmp1, IfDescr)
                interfaces(Mid(mysnmp1.Objects(0).Oid, IfDescr.Length + 2)) = mysnmp1.Objects(0).Value
            Loop
            mysnmp1.Objects.Clear()
            For Each column As Integer In RouteColumns
                mysnmp1.Objects.Add(New SNMPObject(RouteEntry & column))
            Next
            Do While NextRow(mysnmp1, RouteEntry & "1")
                Dim v = mysnmp1.Objects
                Dim ifname As String = Nothing
                If interfaces.TryGetValue(v(3).Value, ifname) = False Then ifname = v(3).Value
                UltraDataSource1.Rows.Add(New Object() {v(0).Value, v(1).Value, v(2).Value, ifname, v(4).Value, Named(RouteTypes, v(5).Value), Named(RouteProtocols, v(6).Value)})
            Loop
        Catch ex As Exception
            lblStatus.Text = "Query failed"
            LoggingForm.LogData("An error occured while trying to communicate with " & address & " error: " & ex.Message)
            ' When the manager reports "noError" it has no text of its own, so the exception's is shown.
            MessageBox.Show("Please verify IP Address information and credential set." & vbCrLf & "Error: " & If(LCase(mysnmp1.ErrorDescription) = "noerror", ex.Message, mysnmp1.ErrorDescription), "Error Occured", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        lblStatus.Text = UltraDataSource1.Rows.Count & " route(s) on " & address
        LoggingForm.LogData(lblStatus.Text)
    End Sub

    ''' <summary>GetNext; True while the first object is still a row of the column (an agent's error throws).</summary>
    Private Shared Function NextRow(ByVal mysnmp1 As Snmpmgr, ByVal column As String) As Boolean
        mysnmp1.SendGetNextRequest()
        If mysnmp1.ErrorStatus <> 0 Then Throw New ApplicationException(mysnmp1.ErrorDescription)
        Dim o As SNMPObject = mysnmp1.Objects(0)
        Return o.ObjectType < SNMPObjectTypes.otNoSuchObject AndAlso o.Oid.StartsWith(column & ".")
    End Function

    ''' <summary>The name of a numbered value (1 = names(1)); other values as they are.</summary>
    Private Shared Function Named(ByVal names As String(), ByVal value As String) As String
        Dim i As Integer
        If Integer.TryParse(value, i) AndAlso i > 0 AndAlso i < names.Length Then Return names(i)
        Return value
    End Function

    'handles menu clicks
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Logging Window"
                    LoggingForm.Show()
                Case "Exit"
                    Me.Close()
                Case "Contents"
                    mainModule.LoadHelpFile()
                Case "About"
                    About.ShowDialog()
                Case "Submit Feedback"
                    SubmitFeedback()
            End Select
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
End Class
