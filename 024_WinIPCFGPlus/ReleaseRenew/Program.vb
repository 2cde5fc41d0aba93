Imports System.Net.NetworkInformation

''' <summary>
''' WinIPCFG_Release_Renew: releases or renews the DHCP lease of one adapter ("Release_n",
''' "Renew_n", n being the adapter's index as WinIPCFG Plus lists them) or of every adapter but
''' loopback ("ReleaseAll_-1", "RenewAll_-1"), through dhclient, with one lease file per adapter.
''' </summary>
Module Program

    Function Main(ByVal args As String()) As Integer
        Dim parts As String() = If(args.Length = 1, args(0).Split("_"c), New String() {})
        Dim index As Integer
        If parts.Length <> 2 OrElse Not Integer.TryParse(parts(1), index) OrElse
           Not {"Release", "Renew", "ReleaseAll", "RenewAll"}.Contains(parts(0)) Then
            Console.Error.WriteLine("Usage: WinIPCFG_Release_Renew.exe Release_<n> | Renew_<n> | ReleaseAll_-1 | RenewAll_-1")
            Return 2
        End If
        Dim adapters As NetworkInterface() = NetworkInterface.GetAllNetworkInterfaces()
        Dim chosen As IEnumerable(Of NetworkInterface)
        If parts(0).EndsWith("All") Then
            chosen = adapters.Where(Function(a) a.NetworkInterfaceType <> NetworkInterfaceType.Loopback)
        ElseIf index >= 0 AndAlso index < adapters.Length Then
            chosen = {adapters(index)}
        Else
            Console.Error.WriteLine("No adapter has the index " & index & ".")
            Return 2
        End If
        Dim result As Integer = 0
        For Each adapter In chosen
            Dim name As String = adapter.Name
            Dim dhclient As New ProcessStartInfo("dhclient", If(parts(0).StartsWith("Release"), "-r", "-1") &
                " -lf /var/lib/dhcp/dhclient." & name & ".leases -pf /run/dhclient." & name & ".pid " & name)
            dhclient.UseShellExecute = False
            Using p As Process = Process.Start(dhclient)
                p.WaitForExit()
                result = Math.Max(result, p.ExitCode)
            End Using
        Next
        Return result
    End Function

End Module
