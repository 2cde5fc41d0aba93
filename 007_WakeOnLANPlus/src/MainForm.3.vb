#Region " Namespaces "
Imports System.Net
Imports System.Text.RegularExpressions
Imports nsoftware.IPWorks
Imports System.Data.SQLite
#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Global Variables "

#End Region

#Region " Subroutine to get Host info "
    ''' <summary>
    ''' Setting HostAddress or HostName starts a lookup whose answer arrives in
    ''' Ipinfo1_OnRequestComplete. The address is preferred whenever its text has at least four
    ''' characters.
    ''' </summary>
    Public Sub getinfoIP()
        Try

            'If a valid IP has been entered into the IP Field then set the Ipinfo Object's HostAddress method to the value entered
            If txtIPadd.Text.Count >= 4 Then
                Ipinfo1.InvokeThrough = Me
                Ipinfo1.HostAddress = txtIPadd.Text

                'Else Check if a valid Hostname has been entered into the Hostname Field then set the Ipinfo Object's HostName method to the value entered
            ElseIf txtHostName.Text.Count >= 1 Then
                Ipinfo1.InvokeThrough = Me
                Ipinfo1.HostName = txtHostName.Text

            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
#End Region

#Region " Ipinfo OnRequestComplete Event Code "
    Private Sub Ipinfo1_OnRequestComplete(ByVal sender As Object, ByVal e As nsoftware.IPWorks.IpinfoRequestCompleteEventArgs) Handles Ipinfo1.OnRequestComplete
        Try

            'Return the resulting IP Address and Hostname in their textbox controls
            txtIPadd.Text = Ipinfo1.HostAddress
            ' Setting txtIPadd above fires txtIPmask_TextChanged, which blanks txtHostName and
            ' txtMAC. The host name must therefore be written after the address, and the MAC
            ' looked up last, or the results are wiped.
            txtHostName.Text = Ipinfo1.HostName

            'Find the Mac Address
            GetMac()

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

#End Region

#Region " Sub to get the MAC Address of the host "
    Public Sub GetMac()
        Try
            txtMAC.Text = Ipinfo1.GetMAC(txtIPadd.Text)

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
#End Region

#Region " Close Button "
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The End statement below runs whether or not Application.Exit throws, so the process
            ' stops either way.
            Application.Exit()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
        End
    End Sub
#End Region

#Region " Sub to Set the Ip Address Masking and Ranges "
    ''' <summary>
    ''' Runs on every change to the address, including changes made by lookups. Any write to
    ''' txtIPadd also clears the host name and MAC fields and resets Selection.
    ''' </summary>
    Private Sub txtIPmask_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIPadd.TextChanged
        Try

            'Clear all text fields
            txtHostName.Text = ""
            ' Clearing here keeps a name or MAC from an earlier lookup from being shown beside a
            ' new address.
            txtMAC.Text = ""
            Selection = False

            'Set the edit type of the IP Address field
            txtIPadd.EditAs = CType(6, Infragistics.Win.UltraWinMaskedEdit.EditAsType)

            'Set the IP Address Mask
            txtIPadd.InputMask = "nnn\.nnn\.nnn\.nnn"

            'Locate each part of the Mask (in this case 4 parts of a classic IPv4 address) and set maximum and minimim values
            For Each section As Infragistics.Win.UltraWinMaskedEdit.SectionBase In txtIPadd.Sections
                Dim IPSection As Infragistics.Win.UltraWinMaskedEdit.NumberSection = TryCast(section, Infragistics.Win.UltraWinMaskedEdit.NumberSection)
                If IPSection IsNot Nothing Then
                    ' Each of the four numeric sections is limited to 0 through 255, the range of
                    ' one IPv4 octet.
                    IPSection.MaxValue = 255
                    IPSection.MinValue = 0
                End If
            Next

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
#End Region

#Region " Subroutine to resolve HostName to CombBox "
    ''' <summary>
    ''' Only the host name is looked up here, even when an address is present.
    ''' </summary>
    Public Sub cmbCompName_AfterTextChanged()
        Try

            'Get the objects values for IP address and/or Hostname if they have been entered

            'Check if the Hostname has been entered
            If txtHostName.Text.Count >= 1 Then
                Ipinfo1.InvokeThrough = Me
                Ipinfo1.HostName = txtHostName.Text
            End If

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
#End Region

#Region " Code to go Get the Host Info "
    ''' <summary>
    ''' Same choice as getinfoIP: the address field wins over the host name field.
    ''' </summary>
    Public Sub cmbCompName22()
        Try

            'Get the objects values for IP address and/or Hostname if they have been entered

            'Check if the IP Address has been entered
            If txtIPadd.Text.Count >= 4 Then
                Ipinfo1.InvokeThrough = Me
                Ipinfo1.HostAddress = txtIPadd.Text
            ElseIf txtHostName.Text.Count >= 1 Then
                Ipinfo1.InvokeThrough = Me
                Ipinfo1.HostName = txtHostName.Text
            End If

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
#End Region

#Region " Subroutine SelectionChanged "
    Private Sub cmbCompName_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            'Checks if a name has been selected
            Selection = True

            'Sets all neighbouring fields to nothing if a new selection is about to occur
            'In order for the user to be aware that values are actually being obtained for the new entry and that the results (provided above) are not related to the new entry
            'But are unrelated and that once the Ondatachanged event occurs they will be the result of the the currently selected entry
            If Selection = False Then
                txtHostName.Text = ""
                txtMAC.Text = ""
            End If

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
#End Region

#Region " Code to Get Host Info "
    'GEt Info from Button
    Private Sub btnGetInfo_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetInfo.Click
        Try

            'Try to locate the host address in any form object
            If txtIPadd.Text <> "" Then

                ' The address field is tried first. The host name field is tried only when the
                ' address text is reported Invalid.
                Select Case detectIPversion(txtIPadd.Text)

                    Case AddressType.Host

                        txtHostName.Text = txtIPadd.Text
                        txtIPadd.Text = ""
                        ' DoEvents lets the moved text paint before the lookup thread starts.
                        Application.DoEvents()

                        Dim t2 As Threading.Thread
                        t2 = New Threading.Thread(AddressOf getinfothread)
                        ' The text is read here on the UI thread and passed to the worker as its
                        ' argument. The lookup therefore uses the value as it was when the button
                        ' was pressed.
                        t2.Start(txtHostName.Text)

                    Case AddressType.IPv4

                        Dim t4 As Threading.Thread
                        t4 = New Threading.Thread(AddressOf getinfothread2)
                        t4.Start(txtIPadd.Text)

                    Case AddressType.IPv6
                    Case AddressType.Invalid

                        If txtHostName.Text <> "" Then
                            Select Case detectIPversion(txtHostName.Text)

                                Case AddressType.Host
                                    Dim t3 As Threading.Thread
                                    t3 = New Threading.Thread(AddressOf getinfothread)
                                    t3.Start(txtHostName.Text)
                                Case AddressType.IPv4

                                    txtIPadd.Text = txtHostName.Text
                                    txtHostName.Text = ""
                                    Application.DoEvents()

                                    Dim t1 As Threading.Thread
                                    t1 = New Threading.Thread(AddressOf getinfothread2)
                                    t1.Start(txtIPadd.Text)

                                Case AddressType.IPv6
                                Case AddressType.Invalid

                                    MessageBox.Show("Please enter either a valid IP Address or Hostname", "No Host Identifier", MessageBoxButtons.OK, MessageBoxIcon.Error)

                            End Select
                        Else
                            MessageBox.Show("Please enter either a valid IP Address or Hostname", "No Host Identifier", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If

                End Select

            ElseIf txtHostName.Text <> "" Then

                Select Case detectIPversion(txtHostName.Text)

                    Case AddressType.Host
                        Dim t3 As Threading.Thread
                        t3 = New Threading.Thread(AddressOf getinfothread)
                        t3.Start(txtHostName.Text)
                    Case AddressType.IPv4

                        txtIPadd.Text = txtHostName.Text
                        txtHostName.Text = ""
                        Application.DoEvents()

                        Dim t1 As Threading.Thread
                        t1 = New Threading.Thread(AddressOf getinfothread2)
                        t1.Start(txtIPadd.Text)

                    Case AddressType.IPv6
                    Case AddressType.Invalid

                        MessageBox.Show("Please enter either a valid IP Address or Hostname", "No Host Identifier", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End Select

            Else

                MessageBox.Show("Please enter either a valid IP Address or Hostname", "No Host Identifier", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Resolves a host name to its address and MAC on a worker thread. Only the first entry of the
    ''' resolved address list is shown. A failed MAC lookup is reported in the status box without
    ''' abandoning the address result. A failed name lookup shows a message box and skips the MAC
    ''' lookup.
    ''' </summary>
    Public Sub getinfothread(ByVal address As String)

        'Here we get info based on a given hostname

        Dim DNSName As String
        Dim MacaddDNS As String

        appendtext(txtStatusBox, "Resolving Host Information.", True)
        Application.DoEvents()

        'This code helps validdate that the the host has been reached 
        Try
            Dim ResolvedHost As IPHostEntry
            ResolvedHost = System.Net.Dns.GetHostEntry(address)
            txtStatusBox.AppendText(".")
            Application.DoEvents()

            setcontroltext(txtIPadd, ResolvedHost.AddressList(0).ToString)
            ' Setting the address clears the name box (txtIPmask_TextChanged): the name goes back.
            setcontroltext(txtHostName, ResolvedHost.HostName)
            appendtext(txtStatusBox, "IP Address Resolved.", True)
            Application.DoEvents()

            ' A new Ipinfo is created for each call, so the form's Ipinfo1 and its completion
            ' event are not used from this thread.
            Dim Ip As New Ipinfo
            txtStatusBox.AppendText(".")
            Application.DoEvents()
            Try
                MacaddDNS = Ip.GetMAC(ResolvedHost.AddressList(0).ToString)
                setcontroltext(txtMAC, MacaddDNS)
                appendtext(txtStatusBox, "MAC Address Resolved.", True)
                Application.DoEvents()
            Catch ex As Exception
                appendtext(txtStatusBox, "Unable to resolve MAC Address", True)
                Application.DoEvents()
            End Try

        Catch ex As Exception
            MessageBox.Show("An error occured while trying to resolve hostname to IP Address. Please verify hostname and try again.", "Unable to resolve Hostname to IP Address", MessageBoxButtons.OK, MessageBoxIcon.Error)
            appendtext(txtStatusBox, vbNewLine & "An error occured while trying to resolve hostname to IP Address.", False)
        End Try

        appendtext(txtStatusBox, "", True)

    End Sub

    ''' <summary>
    ''' Resolves an address to its host name and MAC on a worker thread. The MAC lookup sits in its
    ''' own Try block, so it is attempted even when the name lookup fails.
    ''' </summary>
    Public Sub getinfothread2(ByVal address As String)

        'Here we get info based on a given IP address

        Dim IPadd As String
        Dim MacAdd As String

        appendtext(txtStatusBox, "Resolving Host Information...", True)

        Application.DoEvents()

        Try
            Dim ResolvedHost As IPHostEntry
            ResolvedHost = System.Net.Dns.GetHostEntry(address)

            ' A host name equal to the address text is taken to mean no name was found.
            If ResolvedHost.HostName <> address Then

                setcontroltext(txtHostName, ResolvedHost.HostName)
                appendtext(txtStatusBox, "Hostname Resolved.", True)
                Application.DoEvents()

            Else
                setcontroltext(txtHostName, "Unable to Resolve Hostname")
            End If

        Catch ex As Exception
            MessageBox.Show("An error occured while trying to resolve IP Address to hostname.", "Unable to resolve IP Address to Hostname", MessageBoxButtons.OK, MessageBoxIcon.Error)
            appendtext(txtStatusBox, vbNewLine & "An error occured while trying to resolve IP Address to hostname.", False)
        End Try

        Try
            Dim DnsIp As New Ipinfo
            Dim MacaddDNS As String = ""
            Try
                MacaddDNS = DnsIp.GetMAC(address)
                setcontroltext(txtMAC, MacaddDNS)
                appendtext(txtStatusBox, "MAC Address Resolved.", True)
                Application.DoEvents()
            Catch ex As Exception
                appendtext(txtStatusBox, "Unable to resolve MAC Address", True)
                Application.DoEvents()
            End Try
        Catch ex As Exception
            MessageBox.Show("An error occured while trying to resolve Mac Address.", "Unable to resolve Mac Address", MessageBoxButtons.OK, MessageBoxIcon.Error)
            appendtext(txtStatusBox, vbNewLine & "An error occured while trying to resolve Mac Address.", False)
        End Try

        appendtext(txtStatusBox, "", True)

    End Sub
#End Region

#Region " Short Ping Scan "
    ''' <summary>
    ''' Pings every address between the first and last host of the configured subnet and records
    ''' only hosts that answer. ScanningSubnet is re-checked after each DoEvents because event
    ''' handlers that run during those calls may change it. A False value ends the scan at once.
    ''' </summary>
    Public Sub ScanRange_Short()
        Application.DoEvents()

        If ScanningSubnet = False Then
            Exit Sub
        End If

        Dim First As String
        Dim Last As String
        Dim mask As String
        Dim ip As String
        Dim SubnetStart As Long
        Dim SubnetEnd As Long
        mask = My.Settings.SubnetMask
        ip = My.Settings.SubnetAdd

        'Get the First and Last Hosts on the network based on the IP Address and Subnetmask entered
        First = GetFirstHost(mask, ip)
        Last = GetLastHost(mask, ip)

        'Convert the Ip Addresses to Longs so it can be iterated through and enable easy pinging of each host
        SubnetStart = IPToLong(First)
        SubnetEnd = IPToLong(Last)

        Application.DoEvents()

        'Check if a cancelation was initiated
        If ScanningSubnet = False Then
            Exit Sub
        End If

        appendtext(txtStatusBox, "Scanning Subnet (Short Scan)....", True)
        Application.DoEvents()

        If ScanningSubnet = False Then
            Exit Sub
        End If

        'If the beginning end ending ip addresses are valid then begin the loop
        If SubnetStart < SubnetEnd Then
            ' Inside this block the start is strictly below the end. A range whose first and last
            ' host are equal is not scanned, and the flag reset below still runs.
            Application.DoEvents()

            'In this loop we will send out Ping packets to hosts in the beginng and ending IP address Range
            For i As Long = SubnetStart To SubnetEnd

                'Update the ScanProgress Bar
                ShowProgress(SubnetStart, SubnetEnd, i)
                Application.DoEvents()

                'Check if the user initiated a cancelation
                If ScanningSubnet = False Then
                    Exit Sub
                End If

                'Create a variable that will hold the ip addressin string format
                Dim CurrentHostIP As String
                'Change the current i to an ip address
                CurrentHostIP = LongToIP(i)

                'Update the status box with the current ip address being scanned
                appendtext(txtStatusBox, "Scanning : " & CurrentHostIP, True)
                Application.DoEvents()

                Dim HostName As String = ""
                Dim MacAdd As String = ""

                ' One second is allowed per address. A host that does not answer gets no name or
                ' MAC lookup and is not written to the database.
                Dim Response As Boolean = My.Computer.Network.Ping(CurrentHostIP, 1000)

                'Check if the host answered the ping
                If Response = True Then

                    Try
                        'Use the System.Net.dns to get the host address based on the IP Address parsed
                        'Once accessed the ResolvedHost object will be populated with information captured from the host
                        Dim ResolvedHost As IPHostEntry
                        ResolvedHost = System.Net.Dns.GetHostEntry(CurrentHostIP)

                        'Verify that the information is correct andretrieve the name from the captured object
                        'The below IF statement is not necessary kept it in case some one decides this is the best way to do it tho. 
                        If ResolvedHost.HostName <> CurrentHostIP Then
                            HostName = ResolvedHost.HostName
                        Else
                            HostName = ""
                        End If
                    Catch ex As Exception
                        appendtext(txtStatusBox, vbNewLine & "An error occured while trying to resolve IP Address to hostname. Address : " & CurrentHostIP.ToString, False)
                    End Try

                    Try
                        Dim DnsIp As New Ipinfo
                        Dim MacaddDNS As String = ""
                        Try
                            MacaddDNS = DnsIp.GetMAC(CurrentHostIP)
                        Catch ex As Exception

                        End Try
                        ' An empty MAC is kept when GetMAC fails, since its error is swallowed
                        ' above, and the host is still recorded.
                        MacAdd = MacaddDNS
                        Application.DoEvents()
                    Catch ex As Exception
                        ' Reached only if creating the Ipinfo object fails, because GetMAC errors
                        ' are caught by the inner Try.
                        Application.DoEvents()


                        'Check if a cancelation was initiated
                        If ScanningSubnet = False Then
                            Exit Sub
                        End If

                        appendtext(txtStatusBox, vbNewLine & "An error occured while trying to resolve Mac Address. Address : " & CurrentHostIP.ToString, False)
                    End Try

                    Application.DoEvents()

                    'Check if a cancelation was initiated
                    If ScanningSubnet = False Then
                        Exit Sub
                    End If


                    'Here we will attempt to Add or check the existence and adjust values based on results of scan
                    Add_Update_Grid(CurrentHostIP, MacAdd, HostName, mask)

                    'Check if a cancelation was initiated
                    If ScanningSubnet = False Then
                        Exit Sub
                    End If


                    'Refresh the BasicAccount Table 
                    'We do not want to unless we make some sort of additions to the DB, otherwise very unnecessary resource usage
                    Me.BasicTableAdapter.Fill(Me.NR4DataSet1.Basic)
                Else
                    'Check if a cancelation was initiated
                    If ScanningSubnet = False Then
                        Exit Sub
                    End If

                End If
            Next
        End If

        ' Reached only when the loop runs to the end or is skipped. The cancel exits above return
        ' before this point and leave the flag and button text as they are.
        ScanningSubnet = False
        setcontroltext(btnScanSubnet, "Scan Subnet")

    End Sub
#End Region

#Region " Add Or Update Grid "
    ''' <summary>
    ''' Matching is done against the rows currently loaded in the grid, not the database. The table
    ''' must be refilled after each write for later calls to see the new row. When an address
    ''' appears more than once, the last matching row is the one updated. Every value has single
    ''' quotes doubled so it can sit inside an SQL string literal. The insert is positional: a null
    ''' first column, then address, MAC, name, mask and the literal DNS. It depends on the column
    ''' order of the Basic table.
    ''' </summary>
    Public Sub Add_Update_Grid(ByVal Address As String, ByVal MacAdd As String, ByVal Hostname As String, ByVal SubnetMask As String)
        Dim SqlCmd As String
        Dim UpdateSql As String

        'Here we shall attempt to determine if an ip address exists in the grid currently and update their records
        'If it does not exist, then we will add that record
        'If we do not add records or update records there would be no sense in continuing the refresh of the table

        'Start by setting a boolean value to false, if the address exists in the grid then the value will be true
        'Or else the value will remain false throughout the loop
        Dim Exists As Boolean = False

        'Start by setting a variable that will hold the row location of the address should it be located
        Dim RowNumber As Integer = -1


        'Locate the address in the grid
        For i As Integer = 0 To Me.UltraGrid1.Rows.Count - 1

            'Convert IP Address from database to String
            Dim ConvertedRowAddress As String
            ' Compared as text, so the grid value must be formatted exactly like Address for a
            ' match to be found.
            ConvertedRowAddress = Me.UltraGrid1.Rows(i).Cells("IP_Address").Value.ToString()

            'Check for matching value
            If ConvertedRowAddress = Address Then
                Exists = True           'Set boolean value to True if IP Address exists
                RowNumber = i           'Set RowNumber variable to Location of address in grid
            End If
        Next

        'If the item is not found in the grid then add the item
        If Exists = False Then

            'Here we will add the IP Address, Mac Address and Hostname into the grid
            SqlCmd = "Insert into Basic values (null,'" & _
                        Address.ToString.Replace("'", "''") & "','" & _
                        MacAdd.ToString.Replace("'", "''") & "','" & _
                        Hostname.ToString.Replace("'", "''") & "','" & _
                        SubnetMask.ToString.Replace("'", "''") & "','" & _
                        "DNS" & "')"

            'Run the add code
            sqlDoCommand(SqlCmd)

        ElseIf RowNumber <> -1 Then
            'If the row does exist in the grid then we will update parameters that change for security purposes

            'Here we will update the Hostname and the Mac Address in the Basic Table
            UpdateSql = "Update Basic" & vbNewLine & _
                        "Set 'MAC_Address' = '" & MacAdd.ToString.Replace("'", "''") & _
                        "', 'DNS_Name' = '" & Hostname.ToString.Replace("'", "''") & _
                        "', 'Subnet_Mask' = '" & SubnetMask.ToString.Replace("'", "''") & _
                        "'" & vbNewLine & _
                        "Where IP_Address = '" & Me.UltraGrid1.Rows(RowNumber).Cells("IP_Address").Value.ToString.Replace("'", "''") & "'"

            'Run the update code
            sqlDoCommand(UpdateSql)

        End If
    End Sub
#End Region

#Region " Add Value to Database "
    ''' <summary>
    ''' Opens a new connection for each statement. Errors are logged and not rethrown, so callers
    ''' cannot tell whether the write took place.
    ''' </summary>
    Public Sub sqlDoCommand(ByVal sqlcmd As String)
        Try
            'Create your connection
            Dim SglConnct As New SQLiteConnection
            Dim SqlCmdInsert As SQLiteCommand
            Dim RecordsAffected As Integer

            'Set your connectionstring
            SglConnct.ConnectionString = My.Settings.ConnectionString

            'Open the Connection
            SglConnct.Open()

            'Excecute the commande recieved from the created statement
            SqlCmdInsert = SglConnct.CreateCommand
            SqlCmdInsert.CommandText = sqlcmd
            RecordsAffected = SqlCmdInsert.ExecuteNonQuery()

            'Release resources
            SqlCmdInsert.Dispose()

            'Close the connection
            SglConnct.Close()

        Catch ex As Exception
            Errors.WriteToErrorLog(ex, True)

        End Try
    End Sub
#End Region

#Region " Progress Bar Value Setting Subroutine 2 "
    ''' <summary>
    ''' Converts the position within the inclusive range to a whole percentage. For First 10, Last
    ''' 19 and current 14: divisor 10, currentVal 5, result 50. The first address gives 10 and the
    ''' last gives 100.
    ''' </summary>
    Public Sub ShowProgress(ByVal First As Long, ByVal Last As Long, ByVal current As Long)
        Dim currentperc As Integer
        Dim divisor As Long
        Dim currentVal As Long
        divisor = (Last - First) + 1
        currentVal = (current - First) + 1
        ' CInt rounds to the nearest whole number, with halves going to the even value.
        currentperc = CInt((currentVal / divisor) * 100)
        zsetControlVal(ScanProg, currentperc)
    End Sub
#End Region

#Region " Cross ThreadOsperations for Progressbar value setting subroutine "
    ''' <summary>
    ''' Same signature as zsetControlVal, so the method can be handed to Invoke.
    ''' </summary>
    Delegate Sub zsetControlValCall(ByVal Progcontrol As Infragistics.Win.UltraWinProgressBar.UltraProgressBar, ByVal Value As Integer)

    ''' <summary>
    ''' From another thread, Invoke runs this same method on the UI thread and waits for it. There
    ''' InvokeRequired is False and the value is set directly.
    ''' </summary>
    Public Sub zsetControlVal(ByVal Progcontrol As Infragistics.Win.UltraWinProgressBar.UltraProgressBar, ByVal Value As Integer)
        If Progcontrol.InvokeRequired = True Then
            Dim SetValueCall As New zsetControlValCall(AddressOf zsetControlVal)
            Me.Invoke(SetValueCall, New Object() {Progcontrol, Value})
        Else
            Progcontrol.Value = Value
        End If
    End Sub
#End Region

#Region " Long Ping Scan "
    ''' <summary>
    ''' No ping is sent here. Every address in the range gets a reverse name lookup and a MAC
    ''' lookup, and is written to the database even when both come back empty.
    ''' </summary>
    Public Sub ScanRange_Long()

        Dim First As String
        Dim Last As String
        Dim mask As String
        Dim ip As String
        Dim SubnetStart As Long
        Dim SubnetEnd As Long
        mask = My.Settings.SubnetMask
        ip = My.Settings.SubnetAdd

        If ScanningSubnet = False Then
            Exit Sub
        End If

        'Get the First and Last Hosts on the network based on the IP Address and Subnetmask entered
        First = GetFirstHost(mask, ip)
        Last = GetLastHost(mask, ip)

        'Convert the Ip Addresses to Longs so it can be iterated through and enable easy pinging of each host
        SubnetStart = IPToLong(First)
        SubnetEnd = IPToLong(Last)

        appendtext(txtStatusBox, "Scanning Subnet (Long Scan)....", False)
        Application.DoEvents()
        If ScanningSubnet = False Then
            Exit Sub
        End If


        My.Settings.value = 5

        'If the beginning end ending ip addresses are valid then begin the loop
        If SubnetStart < SubnetEnd Then
            'Check if a cancelation was initiated
            If ScanningSubnet = False Then
                Exit Sub
            End If

            'In this loop we will resolve host names from IP addresses in the beginng and ending IP address Range
            For i As Long = SubnetStart To SubnetEnd
                'Update the ScanProgress Bar
                ShowProgress(SubnetStart, SubnetEnd, i)
                Application.DoEvents()
                'Check if a cancelation was initiated
                If ScanningSubnet = False Then
                    Exit Sub
                End If

                'Create a variable that will hold the ip addressin string format
                Dim CurrentHostIP As String

                'Change the current i to an ip address
                CurrentHostIP = LongToIP(i)
                Dim HostName As String = ""
                Dim MacAdd As String = ""


                'Check if a cancelation was initiated
                If ScanningSubnet = False Then
                    Exit Sub
                End If

                Try
                    'Use the System.Net.dns to get the host address based on the IP Address parsed
                    'Once accessed the ResolvedHost object will be populated with information captured from the host
                    Dim ResolvedHost As IPHostEntry
                    ResolvedHost = System.Net.Dns.GetHostEntry(CurrentHostIP)

                    'Verify that the information is correct andretrieve the name from the captured object
                    'The below IF statement is not necessary kept it in case some one decides this is the best way to do it tho. 
                    If ResolvedHost.HostName <> CurrentHostIP Then
                        ' HostName stays empty when the reverse name is just the address text or
                        ' when the lookup throws.
                        HostName = ResolvedHost.HostName
                    End If
                Catch ex As Exception

                    'Check if a cancelation was initiated
                    If ScanningSubnet = False Then
                        Exit Sub
                    End If

                    appendtext(txtStatusBox, vbNewLine & "An error occured while trying to resolve IP Address to hostname. Address : " & CurrentHostIP.ToString, False)
                End Try



                'Check if a cancelation was initiated
                If ScanningSubnet = False Then
                    Exit Sub
                End If


                Try
                    Dim DnsIp As New Ipinfo
                    Dim MacaddDNS As String = ""
                    Try
                        MacaddDNS = DnsIp.GetMAC(CurrentHostIP)

                    Catch ex As Exception

                    End Try
                    MacAdd = MacaddDNS


                    Application.DoEvents()

                Catch ex As Exception

                    'Check if a cancelation was initiated
                    If ScanningSubnet = False Then
                        Exit Sub
                    End If

                    appendtext(txtStatusBox, vbNewLine & "An error occured while trying to resolve Mac Address. Address : " & CurrentHostIP.ToString, False)
                End Try


                'Check if a cancelation was initiated
                If ScanningSubnet = False Then
                    Exit Sub
                End If

                'Here you will attempt to add or update the grid

                Add_Update_Grid(CurrentHostIP, MacAdd, HostName, mask)

                Application.DoEvents()

                'Check if a cancelation was initiated
                If ScanningSubnet = False Then
                    Exit Sub
                End If

                'Refresh the BasicAccount Table 
                'We do not want to unless we make some sort of additions to the DB, otherwise very unnecessary resource usage
                Me.BasicTableAdapter.Fill(Me.NR4DataSet1.Basic)
            Next
        End If

        ScanningSubnet = False
        setcontroltext(btnScanSubnet, "Scan Subnet")

    End Sub
#End Region

#Region " Button Click Add Button to add to Datbase "
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            'Adds to the grid if a valid address is selected
            If isValidMAC(txtMAC.Text.ToString) = -1 Then
                MessageBox.Show("The mac address appears to be invalid. Please verify the mac address and try again.", "Invalid MAC Address", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                addrowAA()
            End If


        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
#End Region

#Region " Valodate Address Regular Expression "
    ''' <summary>
    ''' Accepts six two-digit hex pairs joined all by colons or all by hyphens, as in
    ''' 00:1A:2B:3C:4D:5E or 00-1A-2B-3C-4D-5E. Mixed separators fail, and so do bare digits such as
    ''' 001A2B3C4D5E. Returns 1 on a match and -1 otherwise, not a Boolean.
    ''' </summary>
    Public Function isValidMAC(ByVal MacAdd As String) As Integer
        Dim RegExMac As String
        RegExMac = "^(?:(?'1'[0-9a-fA-F]{2})(?:\:)(?'2'[0-9a-fA-F]{2})(?:\:)(?'3'[0-9a-fA-F]{2})(?:\:)(?'4'[0-9a-fA-F]{2})(?:\:)(?'5'[0-9a-fA-F]{2})(?:\:)(?'6'[0-9a-fA-F]{2}))$|^(?:(?'1'[0-9a-fA-F]{2})(?:\-)(?'2'[0-9a-fA-F]{2})(?:\-)(?'3'[0-9a-fA-F]{2})(?:\-)(?'4'[0-9a-fA-F]{2})(?:\-)(?'5'[0-9a-fA-F]{2})(?:\-)(?'6'[0-9a-fA-F]{2}))$"
        Dim regexIPv4 As New Regex(RegExMac)
        If regexIPv4.IsMatch(MacAdd, 0) = True Then
            Return 1
        Else
            Return -1
        End If
    End Function
#End Region

End Class
