Imports nsoftware.IPWorksSSNMP


Module SNMPModule
    ''' <summary>
    ''' Uses the row tied to the address, else the default row. Every exception, including the one
    ''' thrown when neither resolves, is logged by the outer Catch and not rethrown, so callers get
    ''' no failure signal.
    ''' </summary>
    Public Sub SetSNMP(ByVal SNMPManager As Snmpmgr, ByVal Ipadd As String)
        Dim ICred As Integer
        Dim icredtyper As Integer
        Try
            Ipadd = Trim(Ipadd)
            'Logging
            LoggingForm.LogData("Determining is " + Ipadd.ToString + " has associated credential set")
            ' Unlike getassocCredential, this search does not skip Scripted Telnet rows; such a row falls back to the default.
            ICred = GetSNMPcredRowIndex(Ipadd)
            If ICred <> -1 Then
                Select Case CStr(SNMPCredForm.UltraGrid22.Rows(ICred).Cells("Type").Value)
                    Case "SNMP v1&2 (Community String)", "SNMP Version 3"
                    Case Else
                        ICred = -1
                End Select
            End If

            If ICred = -1 Then 'Address doesn't have an associated credential set, us default
                'Logging
                LoggingForm.LogData(Ipadd.ToString + " doesn not have an associated credential set, Loading Default")
                ICred = GetDefaultSNMPCredRowIndex()
            End If

            If ICred = -1 Then ' Unable to resolve Credential information
                'Logging
                LoggingForm.LogData("Unable to resolve Credential Information")
                Throw New ApplicationException("Unable to resolve Credential Information")
            End If

            ' An IPv6 address switches the manager to IPv6. Every other result uses IPv4.
            If detectIPversion(Ipadd) = AddressType.IPv6 Then
                SNMPManager.Config("UseIPv6=True")
            Else
                SNMPManager.Config("UseIPv6=False")
            End If


            ' ICred is a row position found before this refill, so it is valid only while the
            ' refilled grid keeps the same row order.
            SNMPCredForm.FillTableAdapter()
            ' at this point I should have a valid credential
            'Logging
            LoggingForm.LogData("Configuring SNMP settings for " + Ipadd.ToString)

            Dim [ctype] As String = SNMPCredForm.UltraGrid22.Rows(ICred).Cells("Type").Value 'grab the credential type from credential form
            ' Any other type string leaves icredtyper at 0, and that value is still assigned to
            ' SNMPVersion below.
            Select Case [ctype]
                Case "SNMP v1&2 (Community String)"  ' Looks like we are using SNMP vers 1/2 alternative type name
                    icredtyper = SnmpmgrSNMPVersions.snmpverV2c  '
                    'Logging
                    LoggingForm.LogData("Using Community String : " + Ipadd.ToString)
                Case "SNMP Version 3" ' Looks like we are using version 3
                    icredtyper = SnmpmgrSNMPVersions.snmpverV3 ' V3 code
                    'Logging
                    LoggingForm.LogData("Using Versions 3 : " + Ipadd.ToString)
            End Select
            SNMPManager.SNMPVersion = icredtyper
            ' Logging
            ' global exception handler to catch odd null error
            Try
                ' A failure here is logged but configuration continues.
                SNMPManager.RemoteHost = Ipadd
            Catch ex As Exception
                Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            End Try

            ' The user and keys are set before Discover, and snmpcont runs first so the
            ' authentication protocol is also in place.
            If SNMPManager.SNMPVersion = SnmpmgrSNMPVersions.snmpverV3 Then
                'Logging
                LoggingForm.LogData("Configuring SNMP Version 3 Credential information : " + Ipadd.ToString)
                SNMPManager.User = SNMPCredForm.UltraGrid22.Rows(ICred).Cells("Username").Value
                'Logging
                LoggingForm.LogData("Configuring Authentication Type : " + Ipadd.ToString)
                SNMPManager.AuthenticationPassword = SNMPCredForm.UltraGrid22.Rows(ICred).Cells("Authentication key").Value
                'logging
                LoggingForm.LogData("Configuring Encryption Type : " + Ipadd.ToString)
                SNMPManager.EncryptionPassword = SNMPCredForm.UltraGrid22.Rows(ICred).Cells("Encryption key").Value
                snmpcont(SNMPManager, ICred)
                SNMPManager.Discover()
            End If


            ' Every non-v3 version, including the 0 from an unknown type, takes the Credential
            ' column, the credential's name, as the community string.
            If SNMPManager.SNMPVersion <> SnmpmgrSNMPVersions.snmpverV3 Then
                'Logging
                LoggingForm.LogData("Configuring Community String : " + Ipadd.ToString)
                SNMPManager.Community = SNMPCredForm.UltraGrid22.Rows(ICred).Cells("Credential").Value ' Set Community String
            End If


        Catch ex As Exception
            Errors.WriteToErrorLog(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' CredRowIndex is ignored. The row is always resolved from the address.
    ''' </summary>
    Public Sub SetSNMP(ByVal SNMPManager As Snmpmgr, ByVal Ipadd As String, ByVal CredRowIndex As Integer)
        SetSNMP(SNMPManager, Ipadd)
    End Sub

    ''' <summary>
    ''' CredentialSetname and PlaceHolder are ignored. The row is always resolved from the address.
    ''' </summary>
    Public Sub SetSNMP(ByVal SNMPManager As Snmpmgr, ByVal Ipadd As String, ByVal CredentialSetname As String, ByVal PlaceHolder As String)
        SetSNMP(SNMPManager, Ipadd)
    End Sub


    ''' <summary>
    ''' The authentication protocol changes only for a non-empty key whose type is exactly "MD5" or
    ''' "SHA1". Any other type leaves the protocol as it was. Empty keys leave the manager's
    ''' passwords untouched. "AES - 128 bit" chooses AES privacy, any other type DES.
    ''' </summary>
    Public Sub snmpcont(ByVal SNMPManager As Snmpmgr, ByVal CredRowIndex As Integer)
        ' add the parsing in to determine if md5 or sha1
        If SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Authentication key").Value <> "" Then
            If SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Authentication type").Value = "MD5" Then
                SNMPManager.AuthenticationProtocol = SnmpmgrAuthenticationProtocols.authpHMACMD596
                SNMPManager.AuthenticationPassword = SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Authentication key").Value
            ElseIf SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Authentication type").Value = "SHA1" Then
                SNMPManager.AuthenticationProtocol = SnmpmgrAuthenticationProtocols.authpHMACSHA96
                SNMPManager.AuthenticationPassword = SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Authentication key").Value
            End If
        End If
        If SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Encryption key").Value <> "" Then
            SNMPManager.EncryptionPassword = SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Encryption key").Value
        End If
        SNMPManager.EncryptionAlgorithm = If(SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Encryption type").Value.ToString = "AES - 128 bit", SnmpmgrEncryptionAlgorithms.encraAES, SnmpmgrEncryptionAlgorithms.encraDES)
    End Sub

    ''' <summary>
    ''' Each result row becomes an ArrayList of its column values in field order. A query with no
    ''' rows returns an empty list.
    ''' </summary>
    Public Function sqlDoCommand(ByVal sqlcmd As String) As ArrayList
        Using myConnection As New Data.SQLite.SQLiteConnection
        myConnection.ConnectionString = My.Settings.ConnectionString
        myConnection.Open()
        Using oSqlCmd As Data.SQLite.SQLiteCommand = myConnection.CreateCommand
        With oSqlCmd
            .CommandText = sqlcmd
        End With
        Using myData As Data.SQLite.SQLiteDataReader = oSqlCmd.ExecuteReader(Data.CommandBehavior.Default)

        Dim alRows As New ArrayList
        Dim i As Integer
        Dim alCols As ArrayList
        While myData.Read
            alCols = New ArrayList
            For i = 0 To myData.FieldCount - 1
                alCols.Add(myData.Item(i))
            Next
            alRows.Add(alCols)
        End While
        Return alRows
        End Using
        End Using
        End Using
    End Function
    ''' <summary>
    ''' Returns the first row whose comma-separated AssociatedIPAdress list holds the address,
    ''' compared case-insensitively and without trimming. Returns -1 for a blank address or no
    ''' match.
    ''' </summary>
    Public Function GetSNMPcredRowIndex(ByVal IPaddress As String) As Integer
        SNMPCredForm.FillTableAdapter()
        Dim returner As Integer = -1 ' set to fail value

        ' validate that we are running ok
        If IPaddress = "" Then
            Return returner ' exit out if we were asked to look at a blank ip address
        End If

        ' Start Credential Search:
        For Rowvar = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1 Step 1
            ' For each row of credential, test to see if it has a certain credential set

            Dim ipgrabbed As String = SNMPCredForm.UltraGrid22.Rows(Rowvar).Cells("AssociatedIPAdress").Value.ToString()
            Dim ipstringarray As Array = Split(ipgrabbed, ",")

            ' Split the grabbed string, looking for individual IP addresses that match the provided address
            For ipiterator = 0 To ipstringarray.Length - 1 Step 1
                If LCase(ipstringarray(ipiterator).ToString()) = LCase(IPaddress) Then
                    returner = Rowvar
                    Return returner ' return the triggered row value
                End If
            Next
        Next

        Return returner
        ' end credential search
    End Function

    Public Function GetDefaultSNMPCredRowIndex() As Integer
        Dim returner As Integer = -1 'set it to unfound value
        Try
            UserAppData.Main_AppPath()


            Dim settingscontrol As INI
            settingscontrol = New INI(UserAppData.SettingsPath + "\GlobalSettings\DefaultSNMPSettings.xml")

            Dim defaultsnmpset As String
            defaultsnmpset = settingscontrol.GetSettings("DefaultSNMP", "SNMP", "public", GetType(String))
            SNMPCredForm.FillTableAdapter()
            For rowvar = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1 Step 1
                ' No Exit For, so duplicate names resolve to the last matching row. Any exception
                ' returns -1.
                If SNMPCredForm.UltraGrid22.Rows(rowvar).Cells("Credential").Value = defaultsnmpset Then
                    returner = rowvar
                End If
            Next

            Return returner
        Catch ex As Exception
            Return returner
        End Try
    End Function

    Public Structure TelnetCred
        Dim Found As Boolean
        Dim IPAdd As String
        Dim Username As String
        Dim Password As String
        Dim SNMPCredRow As Integer
    End Structure
    ''' <summary>
    ''' Only Scripted Telnet rows are searched, and the first one listing the address wins. On a
    ''' miss, Found is False, SNMPCredRow is -1 and the strings are empty, with IPAdd echoed back.
    ''' </summary>
    Public Function GetTelnetUsername_Password(ByVal IPAdd As String) As TelnetCred
        Dim returner As TelnetCred
        returner.Found = False
        returner.IPAdd = IPAdd
        returner.Username = ""
        returner.SNMPCredRow = -1
        returner.Password = ""
        SNMPCredForm.FillTableAdapter()
        For Rowvar = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1 Step 1
            'Check if credential is for ssh
            If SNMPCredForm.UltraGrid22.Rows(Rowvar).Cells("Type").Value = "Scripted Telnet (For Cisco devices only)" Then
                'Credential Set is Ssh then look for a connection to these settings , compare ipaddress against associated ipaddress
                Dim ipgrabbed As String = SNMPCredForm.UltraGrid22.Rows(Rowvar).Cells("AssociatedIPAdress").Value.ToString()
                Dim ipstringarray As Array = Split(ipgrabbed, ",")
                For ipiterator = 0 To ipstringarray.Length - 1 Step 1
                    If LCase(ipstringarray(ipiterator).ToString()) = LCase(IPAdd) Then
                        ' For telnet rows the password is read from the encryption key column.
                        returner.Password = SNMPCredForm.UltraGrid22.Rows(Rowvar).Cells("encryption key").Value.ToString()
                        returner.Username = SNMPCredForm.UltraGrid22.Rows(Rowvar).Cells("Username").Value.ToString()
                        returner.SNMPCredRow = Rowvar
                        returner.Found = True
                        Return returner
                    End If
                Next
            End If
        Next
        Return returner
    End Function
End Module
