Imports System.Net
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' When the form closes, the Items of these five combos are written to My.Settings as
    ''' comma-joined strings.
    ''' </summary>
    Friend WithEvents cmbSingIPAdd As Infragistics.Win.UltraWinEditors.UltraComboEditor
    ''' <summary>
    ''' Holds recent subnet masks. When the form closes, its items are joined into
    ''' My.Settings.ScanSubnetMAsk. WithEvents lets this form attach handlers to the control through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents cmbSubnetMask As Infragistics.Win.UltraWinEditors.UltraComboEditor
    ''' <summary>
    ''' Holds recent subnet addresses. The closing handler joins its items into
    ''' My.Settings.ScanSubnetAdd with the same comma format as the other four combos.
    ''' </summary>
    Friend WithEvents cmbSubnetAdd As Infragistics.Win.UltraWinEditors.UltraComboEditor
    ''' <summary>
    ''' Holds end addresses of scan ranges. Its items are saved to My.Settings.ScanRangeF, in a
    ''' string of their own, apart from the begin addresses.
    ''' </summary>
    Friend WithEvents cmbEndIPAdd As Infragistics.Win.UltraWinEditors.UltraComboEditor
    ''' <summary>
    ''' Holds begin addresses of scan ranges. Its items are saved to My.Settings.ScanRangeS when the
    ''' form closes.
    ''' </summary>
    Friend WithEvents cmbBeginIPAdd As Infragistics.Win.UltraWinEditors.UltraComboEditor

    ''' <summary>
    ''' Maps a port number to a well-known service label. Any port not listed returns "Unknown", and
    ''' the empty string comes back only from the Catch branch. With no As clause the return type is
    ''' Object, so callers receive a boxed String.
    ''' </summary>
    Public Function GetUDPInfo(ByVal Num As Integer)
        ' The Try wraps the whole lookup, so an exception is logged and turned into a return value
        ' rather than passed up to the caller.
        Try
            ' str has no starting value but is set on every path: each listed Case assigns it, and
            ' Case Else assigns it for every other number, so it is never returned unset.
            Dim str As String

            ' Each Case value appears only once, and the cases are not in numeric order (2727
            ' comes before 2628, 5500 before 5423, 7778 before 7648, 45000 before 32773). Select
            ' Case runs the first matching Case, so a value added twice would keep the earlier
            ' label. Search the whole list before adding a port.
            Select Case Num
                ' Matching is by exact equality on the Integer, with no ranges such as Case 1417
                ' To 1419. Each port that shares a label therefore needs its own Case line.
                Case 1
                    str = "tcpmux"
                Case 5
                    str = "rje"
                Case 7
                    str = "echo"
                Case 9
                    str = "discard"
                Case 11
                    str = "systat"
                Case 13
                    str = "daytime"
                Case 15
                    str = "netstat"
                Case 17
                    str = "qotd"
                Case 18
                    str = "send/rwp"
                Case 19
                    str = "chargen"
                Case 20
                    str = "ftp-data"
                Case 21
                    str = "ftp"
                Case 22
                    ' Entries like this one join several names with ", " into one display string.
                    ' Callers get a single label, not a list to split.
                    str = "ssh, pcAnywhere"
                ' Labels vary in letter case ("Telnet", "SMTP", "ftp"), so a caller that compares
                ' results as text must match the exact spelling used here or compare without
                ' regard to case.
                Case 23
                    str = "Telnet"
                Case 25
                    str = "SMTP"
                Case 27
                    str = "ETRN"
                Case 29
                    str = "msg-icp"
                Case 31
                    str = "msg-auth"
                Case 33
                    str = "dsp"
                Case 37
                    str = "time"
                Case 38
                    str = "RAP"
                Case 39
                    str = "rlp"
                ' Port 42 returns one string that names two services, and the function does
                ' nothing to decide which one a host is actually running.
                Case 42
                    str = "nameserv, WINS"
                Case 43
                    str = "whois, nickname"
                Case 49
                    str = "TACACS, Login Host Protocol"
                Case 50
                    str = "RMCP, re-mail-ck"
                Case 53
                    str = "DNS"
                Case 57
                    str = "MTP"
                Case 59
                    str = "NFILE"
                Case 63
                    str = "whois++"
                Case 66
                    str = "sql*net"
                ' Ports 67 and 68 get different labels, so the two ends of the same exchange are
                ' shown apart rather than under one shared name.
                Case 67
                    str = "bootps"
                Case 68
                    str = "bootpd/dhcp"
                Case 69
                    str = "Trivial File Transfer Protocol (tftp)"
                Case 70
                    str = "Gopher"
                Case 79
                    str = "finger"
                ' Port 80 returns "www-http", while 8080 and 8181 further down return "HTTP". The
                ' same protocol can therefore show under two labels, depending on the port number.
                Case 80
                    str = "www-http"
                Case 88
                    str = "Kerberos, WWW"
                Case 95
                    str = "supdup"
                Case 96
                    str = "DIXIE"
                Case 98
                    str = "linuxconf"
                Case 101
                    str = "HOSTNAME"
                Case 102
                    str = "ISO, X.400, ITOT"
                Case 105
                    str = "cso"
                Case 106
                    str = "poppassd"
                Case 109
                    str = "POP2"
                Case 110
                    str = "POP3"
                Case 111
                    str = "Sun RPC Portmapper"
                Case 113
                    str = "identd/auth"
                Case 115
                    str = "sftp"
                Case 117
                    str = "uucp"
                Case 119
                    str = "NNTP"
                Case 120
                    str = "CFDP"
                Case 123
                    str = "NTP"
                Case 124
                    str = "SecureID"
                Case 129
                    str = "PWDGEN"
                Case 133
                    str = "statsrv"
                Case 135
                    str = "loc-srv/epmap"
                Case 137
                    str = "netbios-ns"
                ' This entry is the only one whose label carries a "(UDP)" suffix. Every other
                ' entry names the service with no transport.
                Case 138
                    str = "netbios-dgm (UDP)"
                Case 139
                    str = "NetBIOS"
                Case 143
                    str = "IMAP"
                Case 144
                    str = "NewS"
                Case 152
                    str = "BFTP"
                Case 153
                    str = "SGMP"
                Case 161
                    str = "SNMP"
                Case 175
                    str = "vmnet"
                Case 177
                    str = "XDMCP"
                Case 178
                    str = "NextStep Window Server"
                Case 179
                    str = "BGP"
                Case 180
                    str = "SLmail admin"
                Case 199
                    str = "smux"
                Case 210
                    str = "Z39.50"
                Case 218
                    str = "MPP"
                Case 220
                    str = "IMAP3"
                Case 259
                    str = "ESRO"
                Case 264
                    str = "FW1_topo"
                Case 311
                    str = "Apple WebAdmin"
                Case 350
                    str = "MATIP type A"
                Case 351
                    str = "MATIP type B"
                Case 363
                    str = "RSVP tunnel"
                Case 366
                    str = "ODMR (On-Demand Mail Relay)"
                Case 387
                    str = "AURP (AppleTalk Update-Based Routing Protocol)"
                Case 389
                    str = "LDAP"
                ' The label "Timbuktu" is returned for 407 and also for 1417 to 1419, so the label
                ' alone does not identify the port.
                Case 407
                    str = "Timbuktu"
                Case 434
                    str = "Mobile IP"
                ' Ports 443, 563, 636, 993 and 995 each have their own label for the encrypted
                ' variant, so none of them takes the label of its plain-text counterpart.
                Case 443
                    str = "ssl"
                Case 444
                    str = "snpp, Simple Network Paging Protocol"
                Case 445
                    str = "SMB"
                Case 458
                    str = "QuickTime TV/Conferencing"
                Case 468
                    str = "Photuris"
                Case 500
                    str = "ISAKMP, pluto"
                Case 512
                    str = "biff, rexec"
                Case 513
                    str = "who, rlogin"
                Case 514
                    str = "syslog, rsh"
                Case 515
                    str = "lp, lpr, line printer"
                Case 517
                    str = "talk"
                Case 520
                    str = "RIP (Routing Information Protocol)"
                Case 521
                    str = "RIPng"
                Case 522
                    str = "ULS"
                ' Port 531 and port 6667 both return "IRC", so two different ports can produce
                ' identical text.
                Case 531
                    str = "IRC"
                Case 543
                    str = "KLogin, AppleShare over IP"
                Case 545
                    str = "QuickTime"
                Case 548
                    str = "AFP"
                Case 554
                    str = "Real Time Streaming Protocol"
                Case 555
                    str = "phAse Zero"
                Case 563
                    str = "NNTP over SSL"
                Case 575
                    str = "VEMMI"
                Case 581
                    str = "Bundle Discovery Protocol"
                Case 593
                    str = "MS-RPC"
                Case 608
                    str = "SIFT/UFT"
                Case 626
                    str = "Apple ASIA"
                Case 631
                    str = "IPP (Internet Printing Protocol)"
                Case 635
                    str = "mountd"
                Case 636
                    str = "sldap"
                Case 642
                    str = "EMSD"
                Case 648
                    str = "RRP (NSI Registry Registrar Protocol)"
                Case 655
                    str = "tinc"
                Case 660
                    str = "Apple MacOS Server Admin"
                Case 666
                    str = "Doom"
                Case 674
                    str = "ACAP"
                Case 687
                    str = "AppleShare IP Registry"
                Case 700
                    str = "buddyphone"
                Case 705
                    str = "AgentX for SNMP"
                Case 901
                    str = "swat, realsecure"
                Case 993
                    str = "s-imap"
                Case 995
                    str = "s-pop"
                Case 1062
                    str = "Veracity"
                Case 1080
                    str = "SOCKS"
                Case 1085
                    str = "WebObjects"
                Case 1227
                    str = "DNS2Go"
                Case 1243
                    str = "SubSeven"
                Case 1338
                    str = "Millennium Worm"
                Case 1352
                    str = "Lotus Notes"
                Case 1381
                    str = "Apple Network License Manager"
                Case 1417
                    str = "Timbuktu"
                Case 1418
                    str = "Timbuktu"
                Case 1419
                    str = "Timbuktu"
                Case 1433
                    str = "Microsoft SQL Server"
                Case 1434
                    str = "Microsoft SQL Monitor"
                Case 1494
                    str = "Citrix ICA Protocol"
                Case 1503
                    str = "T.120"
                Case 1521
                    str = "Oracle SQL"
                ' Ports 1525 and 1526 share one label, and 1527 right after them has a different
                ' one. Consecutive ports are grouped only where separate Case lines give them the
                ' same text.
                Case 1525
                    str = "prospero"
                Case 1526
                    str = "prospero"
                Case 1527
                    str = "tlisrv"
                Case 1604
                    str = "Citrix ICA, MS Terminal Server"
                ' Ports 1645/1646 and 1812/1813 are both RADIUS pairs but use different wording
                ' ("RADIUS Authentication" against "RADIUS server"), so a text match on one
                ' spelling misses the other pair.
                Case 1645
                    str = "RADIUS Authentication"
                Case 1646
                    str = "RADIUS Accounting"
                Case 1680
                    str = "Carbon Copy"
                Case 1701
                    str = "L2TP/LSF"
                Case 1717
                    str = "Convoy"
                Case 1720
                    str = "H.323/Q.931"
                Case 1723
                    str = "PPTP control port"
                Case 1755
                    str = "Windows Media .asf"
                Case 1758
                    str = "TFTP multicast"
                Case 1812
                    str = "RADIUS server"
                Case 1813
                    str = "RADIUS accounting"
                Case 1818
                    str = "ETFTP"
                Case 1973
                    str = "DLSw DCAP/DRAP"
                Case 1985
                    str = "HSRP"
                Case 1999
                    str = "Cisco AUTH"
                Case 2001
                    str = "glimpse"
                Case 2049
                    str = "NFS"
                Case 2064
                    str = "distributed.net"
                ' Ports 2065 and 2066 return exactly "DLSw", while 1973 returns "DLSw DCAP/DRAP".
                ' A test for equality with "DLSw" matches only the first two.
                Case 2065
                    str = "DLSw"
                Case 2066
                    str = "DLSw"
                Case 2106
                    str = "MZAP"
                Case 2140
                    str = "DeepThroat"
                Case 2301
                    str = "Compaq Insight Management Web Agents"
                Case 2327
                    str = "Netscape Conference"
                Case 2336
                    str = "Apple UG Control"
                Case 2427
                    str = "MGCP gateway"
                Case 2504
                    str = "WLBS"
                Case 2535
                    str = "MADCAP"
                ' Port 2543 returns "sip" in lowercase and 5060 returns "SIP". A case-sensitive
                ' string comparison treats these as different values.
                Case 2543
                    str = "sip"
                Case 2592
                    str = "netrek"
                Case 2727
                    str = "MGCP call agent"
                ' Num = 2628 fails every earlier Case, including 2727 just above, and matches
                ' here. Because no value repeats, the position of a Case affects only readability,
                ' not the result.
                Case 2628
                    str = "DICT"
                Case 2998
                    str = "ISS Real Secure Console Service Port"
                Case 3000
                    str = "Firstclass"
                Case 3031
                    str = "Apple AgentVU"
                Case 3128
                    str = "squid"
                Case 3130
                    str = "ICP"
                Case 3150
                    str = "DeepThroat"
                Case 3264
                    str = "ccmail"
                Case 3283
                    str = "Apple NetAssitant"
                Case 3288
                    str = "COPS"
                Case 3305
                    str = "ODETTE"
                Case 3306
                    str = "mySQL"
                Case 3389
                    str = "RDP Protocol (Terminal Server)"
                Case 3521
                    str = "netrek"
                Case 4000
                    str = "icq, command-n-conquer"
                Case 4321
                    str = "rwhois"
                Case 4333
                    str = "mSQL"
                Case 4827
                    str = "HTCP"
                ' Ports 5004, 5005 and 6970 all map to "RTP", so going from the label back to a
                ' port cannot recover a single number.
                Case 5004
                    str = "RTP"
                Case 5005
                    str = "RTP"
                Case 5010
                    str = "Yahoo! Messenger"
                Case 5060
                    str = "SIP"
                Case 5190
                    str = "AIM"
                Case 5500
                    str = "securid"
                Case 5501
                    str = "securidprop"
                Case 5423
                    str = "Apple VirtualUser"
                Case 5631
                    str = "PCAnywhere data"
                Case 5632
                    str = "PCAnywhere"
                ' Four ports (5800, 5801, 5900, 5901) share one label. A neighbouring port such as
                ' 5902 is not listed and falls through to "Unknown".
                Case 5800
                    str = "VNC"
                Case 5801
                    str = "VNC"
                Case 5900
                    str = "VNC"
                Case 5901
                    str = "VNC"
                Case 6000
                    str = "X Windows"
                Case 6112
                    str = "BattleNet"
                Case 6502
                    str = "Netscape Conference"
                Case 6667
                    str = "IRC"
                Case 6670
                    str = "VocalTec Internet Phone, DeepThroat"
                Case 6699
                    str = "napster"
                Case 6776
                    str = "Sub7"
                Case 6970
                    str = "RTP"
                Case 7007
                    str = "MSBD, Windows Media encoder"
                Case 7070
                    str = "RealServer/QuickTime"
                Case 7778
                    str = "Unreal"
                Case 7648
                    str = "CU-SeeMe"
                Case 7649
                    str = "CU-SeeMe"
                Case 8010
                    str = "WinGate 2.1"
                ' Ports 8080 and 8181 both return "HTTP". Nearby ports such as 8000 or 8443 are
                ' not in the table and get "Unknown".
                Case 8080
                    str = "HTTP"
                Case 8181
                    str = "HTTP"
                Case 8383
                    str = "IMail WWW"
                Case 10008
                    str = "cheese worm"
                Case 11371
                    str = "PGP 5 Keyserver"
                ' Ports 13223, 13224, 23213 and 23214 return the same label even though they sit
                ' in two separate number ranges.
                Case 13223
                    str = "PowWow"
                Case 13224
                    str = "PowWow"
                Case 14237
                    str = "Palm"
                Case 14238
                    str = "Palm"
                Case 18888
                    str = "LiquidAudio"
                Case 21157
                    str = "Activision"
                Case 23213
                    str = "PowWow"
                Case 23214
                    str = "PowWow"
                Case 23456
                    str = "EvilFTP"
                Case 26000
                    str = "Quake"
                Case 27001
                    str = "QuakeWorld"
                Case 27010
                    str = "Half-Life"
                ' Ports 27010 and 27015 return the same label, and the numbers between them are
                ' not listed, so they return "Unknown".
                Case 27015
                    str = "Half-Life"
                Case 27960
                    str = "QuakeIII"
                Case 30029
                    str = "AOL Admin"
                Case 31337
                    str = "Back Orifice"
                ' The 327xx entries are split: 32777 sits here, while 32773, 32776 and 32779 come
                ' after 45000 below. Because each value appears once, all four still match.
                Case 32777
                    str = "rpc.walld"
                Case 40193
                    str = "Novell"
                Case 41524
                    str = "arcserve discovery"
                Case 45000
                    str = "Cisco NetRanger postofficed"
                Case 32773
                    str = "rpc.ttdbserverd"
                Case 32776
                    str = "rpc.spray"
                Case 32779
                    str = "rpc.cmsd"
                Case 38036
                    str = "timestep"
                ' Unlisted ports land here. That includes zero, negative numbers and values above
                ' 65535.
                Case Else
                    str = "Unknown"
            End Select
            ' The function has no As clause, so str goes back typed as Object. A caller working
            ' under Option Strict On must convert it, for example with CStr, before using it as a
            ' String.
            Return str
        Catch ex As Exception
            ' On an exception the error is logged and "" is returned instead of "Unknown", so the
            ' two outcomes give different strings.
            Errors.WriteToErrorLog(ex, True)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Translates SNMP ifAdminStatus codes 1 to 3 into labels. Any other code, including 0, returns
    ''' "" rather than "Unknown". The return type is Object because no As clause is given.
    ''' </summary>
    Public Function GetInterFaceAdminStatus(ByVal code As Integer)
        ' As in the other lookups, the Try maps an exception to a logged error and the same ""
        ' that an unmatched code yields, so the caller cannot tell the two apart.
        Try
            ' result starts as "" and the Select has no Case Else, so any code not matched below
            ' leaves it empty. Example: code 2 gives "Disabled", and code 4 gives "".
            Dim result As String = ""
            ' Only 1, 2 and 3 are matched. Their labels are capitalised ("Enabled"), unlike the
            ' lowercase names that GetInterFaceOperationalState returns for its codes.
            Select Case code
                Case 1
                    result = "Enabled"
                Case 2
                    result = "Disabled"
                Case 3
                    result = "Testing"
            End Select
            ' result is always a String here, even though the declared return type is Object, so a
            ' CStr conversion by the caller cannot fail.
            Return result
        Catch ex As Exception
            Errors.WriteToErrorLog(ex, True)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Translates SNMP ifOperStatus codes 1 to 7 into their IF-MIB names. Codes outside that range
    ''' return "".
    ''' </summary>
    Public Function GetInterFaceOperationalState(ByVal Code As Integer) As Object
        Try
            ' result starts empty and no Case Else follows, so a code of 0, 8 or a negative value
            ' comes back as "". Example: Code 7 returns "lowerLayerDown", and Code 8 returns "".
            Dim result As String = ""
            ' Code 4 returns the text "unknown", which is a real state name in this table. It
            ' differs from the "" returned for codes outside 1 to 7, so callers should not treat
            ' the two as the same.
            Select Case Code
                Case 1
                    result = "up"
                Case 2
                    result = "down"
                Case 3
                    result = "testing"
                Case 4
                    result = "unknown"
                Case 5
                    result = "dormant"
                Case 6
                    result = "notPresent"
                Case 7
                    result = "lowerLayerDown"
            End Select
            Return result
        Catch ex As Exception
            Errors.WriteToErrorLog(ex, True)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Translates an IANA ifType number into its name. The table covers 1–9, 37–79, 100–109,
    ''' 140–181 and 210–234. Numbers in the gaps or above 234 return "", just as an exception does.
    ''' </summary>
    Public Function GetInterfaceType(ByVal [Type] As Integer) As Object
        Try
            ' result starts as "" and the Select has no Case Else, so any number not listed leaves
            ' it unchanged. Example: 79 returns "rsrb", while 80 returns "".
            Dim result As String = ""
            ' The square brackets let the parameter be named Type, which is otherwise a reserved
            ' word in Visual Basic.
            Select Case [Type]
                ' Each Case uses the colon form, which puts the Case and its single assignment on
                ' one line. A case that needs a second statement needs another colon or a
                ' multi-line Case.
                Case 1 : result = "other"
                Case 2 : result = "regular1822"
                Case 3 : result = "hdh1822"
                Case 4 : result = "ddnX25"
                Case 5 : result = "rfc877x25"
                Case 6 : result = "ethernetCsmacd"
                Case 7 : result = "iso88023Csmacd"
                Case 8 : result = "iso88024TokenBus"
                Case 9 : result = "iso88025TokenRing"
                ' The table jumps from 9 straight to 37, so numbers 10 to 36 match no Case and
                ' return "".
                Case 37 : result = "atm"
                Case 38 : result = "miox25"
                Case 39 : result = "sonet"
                Case 40 : result = "x25ple"
                Case 41 : result = "iso88022llc"
                Case 42 : result = "localTalk"
                Case 43 : result = "smdsDxi"
                Case 44 : result = "frameRelayService"
                Case 45 : result = "v35"
                Case 46 : result = "hssi"
                Case 47 : result = "hippi"
                Case 48 : result = "modem"
                Case 49 : result = "aal5"
                Case 50 : result = "sonetPath"
                Case 51 : result = "sonetVT"
                Case 52 : result = "smdsIcip"
                Case 53 : result = "propVirtual"
                Case 54 : result = "propMultiplexor"
                Case 55 : result = "ieee80212"
                Case 56 : result = "fibreChannel"
                Case 57 : result = "hippiInterface"
                Case 58 : result = "frameRelayInterconnect"
                Case 59 : result = "aflane8023"
                Case 60 : result = "aflane8025"
                Case 61 : result = "cctEmul"
                Case 62 : result = "fastEther"
                Case 63 : result = "isdn"
                Case 64 : result = "v11"
                Case 65 : result = "v36"
                Case 66 : result = "g703at64k"
                Case 67 : result = "g703at2mb"
                Case 68 : result = "qllc"
                Case 69 : result = "fastEtherFX"
                Case 70 : result = "channel"
                Case 71 : result = "ieee80211"
                Case 72 : result = "ibm370parChan"
                Case 73 : result = "escon"
                Case 74 : result = "dlsw"
                Case 75 : result = "isdns"
                Case 76 : result = "isdnu"
                Case 77 : result = "lapd"
                Case 78 : result = "ipSwitch"
                Case 79 : result = "rsrb"
                ' Numbers 80 to 99 have no Case between the previous entry and this one, so they
                ' return "".
                Case 100 : result = "voiceEM"
                Case 101 : result = "voiceFXO"
                Case 102 : result = "voiceFXS"
                Case 103 : result = "voiceEncap"
                Case 104 : result = "voiceOverIp"
                Case 105 : result = "atmDxi"
                Case 106 : result = "atmFuni"
                Case 107 : result = "atmIma"
                Case 108 : result = "pppMultilinkBundle"
                Case 109 : result = "ipOverCdlc"
                ' The jump from 109 to 140 leaves 110 to 139 unmatched, and those numbers return
                ' "" like any other gap.
                Case 140 : result = "dtm"
                Case 141 : result = "dcn"
                Case 142 : result = "ipForward"
                Case 143 : result = "msdsl"
                Case 144 : result = "ieee1394"
                Case 145 : result = "gsn"
                Case 146 : result = "dvbRccMacLayer"
                Case 147 : result = "dvbRccDownstream"
                Case 148 : result = "dvbRccUpstream"
                Case 149 : result = "atmVirtual"
                Case 150 : result = "mplsTunnel"
                Case 151 : result = "srp"
                Case 152 : result = "voiceOverAtm"
                Case 153 : result = "voiceOverFrameRelay"
                Case 154 : result = "idsl"
                Case 155 : result = "compositeLink"
                Case 156 : result = "ss7SigLink"
                Case 157 : result = "propWirelessP2P"
                Case 158 : result = "frForward"
                Case 159 : result = "rfc1483"
                Case 160 : result = "usb"
                Case 161 : result = "ieee8023adLag"
                Case 162 : result = "bgppolicyaccounting"
                Case 163 : result = "frf16MfrBundle"
                Case 164 : result = "h323Gatekeeper"
                Case 165 : result = "h323Proxy"
                Case 166 : result = "mpls"
                Case 167 : result = "mfSigLink"
                Case 168 : result = "hdsl2"
                Case 169 : result = "shdsl"
                Case 170 : result = "ds1FDL"
                Case 171 : result = "pos"
                Case 172 : result = "dvbAsiIn"
                Case 173 : result = "dvbAsiOut"
                Case 174 : result = "plc"
                Case 175 : result = "nfas"
                Case 176 : result = "tr008"
                Case 177 : result = "gr303RDT"
                Case 178 : result = "gr303IDT"
                Case 179 : result = "isup"
                Case 180 : result = "propDocsWirelessMaclayer"
                Case 181 : result = "propDocsWirelessDownstream"
                ' Case 182 is listed but assigns "", so it gives the same result as an unlisted
                ' number. Replacing that text is all it takes to give 182 a name.
                Case 182 : result = ""
                ' The jump from 182 to 210 leaves 183 to 209 with no Case, so those numbers also
                ' return "".
                Case 210 : result = "linegroup"
                Case 211 : result = "voiceEMFGD"
                Case 212 : result = "voiceFGDEANA"
                Case 213 : result = "voiceDID"
                Case 214 : result = "mpegTransport"
                Case 215 : result = "sixToFour"
                Case 216 : result = "gtp"
                Case 217 : result = "pdnEtherLoop1"
                Case 218 : result = "pdnEtherLoop2"
                Case 219 : result = "opticalChannelGroup"
                Case 220 : result = "homepna"
                Case 221 : result = "gfp"
                Case 222 : result = "ciscoISLvlan"
                Case 223 : result = "actelisMetaLOOP"
                Case 224 : result = "fcipLink"
                Case 225 : result = "rpr"
                Case 226 : result = "qam"
                Case 227 : result = "lmp"
                Case 228 : result = "cblVectaStar"
                Case 229 : result = "docsCableMCmtsDownstream"
                Case 230 : result = "adsl2"
                Case 231 : result = "macSecControlledIF"
                Case 232 : result = "macSecUncontrolledIF"
                Case 233 : result = "aviciOpticalEther"
                ' 234 is the highest number handled here. A value of 235 or above falls past the
                ' Select and returns "".
                Case 234 : result = "atmbond"
            End Select
            ' As with the other lookups, the String comes back typed as Object, and the caller
            ' converts it if it needs a String.
            Return result
        Catch ex As Exception
            Errors.WriteToErrorLog(ex, True)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Persists the items of the five address combos to user settings, then runs
    ''' mainModule.FormClosingCode. Any exception is logged and the close goes ahead.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The outer Try covers the flag reset, the five join loops, the settings writes and the
        ' final call. The first exception in any of them skips every step after it.
        Try
            ' CleanUp gets its own Try with an empty Catch, so a failure there cannot stop the
            ' recent-address lists from being saved.
            Try
                ' CleanUp runs before anything is read from the combos. If it throws, the empty
                ' Catch discards the exception without logging it, and closing carries on.
                CleanUp(True)
            Catch : End Try
            ' performscan is cleared after CleanUp and before the combo items are read, so any
            ' code that checks this flag sees False from here on.
            performscan = False
            ' Each string starts empty, so a combo with no items is saved as "".
            Dim SingleIpAdd As String = ""
            Dim ScanRangeS As String = ""
            Dim ScanRangeF As String = ""
            Dim SubnetAdd As String = ""
            Dim Subnetmask As String = ""
            For I As Integer = 0 To Me.cmbSingIPAdd.Items.Count - 1
                ' Each item is written as whatever its ToString returns, so the saved text depends
                ' on the type of object the combo holds.
                SingleIpAdd = SingleIpAdd & cmbSingIPAdd.Items(I).ToString & ","
            Next
            ' Begin and end addresses are saved as separate strings. The saved form does nothing
            ' to tie the nth begin address to the nth end address, and the two counts need not
            ' match.
            For I As Integer = 0 To Me.cmbBeginIPAdd.Items.Count - 1
                ' Begin addresses use the same comma-terminated format as the single addresses and
                ' go into ScanRangeS.
                ScanRangeS = ScanRangeS & cmbBeginIPAdd.Items(I).ToString & ","
            Next
            For I As Integer = 0 To Me.cmbEndIPAdd.Items.Count - 1
                ScanRangeF = ScanRangeF & cmbEndIPAdd.Items(I).ToString & ","
            Next
            ' Subnet addresses and masks are joined the same way. Like the begin and end lists,
            ' they are saved with nothing to pair an address with its mask.
            For I As Integer = 0 To Me.cmbSubnetAdd.Items.Count - 1
                SubnetAdd = SubnetAdd & cmbSubnetAdd.Items(I).ToString & ","
            Next
            For I As Integer = 0 To Me.cmbSubnetMask.Items.Count - 1
                Subnetmask = Subnetmask & cmbSubnetMask.Items(I).ToString & ","
            Next

            ' Calling ToString on a String returns the same value. The property names, including
            ' the ScanSubnetMAsk casing, must match the settings definitions exactly.
            My.Settings.SingleIpAdd = SingleIpAdd.ToString
            My.Settings.ScanRangeS = ScanRangeS.ToString
            My.Settings.ScanRangeF = ScanRangeF.ToString
            My.Settings.ScanSubnetAdd = SubnetAdd.ToString
            My.Settings.ScanSubnetMAsk = Subnetmask.ToString
            ' Save writes out the values assigned above. A property that is set without Save being
            ' called keeps its value only for the running session.
            My.Settings.Save()
            ' Runs only after Save succeeds. An exception anywhere earlier in the outer Try skips
            ' this call and goes to the error log instead.
            mainModule.FormClosingCode()
        Catch ex As Exception
            ' The exception is logged and not rethrown, and e.Cancel is never set, so a failure
            ' here does not stop the form from closing.
            Errors.WriteToErrorLog(ex, True)
        End Try
    End Sub

End Class
