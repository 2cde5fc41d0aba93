' Discovers the interfaces of the device whose address is in MainForm and lets the user pick one
' to monitor. On load the form sends SNMP requests in order: first the device's system name, then
' the interface count, then a walk of the IF-MIB ifDescr and ifOperStatus columns. The walk fills
' both the list box and InterfaceInfo. check closes the form when nothing was found. btnOK rejects
' an interface already monitored on the same address before it opens InterfaceSpeedForm. The SNMP
' manager exists only inside IfMib and is disposed in its Finally block.
Imports nsoftware.IPWorksSSNMP
Public Class InterfaceSelectForm
    ''' <summary>
    ''' Rows start at 1 because interfacCount is incremented before each store, so row 0 stays
    ''' unused. Column 0 holds the interface description and column 1 the interface index taken from
    ''' the returned OID.
    ''' </summary>
    Public InterfaceInfo(1000, 1) As String
    ''' <summary>
    ''' Number of filled InterfaceInfo rows; Load resets it so a reopened form starts again from row
    ''' 1.
    ''' </summary>
    Public interfacCount As Integer
    ''' <summary>
    ''' Device address kept for the log message in btnOK_Click.
    ''' </summary>
    Public zIp As String
    Private Sub InterfaceSelectForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = MainForm.Icon
            Me.interfacCount = 0 'resetting the interface count
            'getting IP addressd of the swtich
            Dim ipadd As String = MainForm.txtRouterAdd.Text
            'finding IPAddress rowindex
            Dim inttickvalue As Integer = CInt(MainForm.RowIndex.ToString)
            zIp = ipadd
            lbltitle.Text = "Interfaces auto detected on network device " + ipadd.ToString
            ' Lets the new title text paint before IfMib blocks the UI thread with SNMP calls.
            Application.DoEvents()
            'get interface mib by issueing SNMP get calls.
            IfMib(ipadd, inttickvalue)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    'Get interface Mib in the IF-MIB Tables
    Public Sub IfMib(ByVal IPAddress As String, ByVal rowindex As Integer)
        Dim snmpManager As Snmpmgr = Nothing
        Try
            'clears content of lsbxinterfaces
            Me.lsbxInterfaces.Items.Clear()
            'SNMP Credentials load credentia details
            SNMPCredForm.FillTableAdapter()
            'sets the index in the Creadantials Table
            Dim int As Integer = rowindex
            Dim error1 As Boolean = False
            snmpManager = New Snmpmgr
            Dim snmpmgr_Config As String = ""
            Dim arrOID(22) As String
            'gathering IP details
            LoggingForm.LogData("Configuring SNMP settings for " + IPAddress.ToString)
            SNMPModule.SetSNMP(snmpManager, IPAddress)
            'SNMP calls to retreive systemname
            'adding objects
            snmpManager.Objects.Clear()
            ' The system name OID is given without the .0 instance, so a GetNext request, not a
            ' Get, returns its first instance.
            snmpManager.Objects.Add(New SNMPObject("1.3.6.1.2.1.1.5", Nothing))
            'setting timeout property to 2 seconds
            snmpManager.Timeout = 2
            LoggingForm.LogData("Determinig system name")
            'send SNMP get 
            Try
                ' On failure the form closes and the Sub exits, but the Finally block below still
                ' disposes the manager.
                snmpManager.SendGetNextRequest()
            Catch ex As Exception
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
                LoggingForm.LogData("An error occured while trying to communicate with " + IPAddress.ToString + " error: " + snmpManager.ErrorDescription.ToString)
                ' When the manager reports "noerror", the exception message is shown instead,
                ' because the manager has no better description.
                If LCase(snmpManager.ErrorDescription.ToString) = "noerror" Then
                    MessageBox.Show("Please verify IP Address information and credential set." + vbCrLf + "Error: " + ex.Message.ToString, "Error Occured", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Please verify IP Address information and credential set." + vbCrLf + "Error: " + snmpManager.ErrorDescription.ToString, "Error Occured", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                Me.Close()
                Exit Sub
            End Try
            ' An empty value leaves the title set by Load unchanged.
            If Not snmpManager.Objects.Item(0).Value = "" Then
                lbltitle.Text = "Interface's auto detected on network device " + IPAddress.ToString + " : " + snmpManager.Objects.Item(0).Value.ToString
                LoggingForm.LogData(IPAddress.ToString + " Hostname : " + snmpManager.Objects.Item(0).Value.ToString)
            End If
            'get the total number if interfaces from 1361212112 
            LoggingForm.LogData("Determinig number of interfaces")
            snmpManager.Objects.Clear()
            ' The .0 instance of ifNumber is a scalar, so a plain Get is used here.
            snmpManager.Objects.Add(New SNMPObject("1.3.6.1.2.1.2.1.0", Nothing))
            snmpManager.Timeout = 2
            'get the total number if interfaces 1361212112 +
            Try
                snmpManager.SendGetRequest()
            Catch ex As Exception
                Errors.WriteToErrorLog(ex, False)
                LoggingForm.LogData("An error occured while trying to communicate with " + IPAddress.ToString + " error: " + snmpManager.ErrorDescription.ToString)
                If LCase(snmpManager.ErrorDescription.ToString) = "noerror" Then
                    MessageBox.Show("The device ipaddress does not seem to be responsive. Please verify IP Address information and credential set, and try again.", "Error Occured", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    MessageBox.Show("Please verify IP Address information and credential set." + vbCrLf + "Error: " + snmpManager.ErrorDescription.ToString, "Error Occured", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If
                Me.Close()
                Exit Sub
            End Try
            'gets total interfaces in string
            'checks if there are any inteface to process
            If snmpManager.Objects.Item(0).Value.ToString = "" Then
                LoggingForm.LogData("No interfaces foun on " + IPAddress.ToString)
                ' The list is still empty here, so check shows the message and closes the form.
                check(IPAddress)
                Exit Sub
            End If
            ' The string converts implicitly to Integer, so a non-numeric reply throws and is
            ' logged by the outer Catch.
            Dim totalinterface As Integer = snmpManager.Objects.Item(0).Value.ToString
            'check if there is any available interface for monitoring
            If totalinterface = 0 Then
                'reset the mouse cursor
                Windows.Forms.Cursor.Current = Cursors.Arrow
                Me.Close()
            End If
            LoggingForm.LogData("Found " + totalinterface.ToString + " interface(s)")
            snmpManager.Objects.Clear()
            ' These are the ifDescr and ifOperStatus columns. They are walked together, so each
            ' GetNext returns one row's name and status.
            snmpManager.Objects.Add(New SNMPObject("1.3.6.1.2.1.2.2.1.2"))
            snmpManager.Objects.Add(New SNMPObject("1.3.6.1.2.1.2.2.1.8"))
            LoggingForm.LogData("Retrieving Interface information")
            'Get next reqest loop until the totalinterface run out
            For i As Integer = 1 To totalinterface
                Try
                    snmpManager.SendGetNextRequest()
                Catch ex As Exception
                    'INCASE OF A TIMED OUT ERROR
                    Errors.WriteToErrorLog(ex, False)
                    ' A timeout ends the walk early, but interfaces already collected stay in the
                    ' list.
                    Exit For
                End Try
                Dim ct As Integer = 0
                Do
                    ct = ct + 1
                Loop Until ct > 1
                Dim strStatusValue As String = ""
                ' These are the ifOperStatus codes 1 to 7. Any other value leaves the status text
                ' empty.
                Select Case snmpManager.Objects.Item(1).Value 'interface up state
                    Case 1
                        strStatusValue = "Up"
                    Case 2
                        strStatusValue = "Down"
                    Case 3
                        strStatusValue = "Testing"
                    Case 4
                        strStatusValue = "Unknown"
                    Case 5
                        strStatusValue = "Dormant"
                    Case 6
                        strStatusValue = "NotPresent"
                    Case 7
                        strStatusValue = "LowerLayerDown"
                End Select

                ' Padding and then cutting to 20 characters gives every name the same width, e.g.
                ' "eth0" becomes "eth0" plus 16 spaces, and longer names are truncated.
                Dim intfname As String = snmpManager.Objects.Item(0).Value.ToString + "                                                      " 'spaces are added to maintain text formatting
                intfname = Mid(intfname, 1, 20)

                interfacCount = interfacCount + 1
                ' The full, untruncated name is stored here, not the 20-character display text.
                InterfaceInfo(interfacCount, 0) = snmpManager.Objects.Item(0).Value.ToString
                'Get / extract last digits of interface Oid
                Dim lastdotposition As String = InStrRev(snmpManager.Objects.Item(1).Oid.ToString, ".")
                ' The interface index is whatever follows the last dot of the returned OID. For
                ' example, "1.3.6.1.2.1.2.2.1.8.3" has its last dot at position 20, so Mid from
                ' position 21 gives 3.
                Dim lastval As Integer = Mid(snmpManager.Objects.Item(1).Oid.ToString, CDbl(lastdotposition) + 1)
                InterfaceInfo(interfacCount, 1) = lastval
                ' List items keep the same order as InterfaceInfo rows, but the list index is one
                ' less than the row number.
                lsbxInterfaces.Items.Add(intfname.ToString + ":  " + strStatusValue.ToString)
            Next
            'cursor reset
            Windows.Forms.Cursor.Current = Cursors.Arrow
            'checks if there are any inteface to process
            check(IPAddress)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex, False)
        Finally
            ' Checked for Nothing because an exception may occur before the manager is created.
            If snmpManager IsNot Nothing Then
                snmpManager.Dispose()
            End If
        End Try
    End Sub
    'check if any items where added to the listbox
    Public Sub check(ByVal Ipadd As String)
        Try
            'Return if lsbxinterface is empty 
            If lsbxInterfaces.Items.Count = 0 Then
                MessageBox.Show("No inteface discovered on " + Ipadd.ToString + ".", "No available Interfaces", MessageBoxButtons.OK, MessageBoxIcon.Error)
                LoggingForm.LogData("No inteface discovered on " + Ipadd.ToString)
                Me.Close()
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            'check if an interfac is selected in the lsbxinterfaces
            If Me.lsbxInterfaces.SelectedIndex = -1 Then
                LoggingForm.LogData("No Interface/Port Seleceted")
                MessageBox.Show("Please select an interface/port to monitor.", "No Interface/Port Seleceted", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            'removing status text
            Dim tempstring As String = Me.lsbxInterfaces.SelectedItem.ToString
            ' Text before the first colon is the padded name. Trim removes the padding added in
            ' IfMib, so the key matches the stored form "address-name".
            Dim intpos As Integer = InStr(tempstring, ":")
            tempstring = Mid(tempstring, 1, intpos - 1)
            tempstring = Trim(tempstring)
            'combine ipadd + - + interfacename
            Dim sIPInterfaceCheck As String = MainForm.txtRouterAdd.Text + "-" + tempstring.ToString
            'check if interface has been  used
            For i As Integer = 0 To MainForm.ThreadCount
                If MainForm.IPInterfaceCheck(i) = sIPInterfaceCheck Then
                    MessageBox.Show("This interface/port is alread neing monitored on this IP Address. Please select another interface/port to monitor.", "Interface/Port Already Being Monitored", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    LoggingForm.LogData("This interface/port is alread Being Monitored on " + zIp.ToString)
                    ' Exits with the form still open so another interface can be chosen.
                    Exit Sub
                End If
            Next
            'load interface Speesd form
            If InterfaceSpeedForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Only an OK from InterfaceSpeedForm closes this form with OK. Cancelling the
                ' speed dialog returns to the interface list.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            Me.Close()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    'set snmpmanager to IPv4 or IPv6
    Public Sub setipv(ByVal snmpManager As Snmpmgr)
        Try
            ' A CheckedIndex other than 0 or 1 leaves the manager's IP version setting untouched.
            If MainForm.optsetipadd.CheckedIndex = 0 Then
                'add for ipv4
                snmpManager.Config("USEIPv6=False")
                LoggingForm.LogData("Configuring SNMP for IPv4")
            ElseIf MainForm.optsetipadd.CheckedIndex = 1 Then
                'add config for ipv6
                snmpManager.Config("USEIPv6=True")
                LoggingForm.LogData("Configuring SNMP for IPv6")
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
End Class
