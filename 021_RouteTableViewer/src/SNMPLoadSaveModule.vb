Imports System.Data.SQLite
Imports Infragistics.Win.UltraWinGrid
Module SNMPLoadSaveModule

    ''' <summary>
    ''' Result of the default-credential lookup; Rowindex indexes rows of SNMPCredForm.UltraGrid22
    ''' and is -1 when no row matched.
    ''' </summary>
    Structure loadsnmpinfo
        Dim Rowindex As Integer
        Dim CredentialName As String
        Dim ztype As String
    End Structure
    ''' <summary>
    ''' Uses the same default lookup as GetDefaultSNMPCredRowIndex, and also returns the name and
    ''' type. If nothing matches, or on any error, Rowindex is -1 and both strings are empty.
    ''' </summary>
    Function LoadDefaultSNMP() As loadsnmpinfo
        Dim inforesults As New loadsnmpinfo()
        inforesults.Rowindex = -1
        inforesults.CredentialName = ""
        inforesults.ztype = ""


        Try
            ' Main_AppPath has to run first so that SettingsPath is set before the settings file
            ' path below is built from it.
            UserAppData.Main_AppPath()
            SNMPCredForm.FillTableAdapter()
            Dim GlobalSettings As New INI(UserAppData.SettingsPath & "\GlobalSettings\DefaultSNMPSettings.xml")
            Dim DefaultSNMPName As String
            ' "public" is passed as the default value for the DefaultSNMP key in the SNMP section.
            DefaultSNMPName = GlobalSettings.GetSettings("DefaultSNMP", "SNMP", "public", GetType(String))
            Dim selindex As Integer = 0
            SNMPCredForm.FillTableAdapter()
            ' There is no early exit, so when several rows share the default name, the last
            ' matching row's index and type are returned.
            For I As Integer = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1
                If SNMPCredForm.UltraGrid22.Rows(I).Cells("Credential").Value = DefaultSNMPName Then
                    inforesults.Rowindex = I
                    inforesults.CredentialName = DefaultSNMPName
                    inforesults.ztype = SNMPCredForm.UltraGrid22.Rows(I).Cells("Type").Value.ToString
                End If
            Next
            Return inforesults
        Catch ex As Exception

            Return inforesults
        End Try
    End Function
    ''' <summary>
    ''' An empty name leaves the stored default unchanged. Write errors are ignored.
    ''' </summary>
    Sub SaveDefaultSNMP(ByVal SNMPcredName As String)


        Try
            UserAppData.Main_AppPath()
            ' A Nothing name throws here and is caught like any other error, so it also leaves the
            ' stored default unchanged.
            If SNMPcredName.ToString <> "" Then
                Dim GlobalSettings As New INI(UserAppData.SettingsPath & "\GlobalSettings\DefaultSNMPSettings.xml")
                GlobalSettings.WriteSettings("DefaultSNMP", "SNMP", SNMPcredName, GetType(String))
            End If

        Catch ex As Exception

            Exit Sub
        End Try

    End Sub
    ''' <summary>
    ''' Result of the address lookup; ztype is never set on the not-found path, so it stays Nothing
    ''' there.
    ''' </summary>
    Structure AssociatedCred
        Dim Found As Boolean
        Dim Rowindex As Integer
        Dim CredentialName As String
        Dim ztype As String
    End Structure
    ''' <summary>
    ''' Uses the same address match as the telnet lookup, but skips scripted-telnet rows. The first
    ''' match wins, and Found is False with Rowindex -1 otherwise.
    ''' </summary>
    Function getassocCredential(ByVal IPAddress As String) As AssociatedCred
        ' Reloads the grid so the scan sees current rows; unlike the other two routines, errors
        ' here and in the loop below reach the caller.
        SNMPCredForm.FillTableAdapter()
        Dim inforesults As New AssociatedCred()
        inforesults.Rowindex = -1
        inforesults.CredentialName = ""
        inforesults.Found = False
        If IPAddress = "" Then
            Return inforesults
        End If

        For I As Integer = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1
            If SNMPCredForm.UltraGrid22.Rows(I).Cells("Type").Value <> "Scripted Telnet (For Cisco devices only)" Then
                Dim detectedIP As String = SNMPCredForm.UltraGrid22.Rows(I).Cells("AssociatedIPAdress").Value.ToString
                Dim SplitAssociatedIP() As String = Split(detectedIP, ",")
                For J As Integer = 0 To SplitAssociatedIP.Length - 1
                    ' Case is ignored, so letters in hostnames or IPv6 addresses match whatever
                    ' case was stored.
                    If LCase(SplitAssociatedIP(J).ToString) = LCase(IPAddress) Then
                        inforesults.Found = True
                        inforesults.CredentialName = SNMPCredForm.UltraGrid22.Rows(I).Cells("Credential").Value.ToString
                        inforesults.ztype = SNMPCredForm.UltraGrid22.Rows(I).Cells("Type").Value.ToString
                        inforesults.Rowindex = I
                        ' Returns at the first match, so an earlier row wins over any later row
                        ' listing the same address.
                        Return inforesults
                    End If
                Next
            End If
        Next
        Return inforesults


    End Function

End Module
