Imports System.Net.NetworkInformation

Module DetectIPv6

    ''' <summary>
    ''' Checks the first active adapter, loopback aside, that supports IPv6, else the first adapter listed. Returns False after showing Ipv6_Error when that
    ''' adapter lacks IPv6, and also, after logging, when an exception is thrown.
    ''' </summary>
    Public Function detect() As Boolean
        Try
            Dim properties As IPInterfaceProperties
            Dim adapter As NetworkInterface = System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()(0)
            For Each candidate As NetworkInterface In System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()
                If candidate.OperationalStatus = OperationalStatus.Up AndAlso candidate.NetworkInterfaceType <> NetworkInterfaceType.Loopback AndAlso candidate.Supports(NetworkInterfaceComponent.IPv6) Then
                    adapter = candidate
                    Exit For
                End If
            Next
            properties = adapter.GetIPProperties()
            adapter.Supports(NetworkInterfaceComponent.IPv6)
            If adapter.Supports(NetworkInterfaceComponent.IPv6) = False Then
                Ipv6_Error.ShowDialog()
                Return (False)
            Else
                Return (True)
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Function

End Module
