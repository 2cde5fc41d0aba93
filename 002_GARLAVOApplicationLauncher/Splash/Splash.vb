''' <summary>
''' The launcher's half of the launch handshake: Mainform runs "Splash.exe &lt;ArgName&gt;" for a
''' tile; Splash starts that part's program from its own folder with the one argument that the
''' part's Verify.main compares: the MD5 of the date, "v1.0" and the part's assembly name.
''' </summary>
Public Module Splash

    ''' <summary>Each tile's ArgName (as 002 and 009 name them, in any case) and its program's assembly name.</summary>
    Public ReadOnly Programs As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {"BandwithGauges", "BandwidthGauges"},
        {"CPURouterGauge", "CPUSingleGaugeforCisco"},
        {"CPULoad", "CPUMultiGaugeforCisco"},
        {"RouterMon", "RouterMonitor"},
        {"TraceRoute", "VisualTraceRoute"},
        {"EnhancedPing", "EnhancedPing"},
        {"PingPlus", "Ping"},
        {"PingSweeper", "PingSweeper"},
        {"ProxyPing", "ProxyPing"},
        {"DNSBlackList", "BlackList"},
        {"DNSWhoIs", "DNSWhoIsPlus"},
        {"IPConverter", "IPConverter"},
        {"NetBrowser", "IPNetworkBrowser"},
        {"SubnetCalc", "SubnetCalculatorPlus"},
        {"RouteView", "RouteTableViewer"},
        {"WinIPCFG", "WinIPCFGPlus"},
        {"NetflowConf", "NetflowConfigurator"},
        {"TFTPServerClient", "TFTPClientPlus"},
        {"TFTPServer", "TFTPServerPlus"},
        {"WakeOnLAN", "WakeOnLANPlus"},
        {"SNMPSettings", "SNMPSecuritySettings"},
        {"ThemeChooser", "ThemeChoser"}}

    ''' <summary>The argument that Verify.main of the program with this assembly name accepts today.</summary>
    Public Function LaunchToken(ByVal assemblyName As String) As String
        Return New clsMD5().CalculateMD5(Format(Now(), "MM/dd/yyyy") & "v1.0" & assemblyName)
    End Function

    ''' <summary>Starts the program of a tile's ArgName, or returns Nothing where no program has that name.</summary>
    Public Function Launch(ByVal argName As String) As Process
        Dim assemblyName As String = Nothing
        If Not Programs.TryGetValue(argName.Trim(), assemblyName) Then Return Nothing
        Dim program As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, assemblyName & ".exe")
        Dim info As New ProcessStartInfo(program, LaunchToken(assemblyName))
        info.UseShellExecute = False
        info.WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory
        Return Process.Start(info)
    End Function

    Sub Main(ByVal args As String())
        Dim argName As String = If(args.Length > 0, args(0), "")
        Try
            If Launch(argName) Is Nothing Then
                MessageBox.Show("No program of this suite is started by """ & argName & """.", "Splash", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Splash", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Module
