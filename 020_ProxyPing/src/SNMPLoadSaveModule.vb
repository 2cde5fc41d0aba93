''' <summary>
''' Stores the name of the default SNMP credential set in an XML settings file under the per-user
''' settings folder, reads it back, and looks up credential rows in the SNMPCredForm grid.
''' Main_AppPath must run before the file path is built, so that SettingsPath is set.
''' FillTableAdapter reloads the grid before any rows are read. A lookup that finds nothing returns
''' a structure with Rowindex -1 and an empty name.
''' </summary>
Module SNMPLoadSaveModule
    Public Function LoadDefaultSNMP() As loadsnmpinfo
        ' This is the "not found" result, and it is also what comes back when any step throws.
        Dim cred As New loadsnmpinfo With {.Rowindex = -1, .CredentialName = "", .ztype = ""}
        Dim i As Integer
        Dim DefaultSNMP As String

        Dim DefaultSnmpConfigSettings As INI
        Try
            UserAppData.Main_AppPath()
            SNMPCredForm.FillTableAdapter()

            DefaultSnmpConfigSettings = New INI(UserAppData.SettingsPath & "\GlobalSettings\DefaultSNMPSettings.xml")
            ' When no default has been saved, the name falls back to "public".
            DefaultSNMP = DefaultSnmpConfigSettings.GetSettings("DefaultSNMP", "SNMP", "public", GetType(String))
            i = 0
            SNMPCredForm.FillTableAdapter()
            ' The loop has no early exit, so if several rows share the default name, the last one
            ' wins.
            For counter As Integer = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1
                If SNMPCredForm.UltraGrid22.Rows.Item(counter).Cells.Item("Credential").Value = DefaultSNMP Then
                    cred.Rowindex = counter
                    cred.CredentialName = DefaultSNMP
                    cred.ztype = SNMPCredForm.UltraGrid22.Rows.Item(counter).Cells.Item("Type").Value.ToString
                End If
            Next
            Return cred
        Catch ex As Exception
            Return cred
        End Try
    End Function
    Public Sub SaveDefaultSNMP(ByVal SNMPcredName As String)
        Dim DefaultSnmpConfigSettings As INI
        Try
            UserAppData.Main_AppPath()
            ' An empty name writes nothing. A Nothing name throws inside the Try, the exception is
            ' swallowed, and nothing is written.
            If SNMPcredName.ToString <> "" Then
                DefaultSnmpConfigSettings = New INI(UserAppData.SettingsPath & "\GlobalSettings\DefaultSNMPSettings.xml")
                DefaultSnmpConfigSettings.WriteSettings("DefaultSNMP", "SNMP", SNMPcredName, GetType(String))

            End If

        Catch ex As Exception

        End Try
    End Sub
    Public Structure loadsnmpinfo
        Dim Rowindex As Integer
        Dim CredentialName As String
        Dim ztype As String
    End Structure
    Public Structure AssociatedCred
        Dim Found As Boolean
        Dim Rowindex As Integer
        Dim CredentialName As String
        Dim ztype As String
    End Structure
    Public Function getassocCredential(ByVal IPAddress As String) As AssociatedCred
        ' ztype is not set here, so it is Nothing when no row matches.
        Dim gt As New AssociatedCred With {.Rowindex = -1, .CredentialName = "", .Found = False}
        SNMPCredForm.FillTableAdapter()
        If IPAddress = "" Then Return gt

        For z As Integer = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1
            ' Telnet rows are skipped here; GetTelnetUsername_Password handles them.
            If Not SNMPCredForm.UltraGrid22.Rows.Item(z).Cells.Item("Type").Value = "Scripted Telnet (For Cisco devices only)" Then
                Dim Conv As String = SNMPCredForm.UltraGrid22.Rows.Item(z).Cells.Item("AssociatedIPAdress").Value.ToString
                Dim Refined = Split(Conv, ",")
                For zy As Integer = 0 To Refined.Length - 1
                    If LCase(Refined(zy).ToString) = LCase(IPAddress) Then
                        gt.Found = True
                        gt.CredentialName = SNMPCredForm.UltraGrid22.Rows.Item(z).Cells.Item("Credential").Value.ToString
                        gt.ztype = SNMPCredForm.UltraGrid22.Rows.Item(z).Cells.Item("Type").Value.ToString
                        gt.Rowindex = z
                        Return gt
                    End If

                Next
            End If

        Next
        Return gt
    End Function
End Module
