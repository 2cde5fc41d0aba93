' Drives a three-page wizard that reads and changes a device's NetFlow settings over SNMP, using
' the IPWorks SNMP manager and Infragistics grid and editors. Page 0 collects a host address and a
' credential set. Moving to page 1 tests that the credential can read and write, then walks the
' device's interface table into the shared ifinfo array and shows each interface's ingress and
' egress flags in UltraGrid1. Moving to page 2 compares the grid against ifinfo, asks for
' confirmation, sends SET requests for changed interfaces, new export destinations and the export
' version, and writes a summary. Shared fields carry the page number, the selected credential row,
' the interface data and the cancel flag between handlers, and ChangePage must run after
' CurrentPage changes so the matching controls are shown.
Imports nsoftware.IPWorksSSNMP
Imports Infragistics.Win.UltraWinGrid
Imports System.Windows.Forms.MessageBox

Public Class MainForm
    ''' <summary>
    ''' Index of the chosen row in the credential grid; -1 means none is chosen, and btnNext_Click
    ''' refuses to leave page 0 while it stays -1. It is set by btnSet_Click, the SNMP Settings
    ''' menu, MainForm_Load and txtHostAdd_ValueChanged, and it is passed to SetSNMP for every
    ''' request.
    ''' </summary>
    Public Shared CredRow As Integer = -1
    ''' <summary>
    ''' Wizard page, kept between 0 and 2 by the Next and Previous handlers: 0 is host and
    ''' credential entry, 1 is the interface grid and 2 is the summary. ChangePage reads it to
    ''' decide visibility.
    ''' </summary>
    Public Shared CurrentPage As Integer = 0
    ''' <summary>
    ''' Export version text read from the device at the end of Getintinfo; confignetflow sends a
    ''' version SET only when this differs from 5.
    ''' </summary>
    Public Shared NetflowV As String
    ''' <summary>
    ''' Interface table for the current device, filled by Getintinfo. Column 0 holds the ifIndex,
    ''' column 1 the interface name and column 2 the setting code (0 none, 1 ingress only, 2 egress
    ''' only, 3 both). Row 0 stays empty because ifcount is raised before each store, and rows reach
    ''' index 1000 at most.
    ''' </summary>
    Public Shared ifinfo(1000, 2) As String
    ''' <summary>
    ''' Highest ifinfo row touched by the last interface walk; loops run from 0 to ifcount and skip
    ''' rows whose fields are empty.
    ''' </summary>
    Public Shared ifcount As Integer = 0
    ''' <summary>
    ''' Cancel flag set by btnCancel_Click. testcredetialset and Getintinfo check it between SNMP
    ''' steps and stop early when it is set, and btnNext_Click clears it before starting a new test.
    ''' </summary>
    Public Shared StopRunningCode As Boolean = False
    ''' <summary>
    ''' First address that gethostadd resolved from the hostname entered in hostname mode.
    ''' </summary>
    Public Shared HostIPadd As String

    'handles page change
    Public Sub ChangePage()
        ' Page 1 hides both the entry controls and the summary and relabels Next as Apply, so the
        ' next click runs confignetflow. Page 2 calls only lastpage(True), which hides all other
        ' controls itself. Any value outside 0 to 2 changes nothing.
        Try
            Select Case CurrentPage
                Case 0
                    mainpage(True)
                    lastpage(False)
                    lblStatus.Text = "Ready"
                    btnNext.Text = "Next"
                Case 1
                    mainpage(False)
                    lastpage(False)
                    btnNext.Text = "Apply"
                Case 2
                    lastpage(True)
                Case Else
                    Exit Sub
            End Select
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    'sets what is vis/invis on the main page
    Public Sub mainpage(ByVal value As Boolean)
        ' value True shows the page-0 entry controls and hides the interface group and the device
        ' labels; value False does the reverse. The navigation buttons are always made visible
        ' with Next enabled, and Restart and Exit are always hidden, so this call undoes what
        ' lastpage(True) hid.
        Try
            btnCancel.Visible = True
            btnPrevious.Visible = True
            btnNext.Visible = True
            btnNext.Enabled = True
            optsetipv.Visible = value
            lblmain2.Visible = value
            txtHostAdd.Visible = value
            txtCred.Visible = value
            btnSet.Visible = value
            lblStatus.Visible = value
            Application.DoEvents()

            ' boolvalue is the inverse of value. For value False it is True, which shows
            ' grpbxnetConfig and enables Previous on page 1, while page 0 keeps Previous disabled.
            Dim boolvalue As Boolean
            If value = False Then boolvalue = True
            If value = True Then boolvalue = False

            grpbxnetConfig.Visible = boolvalue

            btnPrevious.Enabled = boolvalue
            lblDeviceAdd.Visible = boolvalue
            lblDevicename.Visible = boolvalue
            btnPrevious.Enabled = boolvalue

            btnRestart.Visible = False
            btnExit.Visible = False
            Application.DoEvents()

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    'sets host ip address
    Function gethostadd()
        ' Resolves the hostname in txtHostAdd through DNS and keeps the first address of the
        ' result in HostIPadd. On success it returns True. On failure it shows an error, sends the
        ' wizard back to page 0 itself and returns False, so the caller only has to stop.
        Try
            Dim ipinfoobj As New nsoftware.IPWorks.Ipinfo
            Dim dnsstring As String

            dnsstring = ""
            ' Any lookup exception leaves dnsstring empty, so a failed lookup takes the same error
            ' path as an empty result.
            Try
                dnsstring = System.Net.Dns.GetHostEntry(txtHostAdd.Text).AddressList(0).ToString
            Catch ex As Exception
            End Try

            If dnsstring <> "" Then
                HostIPadd = dnsstring
            Else
                System.Windows.Forms.MessageBox.Show("Unable to resolve hostname to IP Address. Please verify hostname and try again.", "Unable to resolve hostname", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CurrentPage = 0
                ChangePage()
                Return False
            End If

            Return True
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Function

    'sets the page visibility on the last page
    Public Sub lastpage(ByVal value As Boolean)
        ' value True shows Restart, Exit and the summary group and hides every page-0 and page-1
        ' control, including Cancel, Previous and Next. value False only hides Restart, Exit and
        ' the summary and leaves the rest to mainpage.
        Try
            btnRestart.Visible = value
            btnExit.Visible = value
            grpbxsummary.Visible = value
            Application.DoEvents()
            If value = True Then
                lblDeviceAdd.Visible = value
                lblDevicename.Visible = value
                Dim boolvalue As Boolean
                If value = False Then boolvalue = True
                If value = True Then boolvalue = False
                lblStatus.Visible = boolvalue
                optsetipv.Visible = boolvalue
                lblmain2.Visible = boolvalue
                txtHostAdd.Visible = boolvalue
                txtCred.Visible = boolvalue
                btnSet.Visible = boolvalue
                grpbxnetConfig.Visible = boolvalue
                btnCancel.Visible = boolvalue
                btnPrevious.Visible = boolvalue
                btnNext.Visible = boolvalue
                Application.DoEvents()
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    'handles pressing the next button
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Page 0 input is checked first, then the page advances by one but never past 2. Arriving
        ' on page 1 resolves, tests and loads the device; arriving on page 2 applies the changes.
        ' ChangePage runs last, so any step below that resets CurrentPage decides which page is
        ' shown: 0 after a failed test, 1 after a declined or invalid apply.
        Try
            btnCancel.Visible = True

            If CurrentPage = 0 Then
                'make sure snmp table is selected
                If CredRow = -1 Then
                    MessageBox.Show("Please select a valid Credential Set.", "Invalid Credential Set", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                If txtHostAdd.Text = "" Then
                    MessageBox.Show("Please enter a valid Hostname or IP Address.", "No Hostname or IP Address", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If


            End If


            ' Example: a valid click on page 0 makes CurrentPage 1; a click on page 1, where Next
            ' reads Apply, makes it 2; a further click keeps it at 2.
            CurrentPage = CurrentPage + 1
            If CurrentPage > 2 Then
                CurrentPage = 2
            End If


            If CurrentPage = 1 Then
                ' In hostname mode (index 2) the name must resolve first; when it does not,
                ' gethostadd has already returned the wizard to page 0.
                If optsetipv.CheckedIndex = 2 Then
                    If gethostadd() = False Then
                        Exit Sub
                    End If
                End If
                ' Next is disabled while the SNMP work runs and is enabled again afterwards,
                ' whatever the result.
                btnNext.Enabled = False
                Application.DoEvents()
                StopRunningCode = False
                ' A failed credential test, including one cut short by Cancel, drops back to page
                ' 0 without loading any interfaces.
                If testcredetialset() = False Then
                    CurrentPage = 0
                Else
                    Getintinfo()
                End If
                btnNext.Enabled = True
                Application.DoEvents()
            End If

            'set netflow settings
            If CurrentPage = 2 Then
                ' confignetflow may set CurrentPage back to 1 when the user declines or the input
                ' is incomplete, which keeps the grid on screen after ChangePage.
                confignetflow()
            End If
            ChangePage()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    'configures netflow
    Sub confignetflow()
        ' Builds a confirmation text, turns each grid row into a setting code and compares it with
        ' the code Getintinfo read into ifinfo. It sends SNMP SETs only for interfaces whose code
        ' changed and for each checked export host, sets the export version to 5 when needed,
        ' reads the version back and writes the result into txtSummary. Every early exit sets
        ' CurrentPage to 1, so btnNext_Click returns to the grid.
        Try

            'verifies that the user wants to make the changes listed
            Dim netflowmsg As String = "Flow-Export Additions:" + vbNewLine
            If chkhost1.Checked = True Then
                netflowmsg = netflowmsg + "Flow-Export Destination 1 will be appended to the Flow-Export Destination table on " _
                   + txtHostAdd.Text.ToString + vbNewLine
            End If
            If chkhost2.Checked = True Then
                netflowmsg = netflowmsg + "Flow-Export Destination 2 will be appended to the Flow-Export Destination table on " _
                   + txtHostAdd.Text.ToString + vbNewLine
            End If

            netflowmsg = netflowmsg + vbNewLine + "Interface Changes:" + vbNewLine
            Dim i As Integer
            ' The listing covers every grid row, changed or not, and shows On or Off by comparing
            ' each cell's text with True.
            For i = 0 To UltraGrid1.Rows.Count - 1
                If UltraGrid1.Rows(i).Cells("Ingress").Value.ToString = True Then
                    netflowmsg = netflowmsg + txtHostAdd.Text.ToString + " : " + UltraGrid1.Rows(i).Cells("Interface Name").Value.ToString + "'s Ingress = On " + vbNewLine
                Else
                    netflowmsg = netflowmsg + txtHostAdd.Text.ToString + " : " + UltraGrid1.Rows(i).Cells("Interface Name").Value.ToString + "'s Ingress = Off " + vbNewLine
                End If
                If UltraGrid1.Rows(i).Cells("Egress").Value.ToString = True Then
                    netflowmsg = netflowmsg + txtHostAdd.Text.ToString + " : " + UltraGrid1.Rows(i).Cells("Interface Name").Value.ToString + "'s Egress = On " + vbNewLine
                Else
                    netflowmsg = netflowmsg + txtHostAdd.Text.ToString + " : " + UltraGrid1.Rows(i).Cells("Interface Name").Value.ToString + "'s Egress = Off " + vbNewLine
                End If
            Next

            ' Answering No returns to page 1 before anything is sent to the device.
            If MessageBox.Show("The following netflow configurations will take place on " + txtHostAdd.Text.ToString + ":" + vbNewLine + vbNewLine _
                   + netflowmsg.ToString + vbNewLine + "Do you want ton continue?", "Netflow Configuration", MessageBoxButtons.YesNo, MessageBoxIcon.Question) _
                    = DialogResult.No Then
                CurrentPage = 1
                Exit Sub
            End If

            'build data array

            Dim ifinfoentry(1000, 3) As String
            ' ifinfoentry is indexed by grid row. Column 0 receives the ifIndex, column 1 the
            ' name, column 2 the new setting code and column 3 a changed flag.
            For i = 0 To UltraGrid1.Rows.Count - 1
                Dim x As Integer
                ' The four tests cover every combination of the two Boolean cells, with ingress
                ' counted as 1 and egress as 2. For example, Ingress True with Egress False gives
                ' 1, and both True gives 3.
                ifinfoentry(i, 1) = UltraGrid1.Rows(i).Cells("Interface Name").Value
                If UltraGrid1.Rows(i).Cells("Ingress").Value = True AndAlso UltraGrid1.Rows(i).Cells("Egress").Value = True Then
                    x = 3
                End If
                If UltraGrid1.Rows(i).Cells("Ingress").Value = False AndAlso UltraGrid1.Rows(i).Cells("Egress").Value = False Then
                    x = 0
                End If
                If UltraGrid1.Rows(i).Cells("Ingress").Value = True AndAlso UltraGrid1.Rows(i).Cells("Egress").Value = False Then
                    x = 1
                End If
                If UltraGrid1.Rows(i).Cells("Ingress").Value = False AndAlso UltraGrid1.Rows(i).Cells("Egress").Value = True Then
                    x = 2
                End If
                ifinfoentry(i, 2) = x
            Next

            Dim i2 As Integer
            Dim ifinfoentrychange As Boolean = False
            Dim changebool As Boolean
            ' Every named row is marked unchanged before the comparison; rows with no name get no
            ' flag and are treated as unchanged later.
            For i2 = 0 To ifcount
                If ifinfoentry(i2, 1) <> "" Then
                    ifinfoentry(i2, 3) = False
                End If
            Next

            'loop = adds ifindex
            For i2 = 0 To ifcount
                ' Grid rows are matched to ifinfo by interface name to recover each ifIndex; when
                ' two interfaces share a name, the later ifinfo row wins. A row is flagged when
                ' its new code differs from the code read from the device, for example read as 1
                ' and now set to 3.
                For i = 0 To UltraGrid1.Rows.Count - 1
                    If ifinfo(i2, 1) = ifinfoentry(i, 1) Then
                        ifinfoentry(i, 0) = ifinfo(i2, 0)
                        'loop = changes changebool
                        If ifinfo(i2, 2) <> ifinfoentry(i, 2) Then
                            ifinfoentry(i, 3) = True
                            ifinfoentrychange = True
                        End If
                    End If
                Next
            Next

            'determine if ther are any changes
            changebool = ifinfoentrychange
            ' changebool keeps only whether any interface changed, for use in the summary.
            ' ifinfoentrychange is then also set by a checked export host that has both an address
            ' and a port, so adding a destination alone counts as a change. A checked host with an
            ' empty address or port stops the apply.
            Dim chkchangeflowhost As Boolean = False
            If chkhost1.Checked = True Then
                chkchangeflowhost = True
                If txthost1.Text <> "" Then
                    If txthost1port.Text <> "" Then
                        ifinfoentrychange = True
                    Else
                        MessageBox.Show("Please enter a valid port for Export Host 1", "No Export Host Port", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        CurrentPage = 1
                        Exit Sub
                    End If
                Else
                    MessageBox.Show("Please enter a valid Host Address for Export Host 1", "No Export Host Address", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    CurrentPage = 1
                    Exit Sub
                End If
            End If

            If chkhost2.Checked = True Then
                chkchangeflowhost = True
                If txthost2.Text <> "" Then
                    If txthost2port.Text <> "" Then
                        ifinfoentrychange = True
                    Else
                        MessageBox.Show("Please enter a valid port for Export Host 2", "No Export Host Port", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        CurrentPage = 1
                        Exit Sub
                    End If
                Else
                    MessageBox.Show("Please enter a valid Host Address for Export Host 2", "No Export Host Address", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    CurrentPage = 1
                    Exit Sub
                End If
            End If

            If chkchangeflowhost Then
                MessageBox.Show("Flow-Export destinations are only appended to the existing Flow-Export Table", "Flow-Export Destinations", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

            'if no changes then exit sub
            If ifinfoentrychange = False Then
                ' With no interface change and no export host, nothing is sent and the grid stays
                ' on screen.
                MessageBox.Show("Please make a configuration change before attempting to apply changes, No changes to apply.", "No Changes Made", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CurrentPage = 1
                Exit Sub
            End If


            'changes the snmp config
            Dim mysnmp1 As New Snmpmgr
            ' A new manager is configured for the host and the chosen credential row, and this
            ' same instance carries every SET and GET below.
            SNMPModule.SetSNMP(mysnmp1, txtHostAdd.Text, CredRow)

            'updates the interface info
            Dim ifchangesucess As Boolean = True
            Dim ifchangesucessreason As String = ""
            Dim ii As Integer
            ' Sends one SET per flagged row to the per-interface setting OID, with the row's
            ' ifIndex appended, carrying the new code as an integer. Rows whose flag cannot be
            ' read as a Boolean, such as rows never assigned, fall to the Catch and are skipped.
            For ii = 0 To ifcount
                Dim testbool As Boolean
                Try
                    testbool = ifinfoentry(ii, 3)
                Catch ex As Exception
                    testbool = False
                End Try
                If testbool = True Then

                    'sets ingress
                    mysnmp1.Objects.Clear()
                    Dim string1array1 As Byte() = System.Text.Encoding.ASCII.GetBytes(ifinfoentry(ii, 2))
                    mysnmp1.Objects.Add(New SNMPObject("1.3.6.1.4.1.9.9.387.1.1.1.1.1." + ifinfoentry(ii, 0), string1array1, SNMPObjectTypes.sotInteger))
                    mysnmp1.Objects(0).Value = CInt(ifinfoentry(ii, 2))
                    mysnmp1.Objects(0).SetValue(string1array1, 0, string1array1.Length)
                    ' Send exceptions are ignored and the result is judged from ErrorStatus. A
                    ' failure clears ifchangesucess and keeps the error description, so after
                    ' several failures only the last reason is reported.
                    Try
                        mysnmp1.SendSetRequest()
                    Catch

                    End Try

                    If mysnmp1.ErrorStatus <> 0 Then
                        ifchangesucess = False
                        ifchangesucessreason = mysnmp1.ErrorDescription.ToString
                    End If
                End If
            Next
            Dim hostsuccessmsg As String = ""
            'updates the exportdestination table
            If chkhost1.Checked Then
                ' The results heading is added only when host 1 is checked.
                hostsuccessmsg = hostsuccessmsg + "Device Flow-Export Destination Table results" + vbNewLine + vbNewLine

            End If
            Dim valbytearray1 As Byte() = System.Text.Encoding.ASCII.GetBytes(4)
            If chkhost1.Checked Then
                mysnmp1.Objects.Clear()
                mysnmp1.Objects.Add(New SNMPObject("1.3.6.1.4.1.9.9.387.1.2.3.1.4.0.1.4." + txthost1.Text + "." + txthost1port.Text, valbytearray1, SNMPObjectTypes.sotInteger))
                mysnmp1.Objects(0).Value = 4
                mysnmp1.Objects(0).SetValue(valbytearray1, 0, valbytearray1.Length)
                Try
                    mysnmp1.SendSetRequest()
                Catch
                    hostsuccessmsg = hostsuccessmsg + "An Error Occurred while trying to add " + txthost1.Text + _
                   " to device flow-export destinantion table. This error was caused because either the flow-export destination table is full, or the host and port combination are invalid." + vbNewLine

                End Try

                If mysnmp1.ErrorStatus <> 0 Then
                    hostsuccessmsg = hostsuccessmsg + "An Error Occurred while trying to add " + txthost1.Text + _
                        " to device flow-export destinantion table. This error was caused because either the flow-export destination table is full, or the host and port combination are invalid." + vbNewLine

                Else
                    hostsuccessmsg = hostsuccessmsg + txthost1.Text + " : " + txthost1port.Text + " Succesfully added to flow-export destination table." _
                    + vbNewLine
                End If


            End If

            If chkhost2.Checked Then
                mysnmp1.Objects.Clear()
                mysnmp1.Objects.Add(New SNMPObject("1.3.6.1.4.1.9.9.387.1.2.3.1.4.0.1.4." + txthost2.Text + "." + txthost2port.Text, valbytearray1, SNMPObjectTypes.sotInteger))
                mysnmp1.Objects(0).Value = 4
                mysnmp1.Objects(0).SetValue(valbytearray1, 0, valbytearray1.Length)
                Try
                    mysnmp1.SendSetRequest()
                Catch
                    hostsuccessmsg = hostsuccessmsg + "An Error Occurred while trying to add " + txthost2.Text + _
                   " to device flow-export destinantion table. This error was caused because either the flow-export destination table is full, or the host and port combination are invalid." + vbNewLine

                End Try

                If mysnmp1.ErrorStatus <> 0 Then
                    hostsuccessmsg = hostsuccessmsg + "An Error Occurred while trying to add " + txthost2.Text + _
                        " to device flow-export destinantion table. This error was caused because either the flow-export destination table is full, or the host and port combination are invalid." + vbNewLine

                Else
                    hostsuccessmsg = hostsuccessmsg + txthost2.Text + " : " + txthost2port.Text + " Succesfully added to flow-export destination table." _
                    + vbNewLine
                End If
            End If

            ' After the host SETs, the manager is interrupted and configured again through SetSNMP
            ' before the version step.
            mysnmp1.Interrupt()

            SNMPModule.SetSNMP(mysnmp1, txtHostAdd.Text, CredRow)

            Dim totalsummary As String = ""

            'configure the netflowv
            If NetflowV <> 5 Then
                'set version
                Dim stringv As String = "5"

                ' When the stored version differs from 5, a SET writes "5" to the export version
                ' OID. A failure only adds a line to the summary and does not stop the remaining
                ' steps.
                Dim stringvbytearray As Byte() = System.Text.Encoding.ASCII.GetBytes(stringv)
                mysnmp1.Objects.Clear()
                mysnmp1.Objects.Add(New SNMPObject("1.3.6.1.4.1.9.9.387.1.2.1.1.1.0", stringvbytearray, SNMPObjectTypes.sotGauge32))
                mysnmp1.Objects(0).Value = stringv
                mysnmp1.Objects(0).SetValue(stringvbytearray, 0, stringvbytearray.Length)
                Try
                    mysnmp1.SendSetRequest()
                Catch

                End Try

                If mysnmp1.ErrorStatus <> 0 Then
                    totalsummary = totalsummary + "Device Netflow Export Version Set failed." & vbNewLine & vbNewLine
                End If

            End If

            'verify the netflow version
            mysnmp1.Objects.Clear()
            ' The version is read back whether or not a SET was sent, and the summary reports what
            ' the device now returns.
            mysnmp1.Objects.Add(New SNMPObject("1.3.6.1.4.1.9.9.387.1.2.1.1.1.0", Nothing, SNMPObjectTypes.sotOctetString))
            Try
                mysnmp1.SendGetRequest()
            Catch

            End Try
            totalsummary = totalsummary + "Device Netflow Export Version is set to " + mysnmp1.Objects(0).Value.ToString + "." & vbNewLine & vbNewLine

            ' The per-interface listing appears only when interfaces changed, so an apply that
            ' only adds export hosts skips it. On success it lists every named row with its
            ' ifIndex and its decoded code; on failure it shows the last error description
            ' instead.
            If changebool = True Then
                Dim updatedintsummary As String = ""
                'creates the summary
                If ifchangesucess = False Then
                    totalsummary = totalsummary + "Netflow Updated Failed Reason: " + ifchangesucessreason.ToString + vbNewLine
                    updatedintsummary = updatedintsummary + "Please Try Again. If this error persists please Contact garlaVo."
                Else
                    totalsummary = totalsummary + "Netflow Updated Successfully" & vbNewLine & vbNewLine
                    totalsummary = totalsummary + "Netflow Settings : " & vbNewLine & vbNewLine
                    Dim iii As Integer
                    For iii = 0 To ifcount
                        If ifinfoentry(iii, 1) <> "" Then
                            updatedintsummary = updatedintsummary + ifinfoentry(iii, 1).ToString + " Netflow Configuration: " + vbNewLine
                            If ifinfoentry(iii, 2) = 0 Then
                                updatedintsummary = updatedintsummary + "          IfIndex: " + ifinfoentry(iii, 0).ToString + "   Ingress: False   Egress: False " + vbNewLine + _
                                   vbNewLine
                            ElseIf ifinfoentry(iii, 2) = 1 Then
                                updatedintsummary = updatedintsummary + "          IfIndex: " + ifinfoentry(iii, 0).ToString + "   Ingress: True    Egress: False " + vbNewLine + _
                                   vbNewLine
                            ElseIf ifinfoentry(iii, 2) = 2 Then
                                updatedintsummary = updatedintsummary + "          IfIndex: " + ifinfoentry(iii, 0).ToString + "   Ingress: False   Egress: True  " + vbNewLine + _
                                   vbNewLine
                            ElseIf ifinfoentry(iii, 2) = 3 Then
                                updatedintsummary = updatedintsummary + "          IfIndex: " + ifinfoentry(iii, 0).ToString + "   Ingress: True    Egress: True " + vbNewLine + _
                                   vbNewLine
                            End If
                        End If
                    Next

                End If
                totalsummary = totalsummary + updatedintsummary + vbNewLine + vbNewLine
            End If
            If hostsuccessmsg <> "" Then
                totalsummary = totalsummary + hostsuccessmsg + vbNewLine + vbNewLine
            End If
            totalsummary = totalsummary + "Changes made with NetFlow Configurator are made to the running configuration on the device. Not to the startup configuration. You may need to make the changes to the device startup configuration, to ensure the settings are loaded when the device is rebooted."
            ' The summary always ends with the running-configuration notice and becomes the text
            ' of the page-2 summary box.
            txtSummary.Text = totalsummary

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    'tests if the snmp credential set works
    Function testcredetialset() As Boolean
        ' Runs two checks against the host with Timeout set to 2. First, a GET of two OIDs must
        ' succeed, and the first value becomes the displayed device name. Second, that value is
        ' written back unchanged by a SET, so a read-write credential leaves the device as it was.
        ' Exit Function on cancel, and the Catch path, both return the default False.
        Try
            lblStatus.Text = "Testing Credential Set and Host Information"
            LoggingForm.LogData("Testing Credential Set and Host Information")

            Dim mysnmp1 As New Snmpmgr
            SNMPModule.SetSNMP(mysnmp1, txtHostAdd.Text, CredRow)

            'gets device name and verifies that it can connect to a device
            mysnmp1.Objects.Clear()
            mysnmp1.Objects.Add(New SNMPObject("1.3.6.1.2.1.1.5.0", Nothing, SNMPObjectTypes.sotOctetString))
            mysnmp1.Objects.Add(New SNMPObject("1.3.6.1.2.1.1.1.0", Nothing, SNMPObjectTypes.sotOctetString))
            mysnmp1.Timeout = 2

            If StopRunningCode = True Then Exit Function
            Try
                mysnmp1.SendGetRequest()
            Catch ex As Exception
                lblStatus.Text = "Test Failed"
                MessageBox.Show("There Seems to be an error with the Host Information, either the Host Address or The Credential set is invalid.", "Credential Set Test Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                LoggingForm.LogData("There Seems to be an error with the Host Information, either the Host Address or The Credential set is invalid.")
                Return False
            End Try
            If StopRunningCode = True Then Exit Function
            lblDeviceAdd.Text = "Address : " & txtHostAdd.Text
            lblDevicename.Text = "Name : " & mysnmp1.Objects(0).Value.ToString
            ' The raw bytes and the text of the name are kept so the SET below writes back exactly
            ' what was read.
            Dim ByteArray1 As Byte() = mysnmp1.Objects(0).ValueB
            Dim string1 As String = mysnmp1.Objects(0).Value.ToString


            lblStatus.Text = "Now Testing if Current Credential Set Supports Read Write"
            LoggingForm.LogData("Now Testing if Current Credential Set Supports Read Write")
            'tests if community string has read-write access using the hostname
            mysnmp1.Objects.Clear()
            mysnmp1.Objects.Add(New SNMPObject("1.3.6.1.2.1.1.5.0", ByteArray1, SNMPObjectTypes.sotOctetString))
            mysnmp1.Objects(0).Value = string1
            mysnmp1.Objects(0).SetValue(ByteArray1, 0, ByteArray1.Length)

            ' A SET exception is shown to the user but is not treated as a failure; the verdict
            ' comes from ErrorDescription below.
            Try
                mysnmp1.SendSetRequest()
            Catch snmpex As Exception
                MessageBox.Show(snmpex.Message)
            End Try

            If StopRunningCode = True Then Exit Function
            ' noSuchName, noAccess, notWritable and readOnly are taken to mean a read-only
            ' credential. Any other result counts as success.
            If mysnmp1.ErrorDescription = "noSuchName" Then


                MessageBox.Show("SNMP communication successful, however the SNMP security credentials appear to be read-only and not read-write. Please select ""Modify"" next to the ""SNMP Settings"" Field and select or add the appropriate SNMP read-write credentials to use, and try again.", "Invalid Permissions", MessageBoxButtons.OK, MessageBoxIcon.Error)
                lblStatus.Text = "Test Failed. The Current SNMP Community String doese not have both Read and Write Permissions."
                LoggingForm.LogData("SNMP communication successful, however the SNMP security credentials appear to be read-only and not read-write. Please select ""Modify"" next to the ""SNMP Settings"" Field and select or add the appropriate SNMP read-write credentials to use, and try again.")
                Return False

            ElseIf mysnmp1.ErrorDescription = "noAccess" OrElse mysnmp1.ErrorDescription = "notWritable" OrElse mysnmp1.ErrorDescription = "readOnly" Then

                MessageBox.Show("SNMP communication successful, however the SNMP security credentials appear to be read-only and not read-write. Please select ""Modify"" next to the ""SNMP Settings"" Field and select or add the appropriate SNMP read-write credentials to use, and try again.", "Invalid Permissions", MessageBoxButtons.OK, MessageBoxIcon.Error)
                lblStatus.Text = "Test Failed. The Current SNMP Community String doese not have both Read and Write Permissions."
                LoggingForm.LogData("SNMP communication successful, however the SNMP security credentials appear to be read-only and not read-write. Please select ""Modify"" next to the ""SNMP Settings"" Field and select or add the appropriate SNMP read-write credentials to use, and try again.")
                Return False

            End If
            If StopRunningCode = True Then Exit Function
            lblStatus.Text = "Test Successful"
            LoggingForm.LogData("SNMP credential set Test Successful")
            Return True
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Function
    'handles the previous button click
    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        ' Steps back one page, never below 0, and redisplays.
        Try
            CurrentPage = CurrentPage - 1
            If CurrentPage < 0 Then CurrentPage = 0
            ChangePage()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    'cancels
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Sets the cancel flag, which stops any running test or load at its next check. On page 0
        ' it asks whether to quit the application. On later pages it returns to page 0 and hides
        ' Cancel, which btnNext_Click shows again.
        Try
            StopRunningCode = True
            If CurrentPage = 0 Then
                Dim answer As Integer = MessageBox.Show("Would you like to exit Netflow Configurator?", "Exit Netflow Configurator", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If answer = vbYes Then
                    Application.Exit()
                End If
            Else
                CurrentPage = 0
                ChangePage()
                btnCancel.Visible = False
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    'snmp cred set
    Private Sub btnSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSet.Click
        ' Opens the credential dialog. On OK, the active row of its grid becomes CredRow, its type
        ' is shown with each & doubled, and its credential is saved as the default through
        ' SaveDefaultSNMP. If no row is active, ActiveRow is Nothing and the resulting exception
        ' is logged.
        Try
            If SNMPCredForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                CredRow = SNMPCredForm.UltraGrid22.ActiveRow.Index
                txtCred.Text = Replace(SNMPCredForm.UltraGrid22.Rows(CredRow).Cells("Type").Value, "&", "&&")
                SaveDefaultSNMP(SNMPCredForm.UltraGrid22.Rows(CredRow).Cells("Credential").Value.ToString())
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    'formclosing
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing work is delegated to FormClosingCode, which the menu Exit path also calls before
        ' End.
        Try
            mainModule.FormClosingCode()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Restores the last address mode from settings before page 0 is shown. Cancel starts
            ' hidden on the first page, and the default credential set supplies CredRow and the
            ' displayed type.
            optsetipv.CheckedIndex = My.Settings.ipv
            'set current pages
            CurrentPage = 0

            'set the currentpage
            ChangePage()

            btnCancel.Visible = False
            'load default snmp cred set
            Dim defaultsnmpinfo As SNMPLoadSaveModule.loadsnmpinfo = SNMPLoadSaveModule.LoadDefaultSNMP()
            CredRow = defaultsnmpinfo.Rowindex
            txtCred.Text = Replace(defaultsnmpinfo.ztype, "&", "&&")
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    'gets interface info
    Sub Getintinfo()
        Try
            ' Loads the device's interfaces and their setting codes into ifinfo and the grid, then
            ' reads the export table size and the export version. The export-host inputs are reset
            ' first, with both ports set back to 2055. A failed support check leaves the grid
            ' empty and returns, and btnNext_Click still shows page 1.
            UltraDataSource1.Rows.Clear()
            'clear levels
            chkhost1.Checked = False
            chkhost2.Checked = False
            txthost1.Text = ""
            txthost1port.Text = "2055"
            txthost2.Text = ""
            txthost2port.Text = "2055"

            lblStatus.Text = "Testing if Selected Credentials Supports NetFlow"
            LoggingForm.LogData("Testing if Selected Credentials Supports NetFlow")

            Dim mysnmp1 As New Snmpmgr
            If StopRunningCode = True Then
                Exit Sub
            End If

            SNMPModule.SetSNMP(mysnmp1, txtHostAdd.Text, CredRow)

            ' This OID's value is later shown as the number of entries in the export destination
            ' table. An empty or zero value is treated as NetFlow being unsupported or not
            ' enabled.
            mysnmp1.Objects.Clear()
            mysnmp1.Objects.Add(New SNMPObject("1.3.6.1.4.1.9.9.387.1.2.2.0", Nothing, SNMPObjectTypes.sotOctetString))

            mysnmp1.Timeout = 2
            If StopRunningCode = True Then
                Exit Sub
            End If

            Try : mysnmp1.SendGetRequest() : Catch ex As Exception
                MessageBox.Show("The specified Device either does not Support Netflow Configuration, or Netflow is not turned on the specified Device", "Netflow Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try
            ' The value is compared as text first so that CInt below never receives an empty
            ' string.
            If mysnmp1.Objects(0).Value = "" Then
                MessageBox.Show("The specified Device either does not Support Netflow Configuration, or Netflow is not turned on the specified Device", "Netflow Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            If CInt(mysnmp1.Objects(0).Value.ToString) = 0 Then
                MessageBox.Show("The specified Device either does not Support Netflow Configuration, or Netflow is not turned on the specified Device", "Netflow Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If StopRunningCode = True Then
                Exit Sub
            End If
            Dim brkbool As Boolean = False
            SNMPModule.SetSNMP(mysnmp1, txtHostAdd.Text, CredRow)

            'gets all interface ifindex
            mysnmp1.Objects.Clear()
            ' The two column OIDs are walked together with GetNext requests. Each pass stores the
            ' first value as the ifIndex and the second as the name. Send errors are ignored, and
            ' the loop ends only when reading or converting a returned value throws.
            mysnmp1.Objects.Add(New SNMPObject("1.3.6.1.2.1.2.2.1.1", Nothing, SNMPObjectTypes.sotOctetString))
            mysnmp1.Objects.Add(New SNMPObject("1.3.6.1.2.1.2.2.1.2", Nothing, SNMPObjectTypes.sotOctetString))
            ifcount = 0
            ' Rows of an earlier device go, so none is shown or queried for this one.
            Array.Clear(ifinfo, 0, ifinfo.Length)
            If StopRunningCode = True Then
                Exit Sub
            End If
            Do
                Try : mysnmp1.SendGetNextRequest()
                Catch ex2 As Exception
                End Try
                Try
                    ' ifcount is raised before the reads, so the first interface lands in row 1,
                    ' and the row being filled when the loop ends keeps partial data or none.
                    ifcount = ifcount + 1
                    ' CInt throws on a non-numeric value, which ends the walk in the same way as a
                    ' failed read.
                    ifinfo(ifcount, 0) = CInt(mysnmp1.Objects(0).Value.ToString)
                    ifinfo(ifcount, 1) = mysnmp1.Objects(1).Value.ToString
                Catch ex4 As Exception
                    brkbool = True
                    Exit Do
                End Try
            Loop Until brkbool = True


            Dim i As Integer
            Dim brkbool2 As Boolean
            If StopRunningCode = True Then
                Exit Sub
            End If
            'gets netflow config
            For i = 0 To ifcount
                ' Row 0, and any row without an ifIndex, makes ToString throw, which skips that
                ' row. Every other row gets a GET of the per-interface setting OID with its
                ' ifIndex appended.
                brkbool2 = False
                Dim ifindex2 As String
                Try
                    ifindex2 = ifinfo(i, 0).ToString
                Catch ex As Exception
                    brkbool2 = True
                End Try
                If brkbool2 = False Then

                    mysnmp1.Objects.Clear()
                    mysnmp1.Objects.Add(New SNMPObject("1.3.6.1.4.1.9.9.387.1.1.1.1.1." + ifinfo(i, 0).ToString, Nothing, SNMPObjectTypes.sotOctetString))

                    Try : mysnmp1.SendGetRequest() : Catch ex2 As Exception
                    End Try
                    ' A non-numeric result makes CInt throw to the outer Catch, which logs it and
                    ' ends the load before the grid is filled.
                    ifinfo(i, 2) = CInt(mysnmp1.Objects(0).Value.ToString)
                End If
            Next

            If StopRunningCode = True Then
                Exit Sub
            End If


            'displays interface info
            Dim r As Integer
            Dim ingress As Boolean
            Dim egress As Boolean

            For r = 0 To ifcount
                ' Decodes each row's code into the grid's two checkboxes. ingress and egress are
                ' declared outside the loop, so a code outside 0 to 3 keeps the previous row's
                ' values. Rows without a name, including row 0, add no grid row, so the grid keeps
                ' ifinfo's order.
                Dim ifidentifier As String
                ifidentifier = ifinfo(r, 2)
                Select Case ifidentifier
                    Case 0
                        ingress = False
                        egress = False
                    Case 1
                        ingress = True
                        egress = False
                    Case 2
                        ingress = False
                        egress = True
                    Case 3
                        ingress = True
                        egress = True
                End Select

                If ifinfo(r, 1) <> "" Then
                    Dim row1 As UltraGridRow = UltraGrid1.DisplayLayout.Bands(0).AddNew
                    row1.Cells("Interface Name").Value = ifinfo(r, 1)
                    row1.Cells("Ingress").Value = ingress
                    row1.Cells("Egress").Value = egress
                End If

            Next

            If StopRunningCode = True Then
                Exit Sub
            End If


            'loads the number of allowed entries
            SNMPModule.SetSNMP(mysnmp1, txtHostAdd.Text, CredRow)

            ' The support OID is read again, this time for the export table size label.
            mysnmp1.Objects.Clear()
            mysnmp1.Objects.Add(New SNMPObject("1.3.6.1.4.1.9.9.387.1.2.2.0", Nothing, SNMPObjectTypes.sotOctetString))
            Try : mysnmp1.SendGetRequest() : Catch ex As Exception
            End Try
            lblexport.Text = "This Device's flow-export destination table supports " + mysnmp1.Objects(0).Value.ToString + " Entrie(s)."

            If StopRunningCode = True Then
                Exit Sub
            End If


            'loads the netflow version
            mysnmp1.Objects.Clear()
            ' The version read here is shown, and unless it equals 5 the label says it will be set
            ' to 5. The same text is stored in NetflowV for confignetflow.
            mysnmp1.Objects.Add(New SNMPObject("1.3.6.1.4.1.9.9.387.1.2.1.1.1.0", Nothing, SNMPObjectTypes.sotOctetString))
            Try : mysnmp1.SendGetRequest() : Catch ex As Exception : End Try
            If mysnmp1.Objects(0).Value = 5 Then
                lblNetflowV.Text = "Device Netflow Version: " + mysnmp1.Objects(0).Value.ToString
            Else
                lblNetflowV.Text = "Device Netflow Version: " + mysnmp1.Objects(0).Value.ToString + ". The Netflow Version will be set to version 5."

            End If

            If StopRunningCode = True Then
                Exit Sub
            End If
            'store current version
            NetflowV = mysnmp1.Objects(0).Value.ToString

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    'handles the restart button
    Private Sub btnRestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestart.Click
        ' Returns to page 0; ChangePage there hides Restart, Exit and the summary again.
        Try
            CurrentPage = 0
            ChangePage()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    'handles the exit button
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            Me.Close()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    Private Sub chkhost1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkhost1.CheckedChanged
        ' The address and port boxes are editable only while their checkbox is checked, and
        ' Getintinfo unchecks both on each load.
        Try
            txthost1.Enabled = chkhost1.Checked
            txthost1port.Enabled = chkhost1.Checked
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    Private Sub chkhost2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkhost2.CheckedChanged
        Try
            txthost2.Enabled = chkhost2.Checked
            txthost2port.Enabled = chkhost2.Checked
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    'handles menu clicks
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' File and Help do nothing. Exit calls FormClosingCode directly because End ends the
            ' process without raising FormClosing. SNMP Settings repeats the credential selection
            ' of btnSet_Click. Contents opens the help file through the shell and ignores any
            ' failure.
            Select Case e.Tool.Key
                Case "File"
                Case "Help"
                Case "Exit"
                    FormClosingCode()
                    End
                Case "About"
                    About.ShowDialog()
                Case "SNMP Settings"
                    Try
                        If SNMPCredForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                            CredRow = SNMPCredForm.UltraGrid22.ActiveRow.Index
                            txtCred.Text = Replace(SNMPCredForm.UltraGrid22.Rows(CredRow).Cells("Type").Value, "&", "&&")
                            SaveDefaultSNMP(SNMPCredForm.UltraGrid22.Rows(CredRow).Cells("Credential").Value.ToString())
                        End If
                    Catch ex As Exception
                        Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
                    End Try
                Case "Contents"
                    Try
                        System.Diagnostics.Process.Start("garlavo.chm")
                    Catch
                    End Try
                Case "Submit Feedback"
                    SubmitFeedback()
            End Select
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    Private Sub txtHostAdd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHostAdd.KeyPress
        Try
            ' Enter acts as a Next click and is swallowed. In IPv6 mode (index 1), only hex
            ' digits, colon, dot, percent and backspace are accepted, and all other keys are
            ' swallowed.
            If e.KeyChar = vbCr Then
                e.Handled = True
                btnNext_Click(sender, e)
            End If
            If optsetipv.CheckedIndex = 1 Then
                Select Case e.KeyChar
                    Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "A", "B", "C", "D", "E", "F", "a", "b", "c", "d", "e", "f", ":", ".", vbBack, "%"

                    Case Else
                        e.Handled = True
                End Select
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    Private Sub txtCred_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            ' Enter opens the credential dialog in the same way as the Set button.
            If e.KeyChar = vbCr Then
                e.Handled = True
                btnSet_Click(sender, e)
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    Private Sub optsetipv_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optsetipv.ValueChanged
        ' Clears the address, saves the chosen mode and sets up the editor. Index 0 uses an
        ' IP-address mask; indexes 1 and 2 use free text. IPv6 is kept only when DetectIPv6.detect
        ' returns True; otherwise the selection goes back to 0 before the save.
        Try
            txtHostAdd.Text = " "
            If optsetipv.CheckedIndex = 0 Then
                My.Settings.ipv = optsetipv.CheckedIndex
            ElseIf optsetipv.CheckedIndex = 1 Then

                If DetectIPv6.detect() = True Then
                    My.Settings.ipv = optsetipv.CheckedIndex
                Else
                    optsetipv.CheckedIndex = 0
                End If

            ElseIf optsetipv.CheckedIndex = 2 Then
                My.Settings.ipv = optsetipv.CheckedIndex
            End If
            My.Settings.Save()

            If optsetipv.CheckedIndex = 0 Then
                txtHostAdd.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.IpAddress
                txtHostAdd.InputMask = "nnn\.nnn\.nnn\.nnn"
                'set inputmask ipv4
                For Each section As Infragistics.Win.UltraWinMaskedEdit.SectionBase In txtHostAdd.Sections

                    Dim ns As Infragistics.Win.UltraWinMaskedEdit.NumberSection = TryCast(section, Infragistics.Win.UltraWinMaskedEdit.NumberSection)

                    ' Only number sections get the range; literal separator sections are skipped.
                    If ns Is Nothing Then Continue For

                    ns.MaxValue = 255
                    ns.MinValue = 0

                Next
            ElseIf optsetipv.CheckedIndex = 1 Then

                txtHostAdd.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.None
                txtHostAdd.InputMask = ""


            ElseIf optsetipv.CheckedIndex = 2 Then
                txtHostAdd.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.None
                txtHostAdd.InputMask = ""
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub txtHostAdd_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHostAdd.ValueChanged
        Try
            ' On any non-empty address, a credential associated with that address is shown if one
            ' is found; otherwise the default set is loaded. Only the not-found path assigns
            ' CredRow.
            If txtHostAdd.Text <> "" Then
                Dim associatedcred As New SNMPLoadSaveModule.AssociatedCred
                associatedcred = SNMPLoadSaveModule.getassocCredential(txtHostAdd.Text)
                If associatedcred.Found = True Then
                    txtCred.Text = Replace(associatedcred.ztype, "&", "&&")
                Else
                    Dim defaultsnmpinfo As SNMPLoadSaveModule.loadsnmpinfo = SNMPLoadSaveModule.LoadDefaultSNMP()
                    CredRow = defaultsnmpinfo.Rowindex
                    txtCred.Text = Replace(defaultsnmpinfo.ztype, "&", "&&")
                End If

            End If
            ' The IPv4 mask is applied again in mode 0, and mode 1 switches to an empty specified
            ' mask.
            If optsetipv.CheckedIndex = 0 Then
                txtHostAdd.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.IpAddress
                txtHostAdd.InputMask = "nnn\.nnn\.nnn\.nnn"
                'set inputmask ipv4
                For Each section As Infragistics.Win.UltraWinMaskedEdit.SectionBase In txtHostAdd.Sections

                    Dim ns As Infragistics.Win.UltraWinMaskedEdit.NumberSection = TryCast(section, Infragistics.Win.UltraWinMaskedEdit.NumberSection)

                    If ns Is Nothing Then Continue For

                    ns.MaxValue = 255
                    ns.MinValue = 0

                Next

            ElseIf optsetipv.CheckedIndex = 1 Then
                txtHostAdd.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.UseSpecifiedMask
                txtHostAdd.InputMask = ""
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
End Class
