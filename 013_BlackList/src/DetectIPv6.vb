Imports System.Linq
Imports System.Net.NetworkInformation
Module DetectIPv6
    Public Function detect() As Boolean
        Try
            Dim properties As IPInterfaceProperties
            ' Every adapter listed but the loopback is checked for IPv6. If there are none, the index throws, the
            ' error is logged and False is returned.
            Dim adapter As NetworkInterface = NetworkInterface.GetAllNetworkInterfaces()(0)

            properties = adapter.GetIPProperties()

            Dim ipv6Exists As Boolean = NetworkInterface.GetAllNetworkInterfaces().Any(Function(n) n.NetworkInterfaceType <> NetworkInterfaceType.Loopback AndAlso n.Supports(NetworkInterfaceComponent.IPv6))
            If ipv6Exists = False Then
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
