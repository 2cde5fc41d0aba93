' Classifies an IP address string and stores the result in the shared module field nrip, which
' callers read after the call. type_of_ip_address clears nrip and parses the text. For IPv6 it
' tests the first two bytes with the Check_ helpers and uses the framework's IPAddress properties
' for ip6_info. For IPv4 it derives class and cast type from the first octet. Each call overwrites
' the previous result.
Imports System.Net

Module JSIP

    Public Structure nr4ip
        Public ipaddress_string As String
        Public version4or6 As Integer
        Public ip4_uni_multi_broad As String
        Public ip4_class_ABCDE As String
        Public ip6_type As String
        Public ip6_info As String
    End Structure
    ''' <summary>
    ''' version4or6 stays 0 unless the parsed family is IPv4 or IPv6.
    ''' </summary>
    Public nrip As nr4ip


    Public Function type_of_ip_address(ByVal address1 As String) As String
        Dim IPAddr As System.Net.IPAddress
        Dim baddr() As Byte
        nrip.version4or6 = 0
        nrip.ipaddress_string = ""
        nrip.ip4_uni_multi_broad = ""
        nrip.ip6_type = ""
        nrip.ip6_info = ""
        nrip.ip4_class_ABCDE = ""
        ' Parse throws on invalid text, after nrip was already cleared.
        IPAddr = System.Net.IPAddress.Parse(address1)
        nrip.ipaddress_string = address1
        baddr = IPAddr.GetAddressBytes
        If IPAddr.AddressFamily.ToString = "InterNetworkV6" Then
            '// this means we have ipv6 address
            nrip.version4or6 = 6
            ' The four prefix tests exclude each other, so at most one sets ip6_type. In ip6_info
            ' a later match overwrites an earlier one, so Loopback wins.
            If Check_Is_Global_Unicast(baddr(0), baddr(1)) Then
                nrip.ip6_type = "Global Unicast"
            End If
            If Check_Is_Multicast(baddr(0), baddr(1)) Then
                nrip.ip6_type = "MultiCast"
            End If
            If Check_Is_Unique_Local_Unicast(baddr(0), baddr(1)) Then
                nrip.ip6_type = "Unique Local Unicast"
            End If
            If Check_Link_Local_Unicast(baddr(0), baddr(1)) Then
                nrip.ip6_type = "Link Local Unicast"
            End If
            If IPAddr.IsIPv6LinkLocal Then
                nrip.ip6_info = "Link Local"
            End If
            If IPAddr.IsIPv6Multicast Then
                nrip.ip6_info = "Multicast"
            End If
            If IPAddr.IsIPv6SiteLocal Then
                nrip.ip6_info = "Site Local"
            End If
            If System.Net.IPAddress.IsLoopback(IPAddr) = True Then
                nrip.ip6_info = "Loopback"
            End If
        Else
            If IPAddr.AddressFamily.ToString = "InterNetwork" Then
                '// this means we have ipv4 address
                nrip.version4or6 = 4
                nrip.ip4_uni_multi_broad = "Unicast"
                If baddr(0) <= 127 Then nrip.ip4_class_ABCDE = "A"
                If (baddr(0) >= 128) And (baddr(0) <= 191) Then nrip.ip4_class_ABCDE = "B"
                If (baddr(0) >= 192) And (baddr(0) <= 223) Then nrip.ip4_class_ABCDE = "C"
                If (baddr(0) >= 224) And (baddr(0) <= 239) Then nrip.ip4_class_ABCDE = "D" : nrip.ip4_uni_multi_broad = "Multicast"
                If baddr(0) >= 240 Then nrip.ip4_class_ABCDE = "E" : nrip.ip4_uni_multi_broad = "Experimental"
                If (baddr(0) = 255) And (baddr(1) = 255) And (baddr(2) = 255) And (baddr(3) = 255) Then
                    nrip.ip4_uni_multi_broad = "Broadcast"
                End If
            End If
        End If
    End Function


    Function Check_Is_Unique_Local_Unicast(ByVal b0 As Byte, ByVal b1 As Byte) As Boolean
        Check_Is_Unique_Local_Unicast = False
        ' Clearing the lowest bit lets both 0xFC and 0xFD match (fc00::/7).
        If (b0 And &HFE) = &HFC Then
            Check_Is_Unique_Local_Unicast = True
        End If

    End Function
    Function Check_Link_Local_Unicast(ByVal b0 As Byte, ByVal b1 As Byte) As Boolean
        Check_Link_Local_Unicast = False
        If (b0 And &HFF) = &HFE Then
            ' Second byte must be 0x80 to 0xBF, giving fe80::/10.
            If (b1 And &HC0) = &H80 Then
                Check_Link_Local_Unicast = True
            End If
        End If
    End Function
    Function Check_Is_Global_Unicast(ByVal b0 As Byte, ByVal b1 As Byte) As Boolean
        Check_Is_Global_Unicast = False
        ' Top three bits 001 means a first byte of 0x20 to 0x3F.
        If (b0 And &HE0) = &H20 Then
            Check_Is_Global_Unicast = True
        End If
    End Function

    Function Check_Is_Multicast(ByVal b0 As Byte, ByVal b1 As Byte) As Boolean
        Check_Is_Multicast = False
        If (b0 And &HFF) = &HFF Then
            Check_Is_Multicast = True
        End If
    End Function
End Module
