' Resolves SNMP credential rows from the credentials grid on SNMPCredForm. One function finds the
' default credential named in DefaultSNMPSettings.xml, another records a new default name there,
' and a third finds the first non-telnet row whose associated address list contains a given IP.
' Each lookup refills the grid first and returns a structure whose Rowindex of -1 means nothing
' matched, so callers must check it before indexing the grid.
Imports IPN_ManagerProjectFileClass
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Module SNMPLoadSaveModule
    ''' <summary>
    ''' Rowindex is -1 when no grid row matches, and ztype carries that row's Type text, such as
    ''' "SNMP Version 3".
    ''' </summary>
    Public Structure loadsnmpinfo
        Dim Rowindex As Integer
        Dim CredentialName As String
        Dim ztype As String
    End Structure

    Public Function LoadDefaultSNMP() As loadsnmpinfo
        Dim snmpInfo As loadsnmpinfo
        snmpInfo.Rowindex = -1
        snmpInfo.CredentialName = ""
        snmpInfo.ztype = ""
        Dim Rowchecker As Integer
        Dim SnmpCredName As String
        Dim inisettings As INI
        Try

            'LoadDefault SNMP credential
            Main_AppPath()
            SNMPCredForm.FillTableAdapter()

            inisettings = New INI(SettingsPath & "\GlobalSettings\DefaultSNMPSettings.xml")
            'load SNMP coll settings
            SnmpCredName = CStr(inisettings.GetSettings("DefaultSNMP", "SNMP", "public", GetType(System.String)))
            'Load defaults
            Rowchecker = 0
            SNMPCredForm.FillTableAdapter()
            ' The loop does not stop at a match, so if credential names repeat, the last matching
            ' row wins.
            For J = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1
                If SNMPCredForm.UltraGrid22.Rows(J).Cells("Credential").Value = SnmpCredName Then
                    snmpInfo.Rowindex = J
                    snmpInfo.CredentialName = SnmpCredName
                    snmpInfo.ztype = SNMPCredForm.UltraGrid22.Rows(J).Cells("Type").Value.ToString

                End If
            Next
            Return snmpInfo
        Catch ex As Exception
            Return snmpInfo
        End Try

    End Function


    Public Sub SaveDefaultSNMP(ByVal SNMPcredName As String)
        Try
            'Write the defaults
            Main_AppPath()

            ' An empty name is not written, so the stored default stays as it was; write errors
            ' are swallowed by the empty Catch.
            If SNMPcredName.ToString <> "" Then
                Dim inisettings As INI = New INI(SettingsPath & "\GlobalSettings\DefaultSNMPSettings.xml")
                inisettings.WriteSettings("DefaultSNMP", "SNMP", SNMPcredName, GetType(System.String))
            End If
        Catch ex As Exception

        End Try

    End Sub
    'Cconstruct to store getassoc cred information
    Public Structure AssociatedCred
        Dim Found As Boolean
        Dim Rowindex As Integer
        Dim CredentialName As String
        Dim ztype As String
    End Structure

    Public Function getassocCredential(ByVal IPAddress As String) As AssociatedCred
        'Populate Grid
        SNMPCredForm.FillTableAdapter()

        Dim assoccred As AssociatedCred

        assoccred.Rowindex = -1
        assoccred.CredentialName = ""
        ' ztype is not initialised here, so it stays Nothing unless a match is found.
        assoccred.Found = False

        'if ip address is blank then exit
        If IPAddress = "" Then Return assoccred
        'find the row index and the IP address

        Dim rowstr As String
        Dim SearchIParray As Array
        For Row = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1
            ' Scripted telnet rows are skipped here; GetTelnetUsername_Password in SNMPModule
            ' looks those up instead.
            If SNMPCredForm.UltraGrid22.Rows(Row).Cells("Type").Value <> "Scripted Telnet (For Cisco devices only)" Then

                rowstr = SNMPCredForm.UltraGrid22.Rows(Row).Cells("AssociatedIPAdress").Value.ToString
                SearchIParray = Split(rowstr, ",")
                For c = 0 To SearchIParray.Length - 1
                    If LCase(SearchIParray(c).ToString) = LCase(IPAddress) Then
                        assoccred.Found = True
                        assoccred.CredentialName = (SNMPCredForm.UltraGrid22.Rows(Row).Cells("Credential").Value.ToString)
                        assoccred.ztype = SNMPCredForm.UltraGrid22.Rows(Row).Cells("Type").Value.ToString
                        assoccred.Rowindex = Row

                        Return assoccred
                    End If
                Next
            End If
        Next

        Return assoccred

    End Function
End Module
