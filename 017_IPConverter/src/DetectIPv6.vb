Imports System.Net.NetworkInformation

Module DetectIPv6
    Public Function detect() As Boolean
        Try
            ' Every adapter but the loopback is checked, starting from the first; with none, indexing throws, the error is logged
            ' and the function returns False.
            Dim adapter As NetworkInterface = NetworkInterface.GetAllNetworkInterfaces()(0)
            For Each nic As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                If nic.NetworkInterfaceType <> NetworkInterfaceType.Loopback AndAlso nic.Supports(NetworkInterfaceComponent.IPv6) Then adapter = nic
            Next
            Dim ipProperties As IPInterfaceProperties = adapter.GetIPProperties()
            adapter.Supports(NetworkInterfaceComponent.IPv6)
            If adapter.Supports(NetworkInterfaceComponent.IPv6) Then
                Return True
            Else
                Ipv6_Error.ShowDialog()
                Return False
            End If
        Catch ex As Exception
            WriteToErrorLog(ex)
        End Try
    End Function
End Module
