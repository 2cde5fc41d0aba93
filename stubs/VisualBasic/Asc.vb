' Stand-in for the Visual Basic run-time's Asc(String) (Microsoft.VisualBasic.Strings.Asc), linked
' into 018 so that the part's own Asc calls bind to it. The stand-in SNMP agent's text values hold one
' character per octet (Latin-1); Mono's Asc encodes through the culture's ANSI code page (1252), which
' has no byte for U+0080-U+009F and gives 63 ("?") for them, so MAC octets 80-9F read 3F. A character
' below U+0100 gives its own code; any other goes to the run-time's Asc. (IPAssociateForm's
' Asc(e.KeyChar) reaches this one too, its Char widened to String.)
Module VisualBasicStrings
    Public Function Asc(ByVal [String] As String) As Integer
        If [String] <> "" AndAlso AscW([String]) < &H100 Then Return AscW([String])
        Return Microsoft.VisualBasic.Strings.Asc([String])
    End Function
End Module
