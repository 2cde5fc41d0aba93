Option Explicit On
Option Strict On

Imports System.Net.NetworkInformation

''' <summary>
''' Checks IPv6 support on every network interface but the loopback and shows Ipv6_Error when none has it.
''' Any exception is logged and the function returns False.
''' </summary>
Module DetectIPv6
    Public Function detect() As Boolean
        Try
            Dim nic As NetworkInterface = NetworkInterface.GetAllNetworkInterfaces()(0)
            For Each n As NetworkInterface In NetworkInterface.GetAllNetworkInterfaces()
                If n.NetworkInterfaceType <> NetworkInterfaceType.Loopback AndAlso n.Supports(NetworkInterfaceComponent.IPv6) Then nic = n
            Next

            Dim prop As IPInterfaceProperties = nic.GetIPProperties()
            nic.Supports(NetworkInterfaceComponent.IPv6)
            If nic.Supports(NetworkInterfaceComponent.IPv6) = False Then
                Ipv6_Error.ShowDialog()
                Return False
            End If
            Return True
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try

    End Function

End Module
