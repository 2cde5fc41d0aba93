' Stand-in for nsoftware.IPWorks.Ping: the ping component. The parts declare it (019_Ping: Ping1);
' most pings go through System.Net.NetworkInformation.Ping, 006's IPv6 sweep through PingHost.
Namespace nsoftware.IPWorks

    Public Class Ping
        Inherits Component

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property About As String = ""
        ''' <summary>Seconds to wait for a reply (006 sets it; it sends nothing itself).</summary>
        Public Property Timeout As Integer

        ''' <summary>The address that answered the last PingHost.</summary>
        Public ReadOnly Property ResponseSource As String = ""
        ''' <summary>The round trip of the last PingHost, in milliseconds.</summary>
        Public ReadOnly Property ResponseTime As Integer

        ''' <summary>
        ''' Sends one echo request (ICMP or ICMPv6, through the system's iputils ping, since Mono's
        ''' own Ping sends no ICMPv6) and waits Timeout seconds (5 when unset) for the reply;
        ''' throws when none comes.
        ''' </summary>
        Public Sub PingHost(ByVal host As String)
            _ResponseSource = ""
            _ResponseTime = 0
            Dim info As New Diagnostics.ProcessStartInfo("ping", "-n -c 1 -W " & If(Timeout > 0, Timeout, 5) & " " & host)
            info.UseShellExecute = False
            info.RedirectStandardOutput = True
            info.RedirectStandardError = True
            Dim p = Diagnostics.Process.Start(info)
            Dim output = p.StandardOutput.ReadToEnd()
            p.WaitForExit()
            Dim m = System.Text.RegularExpressions.Regex.Match(output, "from (\S+?):? .*time[=<]([\d.]+) ms")
            If p.ExitCode <> 0 OrElse Not m.Success Then Throw New IPWorksException(301, "No reply from " & host & ".")
            _ResponseSource = m.Groups(1).Value
            _ResponseTime = CInt(Math.Round(Double.Parse(m.Groups(2).Value, Globalization.CultureInfo.InvariantCulture)))
        End Sub
    End Class

End Namespace
