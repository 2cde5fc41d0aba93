' Declares two plain data records with no behaviour: one holds every field of a stored SNMP
' credential as text, from ID and associated addresses to authentication and encryption settings,
' and the other labels a saved credential set with its file and last-modified time.
Imports IPN_ManagerProjectFileClass

Public Module XML_LoadSave

    Public Structure SNMPcredentials
        Dim ID As String
        Dim SubNetwork As String
        Dim SNMPcollect As String
        Dim AssociatedIPAddress As String
        Dim ztype As String
        Dim SNMPVerison As String
        Dim Username As String
        Dim Authenticationtype As String
        Dim Authenticationkey As String
        Dim Encrypiontype As String
        Dim Encryptionkey As String
    End Structure

    'credential label
    Public Structure CredentialFileInfo
        Dim CredentialSetName As String
        Dim StoredFile As String
        Dim lastmodified As String
    End Structure
End Module
