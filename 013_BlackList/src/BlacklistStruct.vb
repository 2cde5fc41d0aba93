''' <summary>
''' Counts of the IPv4 server list: rows read from dnsblfile, and distinct servers among them.
''' </summary>
Public Structure BlacklistStruct
    Public number_of_records As Integer
    Public number_of_sites As Integer
End Structure

''' <summary>
''' The same counts for the IPv6 server list (dnsblfileIPV6).
''' </summary>
Public Structure BlacklistStructipv6
    Public number_of_records As Integer
    Public number_of_sites As Integer
End Structure
