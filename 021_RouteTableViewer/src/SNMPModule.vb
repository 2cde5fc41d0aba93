' Configures an IPWorks SNMP manager for one device from rows of the credential grid on
' SNMPCredForm, and looks up credentials by IP address for SNMP and scripted Telnet. SetSNMP finds
' a row with GetSNMPcredRowIndex and falls back to GetDefaultSNMPCredRowIndex. It then sets the
' IPv6 mode, version and remote host, and applies either version 3 keys through snmpcont or a
' community string. Each lookup reloads the grid with FillTableAdapter before it scans rows, and
' the row indexes passed between methods are positions in that grid. sqlDoCommand stands apart: it
' runs raw SQL against the SQLite database in the ConnectionString setting.
Imports nsoftware.IPWorksSSNMP
Module SNMPModule
    Public Sub SetSNMP(ByVal SNMPManager As Snmpmgr, ByVal Ipadd As String)
        Dim SNMPcredindex As Integer
        Dim versionnum As Integer
        Try

            ' Trimming keeps surrounding spaces in the caller's address from defeating the exact,
            ' case-insensitive match in GetSNMPcredRowIndex.
            Ipadd = Trim(Ipadd)
            LoggingForm.LogData("Determining is " & Ipadd.ToString & " has associated credential set")
            SNMPcredindex = GetSNMPcredRowIndex(Ipadd)
            ' A matched row whose Type is neither SNMP type, such as a scripted Telnet row, is
            ' dropped so that the default set is tried instead.
            If SNMPcredindex <> -1 Then
                Select Case CStr(SNMPCredForm.UltraGrid22.Rows(SNMPcredindex).Cells("Type").Value)
                    Case "SNMP v1&2 (Community String)", "SNMP Version 3"
                    Case Else
                        SNMPcredindex = -1
                End Select
            End If
            If SNMPcredindex = -1 Then
                LoggingForm.LogData(Ipadd.ToString & " doesn not have an associated credential set, Loading Default")
                SNMPcredindex = GetDefaultSNMPCredRowIndex()
            End If


            ' This exception is caught by the outer Catch below, so callers never see it; it is
            ' only logged, and the manager is left unconfigured.
            If SNMPcredindex = -1 Then
                LoggingForm.LogData("Unable to resolve Credential Information")
                Throw New System.ApplicationException("Unable to resolve Credential Information")
            End If


            ' The IPv6 mode is chosen from the address alone, not from the credential row.
            If detectIPversion(Ipadd) = AddressType.IPv6 Then
                SNMPManager.Config("UseIPv6=True")
            Else
                SNMPManager.Config("UseIPv6=False")

            End If


            SNMPCredForm.FillTableAdapter()
            LoggingForm.LogData("Configuring SNMP settings for " & Ipadd.ToString)
            Dim SNMPversion As String

            SNMPversion = SNMPCredForm.UltraGrid22.Rows(SNMPcredindex).Cells("Type").Value

            ' Any Type other than these two strings leaves versionnum at its initial 0.
            If SNMPversion = "SNMP v1&2 (Community String)" Then
                versionnum = 2
                LoggingForm.LogData("Using Community String : " & Ipadd.ToString)
            ElseIf SNMPversion = "SNMP Version 3" Then
                versionnum = 3
                LoggingForm.LogData("Using Versions 3 : " & Ipadd.ToString)
            End If


            SNMPManager.SNMPVersion = versionnum
            ' A failure to set RemoteHost is logged but does not stop configuration, so the
            ' credentials are still applied.
            Try
                SNMPManager.RemoteHost = Ipadd
            Catch ex As Exception
                WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            End Try

            ' The branches test the manager's SNMPVersion property against snmpverV3 rather than
            ' testing versionnum.
            If SNMPManager.SNMPVersion = SnmpmgrSNMPVersions.snmpverV3 Then
                LoggingForm.LogData("Configuring SNMP Version 3 Credential information : " & Ipadd.ToString)
                SNMPManager.User = SNMPCredForm.UltraGrid22.Rows(SNMPcredindex).Cells("Username").Value
                LoggingForm.LogData("Configuring Authentication Type : " & Ipadd.ToString)
                SNMPManager.AuthenticationPassword = SNMPCredForm.UltraGrid22.Rows(SNMPcredindex).Cells("Authentication key").Value
                LoggingForm.LogData("Configuring Encryption Type : " & Ipadd.ToString)
                SNMPManager.EncryptionPassword = SNMPCredForm.UltraGrid22.Rows(SNMPcredindex).Cells("Encryption key").Value
                ' snmpcont sets the protocols and may set the passwords again from the same row;
                ' Discover is called only after the user, keys and protocols are in place.
                snmpcont(SNMPManager, SNMPcredindex)
                SNMPManager.Discover()
            End If

            ' Every version other than 3 gets its community string from the Credential column of
            ' the resolved row.
            If SNMPManager.SNMPVersion <> SnmpmgrSNMPVersions.snmpverV3 Then
                LoggingForm.LogData("Configuring Community String : " & Ipadd.ToString)
                SNMPManager.Community = SNMPCredForm.UltraGrid22.Rows(SNMPcredindex).Cells("Credential").Value
            End If

        Catch ex As Exception
            WriteToErrorLog(ex, True)
        End Try

    End Sub
    ''' <summary>
    ''' This overload uses only the manager and address; CredRowIndex is ignored, and the row is
    ''' resolved by address as usual.
    ''' </summary>
    Public Sub SetSNMP(ByVal SNMPManager As Snmpmgr, ByVal Ipadd As String, ByVal CredRowIndex As Integer)
        SetSNMP(SNMPManager, Ipadd)
    End Sub
    ''' <summary>
    ''' This overload also ignores its extra arguments, so the credential set name has no effect on
    ''' which row is used.
    ''' </summary>
    Public Sub SetSNMP(ByVal SNMPManager As Snmpmgr, ByVal Ipadd As String, ByVal CredentialSetname As String, ByVal PlaceHolder As String)
        SetSNMP(SNMPManager, Ipadd)
    End Sub
    ''' <summary>
    ''' An empty key leaves the protocol and password unchanged. An authentication type other than
    ''' MD5 or SHA1 sets no protocol. "AES - 128 bit" chooses AES privacy, any other type DES.
    ''' </summary>
    Public Sub snmpcont(ByVal SNMPManager As Snmpmgr, ByVal CredRowIndex As Integer)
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
        ' The algorithm is set even when no encryption key was given.
        SNMPManager.EncryptionAlgorithm = If(SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Encryption type").Value.ToString = "AES - 128 bit", SnmpmgrEncryptionAlgorithms.encraAES, SnmpmgrEncryptionAlgorithms.encraDES)
    End Sub
    ''' <summary>
    ''' Runs sqlcmd exactly as given and returns one inner ArrayList per row, with field values in
    ''' column order; a query with no rows gives an empty outer list. Returning from inside the
    ''' Using blocks still disposes the reader, the command and the connection.
    ''' </summary>
    Public Function sqlDoCommand(ByVal sqlcmd As String) As ArrayList

        Using dbconn As New System.Data.SQLite.SQLiteConnection
        dbconn.ConnectionString = My.Settings.ConnectionString
        dbconn.Open()
        Using RawCmd As System.Data.SQLite.SQLiteCommand = dbconn.CreateCommand()
        RawCmd.CommandText = sqlcmd

        Using dbreader As System.Data.SQLite.SQLiteDataReader = RawCmd.ExecuteReader(CommandBehavior.Default)
        Dim dbDataArray As New ArrayList
        While dbreader.Read
            Dim rdata As New ArrayList
            For i As Integer = 0 To dbreader.FieldCount - 1
                rdata.Add(dbreader(i))
            Next
            dbDataArray.Add(rdata)
        End While
        Return dbDataArray
        End Using
        End Using
        End Using
    End Function
    Function GetSNMPcredRowIndex(ByVal IPaddress As String) As Integer

        SNMPCredForm.FillTableAdapter()
        Dim SNMP_REC_indexer As Integer = -1
        If IPaddress = "" Then
            Return SNMP_REC_indexer
        End If

        For I As Integer = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1
            Dim detectedIP As String = SNMPCredForm.UltraGrid22.Rows(I).Cells("AssociatedIPAdress").Value.ToString
            Dim SplitAssociatedIP() As String = Split(detectedIP, ",")
            For J As Integer = 0 To SplitAssociatedIP.Length - 1
                If LCase(SplitAssociatedIP(J).ToString) = LCase(IPaddress) Then
                    SNMP_REC_indexer = I
                    Return SNMP_REC_indexer
                End If
            Next
        Next

        Return SNMP_REC_indexer

    End Function
   
    ''' <summary>
    ''' Reads the default set's name from DefaultSNMPSettings.xml and matches it against the
    ''' Credential column, not against a set name. Any exception, including one from reading the
    ''' settings, yields -1.
    ''' </summary>
    Function GetDefaultSNMPCredRowIndex() As Integer

        Dim SNMP_REC_indexer As Integer = -1
        Try
            UserAppData.Main_AppPath()

            Dim GlobalSettings As New INI(UserAppData.SettingsPath & "\GlobalSettings\DefaultSNMPSettings.xml")


            Dim DefaultSNMPName As String
            DefaultSNMPName = GlobalSettings.GetSettings("DefaultSNMP", "SNMP", "public", GetType(String))

            SNMPCredForm.FillTableAdapter()
            ' The loop does not stop at a match, so when several rows share the name, the last one
            ' wins.
            For I As Integer = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1
                If SNMPCredForm.UltraGrid22.Rows(I).Cells("Credential").Value = DefaultSNMPName Then
                    SNMP_REC_indexer = I
                End If
            Next
            Return SNMP_REC_indexer
        Catch ex As Exception
            Return SNMP_REC_indexer
        End Try


    End Function
    ''' <summary>
    ''' Result of GetTelnetUsername_Password; when Found is False, the strings are empty and
    ''' SNMPCredRow is -1.
    ''' </summary>
    Structure TelnetCred
        Dim Found As Boolean
        Dim IPAdd As String
        Dim Username As String
        Dim Password As String
        Dim SNMPCredRow As Integer
    End Structure
    ''' <summary>
    ''' Uses the same comma-split, case-insensitive match as GetSNMPcredRowIndex, but considers only
    ''' rows of the scripted Telnet type, and returns the first match.
    ''' </summary>
    Function GetTelnetUsername_Password(ByVal IPAdd As String) As TelnetCred
        Dim telnetinformation As New TelnetCred()
        telnetinformation.Found = False
        telnetinformation.IPAdd = IPAdd
        telnetinformation.Username = ""
        telnetinformation.SNMPCredRow = -1
        telnetinformation.Password = ""
        SNMPCredForm.FillTableAdapter()

        For I As Integer = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1
            If SNMPCredForm.UltraGrid22.Rows(I).Cells("Type").Value = "Scripted Telnet (For Cisco devices only)" Then
                Dim detectedIP As String = SNMPCredForm.UltraGrid22.Rows(I).Cells("AssociatedIPAdress").Value.ToString
                Dim SplitAssociatedIP() As String = Split(detectedIP, ",")
                For J As Integer = 0 To SplitAssociatedIP.Length - 1
                    If LCase(SplitAssociatedIP(J).ToString) = LCase(IPAdd) Then
                        ' The Telnet password is stored in the encryption key column of the
                        ' credential row.
                        telnetinformation.Password = SNMPCredForm.UltraGrid22.Rows(I).Cells("encryption key").Value.ToString
                        telnetinformation.Username = SNMPCredForm.UltraGrid22.Rows(I).Cells("Username").Value.ToString
                        telnetinformation.SNMPCredRow = I
                        telnetinformation.Found = True
                        Return telnetinformation
                    End If
                Next
            End If
        Next

        Return telnetinformation
    End Function
End Module
