Module SNMPLoadSaveModule

    ''' <summary>
    ''' Rowindex -1 with empty strings means no row matched the saved default, or the lookup failed.
    ''' </summary>
    Public Structure loadsnmpinfo
        Dim Rowindex As Integer
        Dim CredentialName As String
        Dim ztype As String
    End Structure
    ''' <summary>
    ''' Any row whose Credential equals the saved name matches. The loop never exits early, so with
    ''' duplicate names the last row wins. Any exception returns the not-found values.
    ''' </summary>
    Public Function LoadDefaultSNMP() As loadsnmpinfo
        Dim returnset As loadsnmpinfo
        returnset.Rowindex = -1
        returnset.CredentialName = ""
        returnset.ztype = ""
        Try
            UserAppData.Main_AppPath()
            SNMPCredForm.FillTableAdapter()
            ' Open up the default settings found in the global default settings file
            Dim settingscontrol As INI
            settingscontrol = New INI(UserAppData.SettingsPath + "\GlobalSettings\DefaultSNMPSettings.xml")

            Dim defaultsnmpset As String
            ' The third argument, "public", is passed as the default for this key.
            defaultsnmpset = settingscontrol.GetSettings("DefaultSNMP", "SNMP", "public", GetType(String))
            Dim rowindex As Integer = 0
            SNMPCredForm.FillTableAdapter()
            For rowvar = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1 Step 1
                If SNMPCredForm.UltraGrid22.Rows(rowvar).Cells("Credential").Value = defaultsnmpset Then
                    returnset.Rowindex = rowvar
                    returnset.CredentialName = defaultsnmpset
                    returnset.ztype = SNMPCredForm.UltraGrid22.Rows(rowvar).Cells("Type").Value.ToString()
                End If
            Next


            Return returnset
        Catch ex As Exception
            Return returnset
        End Try
    End Function


    ''' <summary>
    ''' An empty name is never written, so a blank selection cannot replace the stored default.
    ''' Errors are swallowed.
    ''' </summary>
    Public Sub SaveDefaultSNMP(ByVal SNMPcredName As String)
        Try
            UserAppData.Main_AppPath()
            If SNMPcredName.ToString() <> "" Then
                Dim settingscontrol As INI
                settingscontrol = New INI(UserAppData.SettingsPath + "\GlobalSettings\DefaultSNMPSettings.xml")

                settingscontrol.WriteSettings("DefaultSNMP", "SNMP", SNMPcredName, GetType(String))
            End If
        Catch ex As Exception
        End Try
    End Sub

    Public Structure AssociatedCred
        ' hold return value for the check if this address has an associated credential set
        Dim Found As Boolean        'Found a credential
        Dim Rowindex As Integer     'Row index of the credential 
        Dim CredentialName As String ' Credential Name of the credential
        Dim ztype As String  'Credential Type
    End Structure
    Public Function getassocCredential(ByVal IPAddress As String) As AssociatedCred
        SNMPCredForm.FillTableAdapter()
        ' ztype is not set here, so on a miss it stays Nothing while CredentialName is "".
        Dim returnstruct As AssociatedCred = Nothing
        returnstruct.Rowindex = -1
        returnstruct.CredentialName = ""
        returnstruct.Found = False
        ' validate that we are running ok
        If IPAddress = "" Then
            Return returnstruct ' exit out if we were asked to look at a blank ip address
        End If

        ' Start Credential Search:
        For Rowvar = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1 Step 1
            ' For each row of credential, test to see if it has a certain credential set
            If SNMPCredForm.UltraGrid22.Rows(Rowvar).Cells("Type").Value <> "Scripted Telnet (For Cisco devices only)" Then
                Dim ipgrabbed As String = SNMPCredForm.UltraGrid22.Rows(Rowvar).Cells("AssociatedIPAdress").Value.ToString()
                Dim ipstringarray As Array = Split(ipgrabbed, ",")

                ' Split the grabbed string, looking for individual IP addresses that match the provided address
                For ipiterator = 0 To ipstringarray.Length - 1 Step 1
                    If LCase(ipstringarray(ipiterator).ToString()) = LCase(IPAddress) Then
                        returnstruct.Found = True
                        returnstruct.CredentialName = SNMPCredForm.UltraGrid22.Rows(Rowvar).Cells("Credential").Value.ToString()
                        returnstruct.ztype = SNMPCredForm.UltraGrid22.Rows(Rowvar).Cells("Type").Value.ToString()
                        returnstruct.Rowindex = Rowvar

                        'Return the structure
                        Return returnstruct
                    End If
                Next
            End If


        Next
        Return returnstruct
        ' end credential search
    End Function

End Module
