' Works out which credential row of the SNMPCredForm grid applies to an IP address and loads that
' row into an IPWorks SNMP manager; it also provides a generic SQLite query helper. SetSNMP first
' looks for a row that lists the address and keeps it only if it is an SNMP type; otherwise it
' falls back to the saved default row. It then sets IPv6 mode, version and host, followed by
' either the v3 user and keys or a community string. snmpcont completes the v3 setup before engine
' discovery. Each lookup reloads the grid through FillTableAdapter, and Telnet rows have a
' separate lookup.
Imports System.Data.SQLite
Module SNMPModule
    Public Sub SetSNMP(ByVal SNMPManager As nsoftware.IPWorksSSNMP.Snmpmgr, ByVal Ipadd As String)
        Try
            'Remove whitespaces from IPAddress
            Ipadd = Trim(Ipadd)

            LoggingForm.LogData("Determining is " & Ipadd.ToString & " has associated credential set")
            'Determine if a credential is associated with the IP Address assign to rowindex
            Dim rowindex As Integer
            ' Returns the first row whose association list contains the address, whatever its
            ' Type.
            rowindex = GetSNMPcredRowIndex(Ipadd)
            If rowindex <> -1 Then
                ' A Telnet row listed for this address is discarded here, so the default SNMP row
                ' is used instead.
                Select Case CStr(SNMPCredForm.UltraGrid22.Rows.Item(rowindex).Cells.Item("Type").Value)
                    Case "SNMP v1&2 (Community String)", "SNMP Version 3"
                    Case Else
                        rowindex = -1
                End Select
            End If

            'Find default SNMP Credential if there is no custom credential set associated with Ipadd
            If rowindex = -1 Then
                LoggingForm.LogData(Ipadd.ToString & " doesn not have an associated credential set, Loading Default")
                ' This can still be -1 when no row's Credential equals the saved default name.
                rowindex = GetDefaultSNMPCredRowIndex()
            End If

            'Return error if no credential is created
            If rowindex = -1 Then
                LoggingForm.LogData("Unable to resolve Credential Information")
                ' The outer handler below catches this, so the manager is left unconfigured and
                ' the caller sees only a log entry.
                Throw New ApplicationException("Unable to resolve Credential Information")
            End If

            'Configure SNMP Object
            'Set Configuration Setting to enable SNMP querying for IPv6 Devices
            If detectIPversion(Ipadd) = AddressType.IPv6 Then
                SNMPManager.Config("UseIPv6=True")
            Else
                SNMPManager.Config("UseIPv6=False")
            End If

            Dim VersionNumb As Integer
            ' The grid is refilled, but rowindex from the earlier lookups is still used, so the
            ' refill must produce the same row order.
            SNMPCredForm.FillTableAdapter()
            'Configure SNMP version InUse
            LoggingForm.LogData("Configuring SNMP settings for " & Ipadd.ToString)


            ' Any other Type, such as a Telnet row resolved as the default, leaves
            ' VersionNumb at 0 when it is assigned below.
            Select Case CStr(SNMPCredForm.UltraGrid22.Rows.Item(rowindex).Cells.Item("Type").Value)
                Case "SNMP v1&2 (Community String)"
                    VersionNumb = 2
                    LoggingForm.LogData("Using Community String : " & Ipadd.ToString)
                Case "SNMP Version 3"
                    VersionNumb = 3
                    LoggingForm.LogData("Using Versions 3 : " & Ipadd.ToString)
            End Select
            ' SNMPVersion is set before the credential branches because both read it back to
            ' choose between v3 keys and a community string.
            SNMPManager.SNMPVersion = VersionNumb

            'Set Community String/Username and Password
            Try
                ' If the host is rejected, the error is only logged and configuration continues
                ' with the credentials.
                SNMPManager.RemoteHost = Ipadd
            Catch ex As Exception
                WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            End Try

            If SNMPManager.SNMPVersion = 3 Then
                LoggingForm.LogData("Configuring SNMP Version 3 Credential information : " & Ipadd.ToString)
               

                'Configure Base Credentials
                SNMPManager.User = SNMPCredForm.UltraGrid22.Rows.Item(rowindex).Cells.Item("Username").Value
               
                'Configure Optional Authentication and Encrption
                LoggingForm.LogData("Configuring Authentication Type : " & Ipadd.ToString)


                SNMPManager.AuthenticationPassword = SNMPCredForm.UltraGrid22.Rows.Item(rowindex).Cells.Item("Authentication key").Value
                LoggingForm.LogData("Configuring Encryption Type : " & Ipadd.ToString)


                SNMPManager.EncryptionPassword = SNMPCredForm.UltraGrid22.Rows.Item(rowindex).Cells.Item("Encryption key").Value

                'Set and Validate SNMP Engine
                snmpcont(SNMPManager, rowindex)


                ' Discover is called only after snmpcont has set the authentication protocol and
                ' encryption algorithm for this row.
                SNMPManager.Discover()
            End If


            If Not SNMPManager.SNMPVersion = 3 Then
                LoggingForm.LogData("Configuring Community String : " & Ipadd.ToString)
                ' For v1/v2 rows, the Credential column, which holds the row's name, is sent as
                ' the community string.
                SNMPManager.Community = SNMPCredForm.UltraGrid22.Rows.Item(rowindex).Cells.Item("Credential").Value
            End If
        Catch ex As Exception
            ' Every failure above ends here, including the unresolved-credential exception; it is
            ' logged and not rethrown.
            WriteToErrorLog(ex, True)

        End Try

    End Sub

    Public Sub SetSNMP(ByVal SNMPManager As nsoftware.IPWorksSSNMP.Snmpmgr, ByVal Ipadd As String, ByVal CredRowIndex As Integer)
        ' CredRowIndex is ignored; the row is always resolved again from the address.
        SetSNMP(SNMPManager, Ipadd)
    End Sub

    Public Sub SetSNMP(ByVal SNMPManager As nsoftware.IPWorksSSNMP.Snmpmgr, ByVal Ipadd As String, ByVal CredentialSetname As String, ByVal PlaceHolder As String)
        ' CredentialSetname and PlaceHolder are ignored; the credential is resolved exactly as in
        ' the two-argument overload.
        SetSNMP(SNMPManager, Ipadd)
    End Sub

    ''' <summary>
    ''' Applies one row's v3 authentication protocol and encryption settings; CredRowIndex must be a
    ''' valid index in the grid as currently loaded.
    ''' </summary>
    Public Sub snmpcont(ByVal SNMPManager As nsoftware.IPWorksSSNMP.Snmpmgr, ByVal CredRowIndex As Integer)
        'Configure Optional Authentication and Encrption
        If Not SNMPCredForm.UltraGrid22.Rows.Item(CredRowIndex).Cells.Item("Authentication key").Value = "" Then
            ' MD5 maps to protocol 1 and SHA1 to protocol 2. Any other Authentication type leaves
            ' the manager's protocol unchanged, and an empty key skips both.
            If SNMPCredForm.UltraGrid22.Rows.Item(CredRowIndex).Cells.Item("Authentication type").Value = "MD5" Then
                SNMPManager.AuthenticationProtocol = 1
                SNMPManager.AuthenticationPassword = SNMPCredForm.UltraGrid22.Rows.Item(CredRowIndex).Cells.Item("Authentication key").Value
            ElseIf SNMPCredForm.UltraGrid22.Rows.Item(CredRowIndex).Cells.Item("Authentication type").Value = "SHA1" Then
                SNMPManager.AuthenticationProtocol = 2
                SNMPManager.AuthenticationPassword = SNMPCredForm.UltraGrid22.Rows.Item(CredRowIndex).Cells.Item("Authentication key").Value
            End If


        End If

        ' An empty Encryption key keeps whatever password the manager already holds, such as the
        ' one SetSNMP assigned.
        If Not SNMPCredForm.UltraGrid22.Rows.Item(CredRowIndex).Cells.Item("Encryption key").Value = "" Then
            SNMPManager.EncryptionPassword = SNMPCredForm.UltraGrid22.Rows.Item(CredRowIndex).Cells.Item("Encryption key").Value

        End If
        ' Only the exact text "AES - 128 bit" selects AES; every other value, including empty,
        ' selects DES.
        SNMPManager.EncryptionAlgorithm = If(SNMPCredForm.UltraGrid22.Rows.Item(CredRowIndex).Cells.Item("Encryption type").Value.ToString = "AES - 128 bit", nsoftware.IPWorksSSNMP.SnmpmgrEncryptionAlgorithms.encraAES, nsoftware.IPWorksSSNMP.SnmpmgrEncryptionAlgorithms.encraDES)
    End Sub

    ''' <summary>
    ''' Runs sqlcmd as given against the database in My.Settings.ConnectionString. It returns one
    ''' ArrayList per row, holding that row's column values in select order, so two columns over
    ''' three rows gives three two-item lists. A query with no rows gives an empty list.
    ''' </summary>
    Public Function sqlDoCommand(ByVal sqlcmd As String) As ArrayList

        'Create data connection
        Using sqlCon As New SQLiteConnection
        sqlCon.ConnectionString = My.Settings.ConnectionString
        sqlCon.Open()

        'Send SQLite command
        Using Command As SQLiteCommand = sqlCon.CreateCommand
        Command.CommandText = sqlcmd
        Using Data As SQLiteDataReader = Command.ExecuteReader(CommandBehavior.Default)
        Dim nestedArray As New ArrayList

        'Read Sql Data and Assign it to nestedArray
        'a row will be assigned to a arraylist
        'Every column selected will be a member of the arraylist
        'This method can allow complex sql commands. Whereby extra column information from another table can be appended to the tail of the arraylist with the same row.
        Do While Data.Read
            Dim arraylist As New ArrayList
            For counter = 0 To Data.FieldCount - 1
                arraylist.Add(Data.Item(counter))
            Next
            nestedArray.Add(arraylist)

        Loop

        ' Returning inside the Using blocks still disposes the reader, command and connection.
        Return nestedArray
        End Using
        End Using
        End Using
    End Function
    ''' <summary>
    ''' Returns the index of the first row, of any Type, whose comma-separated AssociatedIPAdress
    ''' list contains the address. The comparison ignores case and does not trim entries.
    ''' </summary>
    Public Function GetSNMPcredRowIndex(ByVal IPaddress As String) As Integer

        'Returns -1 if not credential is associated with the IP address
        Dim rowindex As Integer = -1

        'Load up SNMP Cred Database
        SNMPCredForm.FillTableAdapter()

        ' The grid is filled before this check, so it is loaded even when the address is empty.
        If IPaddress = "" Then Return rowindex
        Dim [cstr] As String
        For counter = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1
            [cstr] = SNMPCredForm.UltraGrid22.Rows.Item(counter).Cells.Item("AssociatedIPAdress").Value.ToString
            Dim array() As String = Split([cstr], ",")
            For counter2 = 0 To array.Length - 1
                If LCase(array(counter2).ToString) = LCase(IPaddress) Then
                    rowindex = counter
                    Return rowindex
                End If
            Next
        Next
        Return rowindex
    End Function
    ''' <summary>
    ''' Does the same default lookup as LoadDefaultSNMP but returns only the index. The result is
    ''' the last row whose Credential equals the saved default (or "public"), or -1 when nothing
    ''' matches or anything throws.
    ''' </summary>
    Public Function GetDefaultSNMPCredRowIndex() As Integer
        Dim rowindex As Integer = -1
        Dim DefaultSNMP As String
        Dim DefaultSnmpConfigSettings As INI
        Try
            UserAppData.Main_AppPath()
            DefaultSnmpConfigSettings = New INI(UserAppData.SettingsPath & "\GlobalSettings\DefaultSNMPSettings.xml")
            DefaultSNMP = DefaultSnmpConfigSettings.GetSettings("DefaultSNMP", "SNMP", "public", GetType(String))
            SNMPCredForm.FillTableAdapter()
            For counter As Integer = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1
                If SNMPCredForm.UltraGrid22.Rows.Item(counter).Cells.Item("Credential").Value = DefaultSNMP Then
                    rowindex = counter
                End If
            Next
            Return rowindex
        Catch ex As Exception
            Return rowindex
        End Try

    End Function

    ''' <summary>
    ''' SNMPCredRow holds the grid index of the matching Telnet row, and is -1 when Found is False.
    ''' </summary>
    Public Structure TelnetCred
        Dim Found As Boolean
        Dim IPAdd As String
        Dim Username As String
        Dim Password As String
        Dim SNMPCredRow As Integer
    End Structure
    ''' <summary>
    ''' Searches only Telnet-type rows, the reverse of the SNMP lookups, and the first row listing
    ''' the address wins. Unlike SetSNMP, it does not trim the address. An empty address matches a
    ''' Telnet row whose association list is empty, because splitting an empty string yields one
    ''' empty entry.
    ''' </summary>
    Public Function GetTelnetUsername_Password(ByVal IPAdd As String) As TelnetCred
        Dim fo As New TelnetCred With {.Found = False, .IPAdd = IPAdd, .Username = "", .SNMPCredRow = -1, .Password = ""}
        SNMPCredForm.FillTableAdapter()
        For counter = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1
            If SNMPCredForm.UltraGrid22.Rows.Item(counter).Cells.Item("Type").Value = "Scripted Telnet (For Cisco devices only)" Then
                Dim Conv As String = SNMPCredForm.UltraGrid22.Rows.Item(counter).Cells.Item("AssociatedIPAdress").Value.ToString
                Dim Refined = Split(Conv, ",")
                For zy As Integer = 0 To Refined.Length - 1
                    If LCase(Refined(zy).ToString) = LCase(IPAdd) Then
                        ' The Telnet password is read from the encryption key column.
                        fo.Password = SNMPCredForm.UltraGrid22.Rows.Item(counter).Cells.Item("encryption key").Value.ToString
                        fo.Username = SNMPCredForm.UltraGrid22.Rows.Item(counter).Cells.Item("Username").Value.ToString
                        fo.SNMPCredRow = counter
                        fo.Found = True
                        Return fo
                    End If

                Next
            End If

        Next
        Return fo
    End Function

End Module
