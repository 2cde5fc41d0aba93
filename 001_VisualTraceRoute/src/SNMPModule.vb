' Resolves which stored credential set applies to a device address and loads it into an SNMP
' manager component. It also provides matching lookups for scripted-telnet logins and for reading
' or saving the default set. Every lookup first reloads SNMPCredForm.UltraGrid22 with
' FillTableAdapter, then scans its rows, matching an address against the comma-separated
' AssociatedIPAdress column. Results are grid row indexes, with -1 meaning none. SetSNMP chains
' the lookups: the associated row, then the default named in DefaultSNMPSettings.xml under
' SettingsPath, then version, host, and either a community string or v3 keys. sqlDoCommand stands
' apart and returns raw query rows from the SQLite database.
Imports System.Data.SQLite
Imports nsoftware.IPWorksSSNMP

Module SNMPModule
    ''' <summary>
    ''' Result of GetTelnetUsername_Password; when no telnet row lists the address, Found is False,
    ''' Username and Password are empty and SNMPCredRow is -1.
    ''' </summary>
    Public Structure TelnetCred
        Dim Found As Boolean
        Dim IPAdd As String
        Dim Username As String
        Dim Password As String
        Dim SNMPCredRow As Integer

    End Structure
    ''' <summary>
    '''  Sets up a snmp Manager control with the SNMP credentials associated to the ip address, or the default credentials
    ''' </summary>
    ''' <param name="SNMPManager">the SNMPManager in which to apply the credentials (control)</param>
    ''' <param name="Ipadd">IP address to apply settings for</param>
    ''' <remarks></remarks>
    Sub SetSNMP(ByVal SNMPManager As Snmpmgr, ByVal Ipadd As String)
        Try
            ' Trimmed so stray spaces around the input don't defeat the exact, case-folded
            ' comparison with list entries; the trimmed value is also what becomes RemoteHost.
            Ipadd = Trim(Ipadd)
            LoggingForm.LogData("Determining is " & Ipadd.ToString & " has associated credential set")
            ' The first row listing this address wins; a telnet row found so falls back to the default.
            Dim CredRowIndex = GetSNMPcredRowIndex(Ipadd)
            ' Because the search stops at the first row of any type, a telnet row listed before an
            ' SNMP row for the same address hides that SNMP row, unlike getassocCredential, which
            ' skips telnet rows while searching.
            If CredRowIndex <> -1 Then
                Select Case CType(SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Type").Value, String)
                    Case "SNMP v1&2 (Community String)", "SNMP Version 3"
                    Case Else
                        CredRowIndex = -1
                End Select
            End If
            'If no associated credentials was found then load the default
            If CredRowIndex = -1 Then
                LoggingForm.LogData(Ipadd.ToString & " doesn not have an associated credential set, Loading Default")
                CredRowIndex = GetDefaultSNMPCredRowIndex()
            End If
            'If now credential row index is could still be resolved throw exception
            If CredRowIndex = -1 Then
                LoggingForm.LogData("Unable to resolve Credential Information")
                ' The exception lands in this method's own Catch, so the caller sees no error and
                ' the manager keeps whatever settings it already had, since nothing has been
                ' assigned yet.
                Throw New ApplicationException("Unable to resolve Credential Information")
            End If
            'configure ipv4 ipv6
            If detectIPversion(Ipadd) = AddressType.IPv6 Then
                SNMPManager.Config("UseIPv6=True")
            Else
                SNMPManager.Config("UseIPv6=False")
            End If
            ' Reloads the grid again; CredRowIndex was computed against the earlier load and is
            ' taken to still name the same row.
            SNMPCredForm.FillTableAdapter()
            LoggingForm.LogData("Configuring SNMP settings for " & Ipadd.ToString)
            'Determine what type of credential type it is and get the version if snmp v3 selected
            Dim SNMPv1or2Version As Integer
            ' A v1&2 set is always sent as v2c, so agents that speak only v1 still receive v2c
            ' requests.
            Select Case CType(SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Type").Value, String)
                Case "SNMP v1&2 (Community String)"
                    SNMPv1or2Version = SnmpmgrSNMPVersions.snmpverV2c
                    LoggingForm.LogData("Using Community String : " & Ipadd.ToString)
                Case "SNMP Version 3"
                    SNMPv1or2Version = SnmpmgrSNMPVersions.snmpverV3
                    LoggingForm.LogData("Using Versions 3 : " & Ipadd.ToString)


            End Select
            'Configure the version incase its 1+2 or v3
            SNMPManager.SNMPVersion = CType(SNMPv1or2Version, SnmpmgrSNMPVersions)
            ' A RemoteHost failure is logged and configuration carries on, so credentials are
            ' still applied to the manager.
            Try
                SNMPManager.RemoteHost = Ipadd
            Catch ex As Exception
                WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)

            End Try


            'If snmp version is 3 configure the username and password and do disconver operation
            If SNMPManager.SNMPVersion = SnmpmgrSNMPVersions.snmpverV3 Then
                LoggingForm.LogData("Configuring SNMP Version 3 Credential information : " & Ipadd.ToString)
                SNMPManager.User = CType(SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Username").Value, String)
                LoggingForm.LogData("Configuring Authentication Type : " & Ipadd.ToString)
                SNMPManager.AuthenticationPassword = CType(SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Authentication key").Value, String)
                LoggingForm.LogData("Configuring Encryption Type : " & Ipadd.ToString)
                SNMPManager.EncryptionPassword = CType(SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Encryption key").Value, String)
                snmpcont(SNMPManager, CredRowIndex)
                SNMPManager.Discover()
            End If
            'if its not v3 then configure the community string
            If SNMPManager.SNMPVersion <> SnmpmgrSNMPVersions.snmpverV3 Then
                LoggingForm.LogData("Configuring Community String : " & Ipadd.ToString)
                SNMPManager.Community = CType(SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Credential").Value, String)
            End If


        Catch ex As Exception
            WriteToErrorLog(ex, True)

        End Try
    End Sub
    ''Wrapper for setsnmp function that only takes ip address in as input
    ''Used as compablity function so changes dont have to be made to calling code
    Sub SetSNMP(ByVal SNMPManager As Snmpmgr, ByVal Ipadd As String, ByVal CredRowIndex As Integer)
        ' CredRowIndex is not consulted; the row is always resolved again from the address.
        SetSNMP(SNMPManager, Ipadd)
    End Sub
    Sub SetSNMP(ByVal SNMPManager As Snmpmgr, ByVal Ipadd As String, ByVal CredentialSetname As String, ByVal PlaceHolder As String)
        ' CredentialSetname and PlaceHolder are ignored the same way; the set comes from the
        ' address or from the default.
        SetSNMP(SNMPManager, Ipadd)
        Return


    End Sub
    ''' <summary>
    ''' Applies the v3 protocols of grid row CredRowIndex to the manager. The authentication
    ''' protocol changes only when the authentication key is non-empty and the type is exactly "MD5"
    ''' or "SHA1"; any other type leaves the manager's current protocol. An empty encryption key
    ''' leaves the existing encryption password, but the algorithm is set in every case.
    ''' </summary>
    Sub snmpcont(ByVal SNMPManager As Snmpmgr, ByVal CredRowIndex As Integer)

        If SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Authentication key").Value <> "" Then
            If SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Authentication type").Value = "MD5" Then
                SNMPManager.AuthenticationProtocol = SnmpmgrAuthenticationProtocols.authpHMACMD596
                SNMPManager.AuthenticationPassword = CType(SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Authentication key").Value, String)
            ElseIf SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Authentication type").Value = "SHA1" Then
                SNMPManager.AuthenticationProtocol = SnmpmgrAuthenticationProtocols.authpHMACSHA96
                SNMPManager.AuthenticationPassword = CType(SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Authentication key").Value, String)
            End If

        End If
        If SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Encryption key").Value <> "" Then
            SNMPManager.EncryptionPassword = CType(SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Encryption key").Value, String)
        End If
        ' The privacy protocol the set names: AES, else DES.
        SNMPManager.EncryptionAlgorithm = If(SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Encryption type").Value.ToString = "AES - 128 bit", SnmpmgrEncryptionAlgorithms.encraAES, SnmpmgrEncryptionAlgorithms.encraDES)

    End Sub
    ''' <summary>
    ''' Runs sqlcmd against the database in My.Settings.ConnectionString and returns one ArrayList
    ''' per result row, each holding that row's column values in column order; a query with no rows
    ''' gives an empty list. Returning from inside the nested Using blocks still disposes the
    ''' reader, the command and the connection.
    ''' </summary>
    Function sqlDoCommand(ByVal sqlcmd As String) As ArrayList

        Using sqlcon As New SQLiteConnection()
        sqlcon.ConnectionString = My.Settings.ConnectionString
        sqlcon.Open()
        Using sqlcomm As SQLiteCommand = sqlcon.CreateCommand
        sqlcomm.CommandText = sqlcmd
        Using sqlreader As SQLiteDataReader = sqlcomm.ExecuteReader


        Dim Return_Table As New ArrayList
        'gets all the data that was returned from the data query 
        While sqlreader.Read
            Dim tmprow As New ArrayList 'each instance represents data from one ROW
            For rowcounter = 0 To sqlreader.FieldCount - 1
                ' Values are stored as the reader returns them, so NULL columns arrive as
                ' DBNull.Value, not Nothing.
                tmprow.Add((sqlreader.Item(rowcounter)))
            Next
            'returns all the information from the one row
            Return_Table.Add(tmprow)
        End While
        Return Return_Table
        End Using
        End Using
        End Using
    End Function

    ''' <summary>
    ''' Returns the index of the first grid row, of any type, whose AssociatedIPAdress list contains
    ''' IPaddress ignoring case, or -1 if none does.
    ''' </summary>
    Function GetSNMPcredRowIndex(ByVal IPaddress As String) As Integer
        SNMPCredForm.FillTableAdapter()
        Dim rowindex = -1
        ' Guards the empty address, which would otherwise match any row with an empty list, since
        ' splitting an empty string yields one empty entry.
        If IPaddress = "" Then Return rowindex
        For i = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1
            Dim AssociatedIPArray As String = SNMPCredForm.UltraGrid22.Rows(i).Cells("AssociatedIPAdress").Value.ToString

            Dim ipa = Split(AssociatedIPArray, ",")
            For l = 0 To ipa.Length - 1
                If LCase(ipa(l).ToString) = LCase(IPaddress) Then

                    rowindex = i
                    Return rowindex

                End If
            Next
        Next
        Return rowindex
    End Function

    ''' <summary>
    ''' Finds the row whose Credential column equals the stored default name. The loop has no early
    ''' exit, so with duplicate names the last matching row wins; -1 comes back when nothing matches
    ''' or any step throws.
    ''' </summary>
    Function GetDefaultSNMPCredRowIndex() As Integer
        Dim rowindex As Integer = -1
        Try
            ' Must run first so SettingsPath is set before the settings file path is built from
            ' it.
            Main_AppPath()
            Dim savesettings = New INI(SettingsPath & "\GlobalSettings\" + "DefaultSNMPSettings.xml")
            ' Reads the same DefaultSNMP/SNMP keys that SaveDefaultSNMP writes.
            Dim DefaultCredName As String = CType(savesettings.GetSettings("DefaultSNMP", "SNMP", "public", GetType(String)), String)
            SNMPCredForm.FillTableAdapter()
            For i = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1
                If SNMPCredForm.UltraGrid22.Rows(i).Cells("Credential").Value = DefaultCredName Then rowindex = i
            Next
            Return rowindex
        Catch ex As Exception
            Return rowindex
        End Try

    End Function
    ''' <summary>
    ''' Only scripted-telnet rows are considered; the first one listing IPAdd supplies the username
    ''' and, from its encryption key column, the password.
    ''' </summary>
    Function GetTelnetUsername_Password(ByVal IPAdd As String) As TelnetCred
        Dim TelnetCredential As New TelnetCred
        TelnetCredential.Found = False
        TelnetCredential.IPAdd = IPAdd
        TelnetCredential.Username = ""
        TelnetCredential.SNMPCredRow = -1
        TelnetCredential.Password = ""
        SNMPCredForm.FillTableAdapter()
        For i = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1
            If SNMPCredForm.UltraGrid22.Rows(i).Cells("Type").Value = "Scripted Telnet (For Cisco devices only)" Then
                Dim AssociatedIPArray As String = SNMPCredForm.UltraGrid22.Rows(i).Cells("AssociatedIPAdress").Value.ToString

                Dim ipa = Split(AssociatedIPArray, ",")
                For l = 0 To ipa.Length - 1
                    If LCase(ipa(l).ToString) = LCase(IPAdd) Then
                        TelnetCredential.Password = SNMPCredForm.UltraGrid22.Rows(i).Cells("encryption key").Value.ToString
                        TelnetCredential.Username = SNMPCredForm.UltraGrid22.Rows(i).Cells("Username").Value.ToString
                        TelnetCredential.SNMPCredRow = i
                        TelnetCredential.Found = True
                        Return TelnetCredential

                    End If

                Next

            End If
        Next
        Return TelnetCredential
    End Function
End Module

''' <summary>
''' Reads and writes the stored default credential name, and finds the non-telnet set associated
''' with an address, returning its name and type along with the grid row index.
''' </summary>
Module SNMPLoadSaveModule
    ''' <summary>
    ''' When the default name matches no row, Rowindex stays -1 and both strings stay empty.
    ''' </summary>
    Public Structure loadsnmpinfo
        Dim Rowindex As Integer
        Dim CredentialName As String
        Dim ztype As String
    End Structure
    Structure AssociatedCred
        Dim Found As Boolean
        Dim Rowindex As Integer
        Dim CredentialName As String
        Dim ztype As String

    End Structure
    ''' <summary>
    ''' Works like GetDefaultSNMPCredRowIndex but also returns the name and type; duplicate names
    ''' resolve to the last matching row, and any exception returns the unmatched values set above.
    ''' </summary>
    Function LoadDefaultSNMP() As loadsnmpinfo
        Dim stuct As loadsnmpinfo
        stuct.Rowindex = -1
        stuct.CredentialName = ""
        stuct.ztype = ""
        Try
            Main_AppPath()
            SNMPCredForm.FillTableAdapter()
            Dim savesettings = New INI(SettingsPath & "\GlobalSettings\" + "DefaultSNMPSettings.xml")
            Dim DefaultCredName As String = CType(savesettings.GetSettings("DefaultSNMP", "SNMP", "public", GetType(String)), String)
            Dim Rowindex = 0
            SNMPCredForm.FillTableAdapter()
            For i = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1
                If SNMPCredForm.UltraGrid22.Rows(i).Cells("Credential").Value = DefaultCredName Then
                    stuct.Rowindex = i
                    stuct.CredentialName = DefaultCredName
                    stuct.ztype = SNMPCredForm.UltraGrid22.Rows(i).Cells("Type").Value.ToString
                End If
            Next
            Return stuct
        Catch ex As Exception
            Return stuct
        End Try
    End Function
    ''' <summary>
    ''' Stores the name under the keys the default lookups read; an empty name is ignored and errors
    ''' are discarded.
    ''' </summary>
    Sub SaveDefaultSNMP(ByVal SNMPcredName As String)
        Try
            Main_AppPath()
            If SNMPcredName.ToString = "" Then Exit Sub
            Dim savesettings = New INI(SettingsPath & "\GlobalSettings\" + "DefaultSNMPSettings.xml")
            savesettings.WriteSettings("DefaultSNMP", "SNMP", SNMPcredName, GetType(String))
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Uses the same address match as GetSNMPcredRowIndex, but telnet rows are skipped, so the
    ''' first SNMP-type row listing the address is returned even when a telnet row lists it earlier.
    ''' When nothing matches, Found is False, Rowindex is -1 and ztype stays Nothing.
    ''' </summary>
    Function getassocCredential(ByVal IPAddress As String) As AssociatedCred
        SNMPCredForm.FillTableAdapter()
        Dim ac As New AssociatedCred
        ac.Rowindex = -1
        ac.CredentialName = ""
        ac.Found = False

        ' An empty address returns the not-found result before the scan, because it would
        ' otherwise match rows whose list is empty.
        If IPAddress = "" Then Return ac
        For i = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1
            If SNMPCredForm.UltraGrid22.Rows(i).Cells("Type").Value <> "Scripted Telnet (For Cisco devices only)" Then
                Dim AssociatedIPArray As String = SNMPCredForm.UltraGrid22.Rows(i).Cells("AssociatedIPAdress").Value.ToString
                Dim ipa = Split(AssociatedIPArray, ",")
                For l = 0 To ipa.Length - 1
                    If LCase(ipa(l).ToString) = LCase(IPAddress) Then
                        ac.Found = True
                        ac.CredentialName = SNMPCredForm.UltraGrid22.Rows(i).Cells("Credential").Value.ToString
                        ac.ztype = SNMPCredForm.UltraGrid22.Rows(i).Cells("Type").Value.ToString
                        ac.Rowindex = i
                        Return ac
                    End If
                Next
            End If
        Next

        Return ac
    End Function

End Module
