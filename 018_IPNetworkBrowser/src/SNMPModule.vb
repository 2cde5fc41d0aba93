' Configures an IPWorks SNMP manager for one target address from the credential rows in
' SNMPCredForm's grid, and provides the lookups behind it: by associated address, by the default
' name in DefaultSNMPSettings.xml, and by address for scripted telnet rows. SetSNMP takes the
' address-bound row when it is an SNMP v1/2 or v3 type and otherwise uses the default row. It then
' sets the IP version, SNMP version and remote host, followed by either the v3 user and keys
' (through snmpcont) or the community string. Every lookup refills the grid first so it reads the
' current rows, and sqlDoCommand separately runs SQL text against the SQLite database.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.Data.SQLite
Imports IPN_ManagerProjectFileClass

Module SNMPModule
    ''' <summary>
    ''' Result of GetTelnetUsername_Password: Found is False and SNMPCredRow is -1 when no scripted
    ''' telnet row lists the address.
    ''' </summary>
    Public Structure TelnetCred
        Dim Found As Boolean
        Dim IPAdd As String
        Dim Username As String
        Dim Password As String
        Dim SNMPCredRow As Integer
    End Structure

    Public Sub SetSNMP(ByVal SNMPManager As nsoftware.IPWorksSSNMP.Snmpmgr, ByVal Ipadd As String)

        Dim SelectedRow As Integer
        Dim CredentialtoSet As Integer

        Try
            ' The address is trimmed before lookup because grid entries are compared exactly,
            ' apart from letter case.
            Ipadd = Trim(Ipadd)
            LoggingForm.LogData("Determining is " & Ipadd.ToString & " has associated credential set")
            SelectedRow = GetSNMPcredRowIndex(Ipadd)
            ' A row tied to the address but holding another type, such as scripted telnet, is
            ' discarded here so that the default credential is used instead.
            If SelectedRow <> -1 Then
                Select Case CStr(SNMPCredForm.UltraGrid22.Rows(SelectedRow).Cells("Type").Value)
                    Case "SNMP v1&2 (Community String)", "SNMP Version 3"
                    Case Else
                        SelectedRow = -1
                End Select
            End If
            'check for valid credentials
            If SelectedRow = -1 Then
                LoggingForm.LogData(Ipadd.ToString & " doesn not have an associated credential set, Loading Default")
                SelectedRow = GetDefaultSNMPCredRowIndex()
            End If
            ' With neither an address match nor a default, the exception goes to the outer Catch,
            ' which logs it and leaves the manager's settings as they were.
            If SelectedRow = -1 Then
                LoggingForm.LogData("Unable to resolve Credential Information")
                Throw New ApplicationException("Unable to resolve Credential Information")
            End If

            ' Both branches set UseIPv6 so that a value left from an earlier target on the same
            ' manager does not carry over.
            If mainModule.detectIPversion(Ipadd) = mainModule.AddressType.IPv6 Then
                SNMPManager.Config("UseIPv6=True")
            Else
                SNMPManager.Config("UseIPv6=False")
            End If

            SNMPCredForm.FillTableAdapter()

            LoggingForm.LogData("Configuring SNMP settings for " & Ipadd.ToString)
            'get credentials
            Select Case CStr(SNMPCredForm.UltraGrid22.Rows(SelectedRow).Cells("Type").Value)
                Case "SNMP v1&2 (Community String)"
                    CredentialtoSet = 2
                    LoggingForm.LogData("Using Community String : " & Ipadd.ToString)
                Case "SNMP Version 3"
                    CredentialtoSet = 3
                    LoggingForm.LogData("Using Versions 3 : " & Ipadd.ToString)
                    'Use snmp v3
            End Select
            SNMPManager.SNMPVersion = CredentialtoSet
            ' A failure when setting RemoteHost is logged, but the credential setup that follows
            ' still runs.
            Try
                SNMPManager.RemoteHost = Ipadd
            Catch exc As Exception
                WriteToErrorLog(exc.Message, exc.StackTrace, exc.Source, True)
            End Try

            If SNMPManager.SNMPVersion = nsoftware.IPWorksSSNMP.SnmpmgrSNMPVersions.snmpverV3 Then
                LoggingForm.LogData("Configuring SNMP Version 3 Credential information : " & Ipadd.ToString)
                SNMPManager.User = CStr(SNMPCredForm.UltraGrid22.Rows(SelectedRow).Cells("Username").Value)
                LoggingForm.LogData("Configuring Authentication Type : " & Ipadd.ToString)
                SNMPManager.AuthenticationPassword = CStr(SNMPCredForm.UltraGrid22.Rows(SelectedRow).Cells("Authentication key").Value)
                LoggingForm.LogData("Configuring Encryption Type : " & Ipadd.ToString)
                SNMPManager.EncryptionPassword = CStr(SNMPCredForm.UltraGrid22.Rows(SelectedRow).Cells("Encryption key").Value)

                'sets authentication type and keys based on the credential info.
                snmpcont(SNMPManager, SelectedRow)

                ' Discover runs only for v3, after the user and keys are set, so that the
                ' component can learn the agent's engine details that v3 authentication relies on.
                SNMPManager.Discover()
            End If

            If SNMPManager.SNMPVersion <> nsoftware.IPWorksSSNMP.SnmpmgrSNMPVersions.snmpverV3 Then
                LoggingForm.LogData("Configuring Community String : " & Ipadd.ToString)
                ' For v1/2 rows, the Credential column (the credential's display name) is used as
                ' the community string.
                SNMPManager.Community = CStr(SNMPCredForm.UltraGrid22.Rows(SelectedRow).Cells("Credential").Value)

            End If
        Catch ex As Exception
            WriteToErrorLog(ex, True)
        End Try

    End Sub
    'functions to check for credential existance and row index fetch
    Public Sub SetSNMP(ByVal SNMPManager As nsoftware.IPWorksSSNMP.Snmpmgr, ByVal Ipadd As String, ByVal CredRowIndex As Integer)
        SetSNMP(SNMPManager, Ipadd)
    End Sub

    Public Sub SetSNMP(ByVal SNMPManager As nsoftware.IPWorksSSNMP.Snmpmgr, ByVal Ipadd As String, ByVal CredentialSetname As String, ByVal PlaceHolder As String)
        SetSNMP(SNMPManager, Ipadd)
    End Sub


    ''' <summary>
    ''' Sets the v3 authentication protocol and key only when the row has a key and its type is MD5
    ''' or SHA1; any other type leaves the protocol unchanged. The encryption key is set only when
    ''' present, but the algorithm is always set: AES for "AES - 128 bit" and DES for anything else,
    ''' including an empty type.
    ''' </summary>
    Public Sub snmpcont(ByVal SNMPManager As nsoftware.IPWorksSSNMP.Snmpmgr, ByVal CredRowIndex As Integer)
        'set the authentication key
        If SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Authentication key").Value <> "" Then
            If SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Authentication type").Value = "MD5" Then
                SNMPManager.AuthenticationProtocol = nsoftware.IPWorksSSNMP.SnmpmgrAuthenticationProtocols.authpHMACMD596
                SNMPManager.AuthenticationPassword = CStr(SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Authentication key").Value)
            ElseIf SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Authentication type").Value = "SHA1" Then
                SNMPManager.AuthenticationProtocol = nsoftware.IPWorksSSNMP.SnmpmgrAuthenticationProtocols.authpHMACSHA96
                SNMPManager.AuthenticationPassword = CStr(SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Authentication key").Value)
            End If
        End If
        'set the encryption key
        If SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Encryption key").Value <> "" Then
            SNMPManager.EncryptionPassword = CStr(SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Encryption key").Value)
        End If
        SNMPManager.EncryptionAlgorithm = If(SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Encryption type").Value.ToString = "AES - 128 bit", nsoftware.IPWorksSSNMP.SnmpmgrEncryptionAlgorithms.encraAES, nsoftware.IPWorksSSNMP.SnmpmgrEncryptionAlgorithms.encraDES)
    End Sub

    ''' <summary>
    ''' Opens a new SQLite connection from My.Settings.ConnectionString on each call and runs sqlcmd
    ''' as given, without parameters. Each result row becomes an ArrayList of field values in column
    ''' order, and a query with no rows returns an empty list.
    ''' </summary>
    Public Function sqlDoCommand(ByVal sqlcmd As String) As ArrayList

        Using db_connection1 As New SQLiteConnection
        db_connection1.ConnectionString = My.Settings.ConnectionString

        db_connection1.Open()
        Using db_command1 As SQLiteCommand = db_connection1.CreateCommand()

        db_command1.CommandText = sqlcmd

        Using db_reader1 As SQLiteDataReader = db_command1.ExecuteReader()

        Dim QueryArrayList As New ArrayList()
        'Loop until all data has been read
        While db_reader1.Read

            Dim Temp As New ArrayList()

            ''Loop until all feilds have been read
            For k As Int32 = 0 To db_reader1.FieldCount - 1

                Temp.Add(db_reader1.Item(k))
            Next

            QueryArrayList.Add(Temp)
        End While
        ' Returning inside the Using blocks still disposes the reader, command and connection, in
        ' that order.
        Return QueryArrayList
        End Using
        End Using
        End Using
    End Function

    ''' <summary>
    ''' Returns the index of the first grid row of any credential type whose comma-separated
    ''' AssociatedIPAdress list holds the address, or -1 for a blank address or no match.
    ''' </summary>
    Public Function GetSNMPcredRowIndex(ByVal IPaddress As String) As Integer
        SNMPCredForm.FillTableAdapter()
        Dim SearchIParray As Array

        'for each row in creds grid look at each credential 
        Dim rowstr As String
        Dim Rowchecker As Integer = -1
        If IPaddress = "" Then Return Rowchecker

        For Row = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1
            rowstr = SNMPCredForm.UltraGrid22.Rows(Row).Cells("AssociatedIPAdress").Value.ToString
            SearchIParray = Split(rowstr, ",")
            For c = 0 To SearchIParray.Length - 1
                ' LCase makes the comparison ignore case, so IPv6 addresses written with upper- or
                ' lower-case hex digits still match.
                If LCase(SearchIParray(c).ToString) = LCase(IPaddress) Then
                    Rowchecker = Row
                    Return Rowchecker
                End If
            Next
        Next
        Return Rowchecker
    End Function

    ''' <summary>
    ''' Reads the default credential name from DefaultSNMPSettings.xml, falling back to "public",
    ''' and returns the row whose Credential equals it. The scan does not stop early, so if names
    ''' repeat, the last row wins. Any exception returns the value held at that point, which is -1
    ''' if no row had matched.
    ''' </summary>
    Public Function GetDefaultSNMPCredRowIndex() As Integer
        Dim Rowchecker As Integer = -1
        Dim SnmpCredName As String
        Dim inisettings As INI
        Try

            'LoadDefault SNMP credential
            Main_AppPath()

            inisettings = New INI(SettingsPath & "\GlobalSettings\DefaultSNMPSettings.xml")
            'load SNMP coll settings
            SnmpCredName = CStr(inisettings.GetSettings("DefaultSNMP", "SNMP", "public", GetType(System.String)))
            'Load defaults
            SNMPCredForm.FillTableAdapter()
            For J = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1
                If CStr(SNMPCredForm.UltraGrid22.Rows(J).Cells("Credential").Value) = SnmpCredName Then
                    Rowchecker = J
                End If
            Next
            Return Rowchecker
        Catch ex As Exception
            Return Rowchecker
        End Try
    End Function

    ''' <summary>
    ''' Finds the first scripted telnet row whose associated address list contains IPAdd, ignoring
    ''' case, and returns its username and password; other credential types are ignored.
    ''' </summary>
    Public Function GetTelnetUsername_Password(ByVal IPAdd As String) As TelnetCred
        GetTelnetUsername_Password = Nothing
        GetTelnetUsername_Password.Found = False
        GetTelnetUsername_Password.IPAdd = IPAdd
        GetTelnetUsername_Password.Username = ""
        GetTelnetUsername_Password.SNMPCredRow = -1
        GetTelnetUsername_Password.Password = ""

        SNMPCredForm.FillTableAdapter()
        Dim IPadds As String

        Dim SearchIParray As Array
        For i = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1
            If SNMPCredForm.UltraGrid22.Rows(i).Cells("Type").Value = "Scripted Telnet (For Cisco devices only)" Then
                'credtype scripted telnet

                'Load all IPAddreses for each rows.
                IPadds = SNMPCredForm.UltraGrid22.Rows(i).Cells("AssociatedIPAdress").Value.ToString
                SearchIParray = Split(IPadds, ",")
                For a = 0 To SearchIParray.Length - 1
                    If LCase(SearchIParray(a).ToString) = LCase(IPAdd) Then
                        'get Username
                        GetTelnetUsername_Password.Password = SNMPCredForm.UltraGrid22.Rows(i).Cells("encryption key").Value.ToString
                        GetTelnetUsername_Password.Username = SNMPCredForm.UltraGrid22.Rows(i).Cells("Username").Value.ToString
                        GetTelnetUsername_Password.SNMPCredRow = i
                        GetTelnetUsername_Password.Found = True
                        Return GetTelnetUsername_Password
                    End If
                Next
            End If
        Next
        'returns false as could not be found
        Return GetTelnetUsername_Password
    End Function
End Module
