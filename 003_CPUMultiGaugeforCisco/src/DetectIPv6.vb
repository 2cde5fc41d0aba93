Imports System.Net.NetworkInformation

Module DetectIPv6
    Public Function detect() As Boolean
        Try
            Dim nic As NetworkInterface
            ' Every adapter the system lists but the loopback is checked, starting from the first; when the lookup
            ' fails, the error is logged and False is returned.
            nic = NetworkInterface.GetAllNetworkInterfaces()(0)
            For Each n As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                If n.NetworkInterfaceType <> NetworkInterfaceType.Loopback AndAlso n.Supports(NetworkInterfaceComponent.IPv6) Then nic = n
            Next
            Dim ip As IPInterfaceProperties = nic.GetIPProperties()
            nic.Supports(NetworkInterfaceComponent.IPv6)
            If nic.Supports(NetworkInterfaceComponent.IPv6) = False Then
                Ipv6_Error.ShowDialog()
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            WriteToErrorLog(ex)
        End Try
    End Function
End Module
