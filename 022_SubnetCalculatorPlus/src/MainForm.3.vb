' Handles the IPv4 lookups on the form. A typed host name is cleaned up and resolved through
' Ipinfo1, and a typed dotted address is checked and reverse-resolved through Ipinfo2. Both paths
' end in the same chain: conversion fills the hex and binary boxes from txtAddressv4,
' classbreakdown writes the classful description and sets the network bits and mask on zzIPADD,
' pinghost starts on its own thread, and whois is called. The forward path needs HostCheck to
' store its result in HostCheckout before Ipinfo1.HostName is set, and its follow-up work runs
' only in Ipinfo1_OnRequestComplete. Each event handler and each method except HostCheck catches
' exceptions and passes them to Errors.WriteToErrorLog.
Imports System.Security.Permissions
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.UltraGridBase
Imports System
Imports System.Threading
Imports System.Resources
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Data.SQL
Imports Infragistics.UltraChart.Resources
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Core.Layers
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Data.Series
Imports Infragistics.UltraChart.Core.Data
Imports Infragistics.UltraChart.Data.Core
Imports Infragistics.UltraChart.Shared
Imports Infragistics.UltraChart.Shared.Events
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Core.Primitives.ShapeDrawModule
Imports Infragistics.UltraChart.Resources.Appearance.StackSeriesText
Imports Infragistics.UltraChart.Layout.Core
Imports System.Data.SqlClient
Imports System.Xml.Schema
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTrackBar
Imports Infragistics.UltraGauge
Imports Infragistics.UltraGauge.Resources
Imports Infragistics.UltraGauge.Shared
Imports System.Runtime.Serialization.Formatters.Binary
Imports nsoftware
Imports nsoftware.IPWorks
Imports nsoftware.IPWorksDNS
Imports System.Drawing.Printing
Imports System.Data.Sql
Imports System.Net.Mail
Imports Infragistics.Win.UltraWinTabControl
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' These three flags are Shared, so one value is seen by every MainForm instance and by any
    ''' code that reaches it through the class name.
    ''' </summary>
    Public Shared formload As Boolean = True
    Public Shared generatquick As Boolean = False
    Public Shared generatsubnets As Boolean = False

    ''' <summary>
    ''' Forward lookup: resolves the typed host name to an address, and the rest of the work happens
    ''' when Ipinfo1 reports completion.
    ''' </summary>
    Private Sub btnAdressLkup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdressLkup.Click
        Try
            ' v4 Host Lookup
            txtResponsev4.Text = ""
            txtBinaryv4.Text = ""
            txtClassinfov4.Text = ""
            txtHexv4.Text = ""
            txtOwnerInfov4.Text = ""
            txtAddressv4.Text = ""
            'Check Hostname For www.
            Call HostCheck(txtHostnamev4.Text)

            ' HostCheck has already run by this point, so even an empty box sets HostCheckout (to
            ' ".com" through its no-dot rule). This test only keeps an empty name from being sent
            ' to Ipinfo1.
            If txtHostnamev4.Text.Count > 0 Then
                ' This is set before HostName because assigning HostName hands the name to the
                ' component, whose completion is handled in Ipinfo1_OnRequestComplete.
                Ipinfo1.InvokeThrough = Me
                Ipinfo1.HostName = HostCheckout
            End If
        Catch ex As Exception
            Call Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Public Function conversion() As Boolean

        Dim IPAddressstr As String
        ' This starts True, and every failure path sets it False.
        Dim ValidIPAddress As Boolean = True
        Try
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'Binary
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            Dim IpAddy As String = txtAddressv4.Text
            ' With fewer than four parts, s(i) throws for the missing index. The Catch turns that
            ' into False, so "10.0.0" is rejected through the error log rather than through the
            ' numeric check.
            Dim s As Array = Split(IpAddy, ".")
            'IsNumeric
            For i = 0 To 3
                ' IsNumeric accepts more than plain digits (a leading sign, for instance), so this
                ' only keeps out text VB cannot read as a number. An empty part, as in "10..0.1",
                ' fails here.
                If IsNumeric(s(i)) Then
                Else
                    ValidIPAddress = False
                    ' Exit Function returns the function's own implicit result, which was never
                    ' assigned and is therefore False; ValidIPAddress is not what gets returned on
                    ' this path.
                    Exit Function
                End If
            Next
            Dim oct1 As Integer
            Dim oct2 As Integer
            Dim oct3 As Integer
            Dim oct4 As Integer
            ' Each string part is converted implicitly to Integer. A part too large for Integer
            ' throws here and is caught, giving False.
            oct1 = s(0)
            oct2 = s(1)
            oct3 = s(2)
            oct4 = s(3)
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'Hex
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            IPAddressstr = Hex(oct1).ToString & ":" & Hex(oct2).ToString & ":" & Hex(oct3).ToString & ":" & Hex(oct4).ToString
            txtHexv4.Text = IPAddressstr
            txtBinaryv4.Text = DecToBin(oct1) & "." & DecToBin(oct2) & "." & DecToBin(oct3) & "." & DecToBin(oct4)
        Catch ex As Exception
            ValidIPAddress = False
            Call Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

        Return ValidIPAddress
    End Function

    ''' <summary>
    ''' Builds the binary digits of DeciValue as text, padded with leading zeros to NoOfBits,
    ''' widened in steps of 8 bits until the value fits.
    ''' </summary>
    Public Function DecToBin(ByVal DeciValue As Long, Optional ByVal NoOfBits As Integer = 8) As String
        Try
            ' This widens by whole bytes until the value fits. 300 exceeds 2^8-1 = 255, so
            ' NoOfBits becomes 16, and 70000 exceeds 65535, so it gets 24.
            While DeciValue > 2 ^ NoOfBits - 1
                NoOfBits = NoOfBits + 8
            End While

            ' Concatenating onto Nothing treats it as an empty string, so the first bit becomes
            ' the whole result.
            DecToBin = Nothing

            For intI As Integer = 0 To NoOfBits - 1
                ' Masks bit intI and divides by its weight to get 0 or 1, then prepends it, so the
                ' lowest bit ends up rightmost. For 10, bits 0,1,0,1,0,0,0,0 come out as 00001010.
                DecToBin = ((DeciValue And (2 ^ intI)) / (2 ^ intI)) & DecToBin
            Next
        Catch ex As Exception
            ' On an exception the function returns whatever digits were built so far.
            Call Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Function

    ''' <summary>
    ''' Reverse lookup from a typed address, followed by the same class, ping and whois steps as the
    ''' forward path.
    ''' </summary>
    Private Sub btnHostLkUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHostLkUp.Click
        Try
            txtResponsev4.Text = ""
            txtBinaryv4.Text = ""
            txtClassinfov4.Text = ""
            txtHexv4.Text = ""
            txtOwnerInfov4.Text = ""
            ' Unlike the forward lookup, the address box is kept and the host name box is cleared,
            ' because the address is the input here.
            txtHostnamev4.Text = ""
            ' conversion runs first so that the validity check, hex and binary all come from the
            ' same text that Ipinfo2 and classbreakdown use next.
            If conversion() = True Then
                Ipinfo2.InvokeThrough = Me
                ' The address goes to Ipinfo2 with this form as InvokeThrough, in the same way
                ' Ipinfo1 gets the name on the forward path.
                Ipinfo2.HostAddress = txtAddressv4.Text
                Call classbreakdown()
                ' pinghost runs on its own thread so that a slow ping does not hold up the whois
                ' call. The thread is started and not joined.
                Dim thrdpingch As Threading.Thread = New Threading.Thread(AddressOf pinghost)
                thrdpingch.Start()
                Call whois()
            Else
                MsgBox("Please Enter A Valid IP Address.", , "IP Address Invalid")
            End If
        Catch ex As Exception
            Call Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    Public Sub HostCheck(ByVal hostname As String)
        Dim hostweb As String
        Dim hostnamesplit As String
        Dim hostnamesplit2 As Array
        Dim p As New System.Net.NetworkInformation.Ping
        hostweb = LCase(hostname)
        If hostweb.Contains("www.") Then
            hostnamesplit = Mid(hostweb, InStr(hostweb, "www.") + 4)
        Else
            hostnamesplit = hostweb
        End If

        ' These are substring tests, not suffix tests, and they run in order, so
        ' "shop.commerce.org" is matched by ".com". Because every branch assigns the same value,
        ' which branch matches does not change the result.
        If (hostnamesplit.Contains(".com")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".net")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".edu")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".org")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".co.uk")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".info")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".us")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".biz")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".uk")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".to")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".ch")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".fr")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".jp")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".de")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".ru")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".it")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".mil")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".gov")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".au")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".cc")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".ca")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".coop")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".dk")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".be")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".at")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".as")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".az")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".bt")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".cn")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".ac")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".af")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".al")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".am")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".cx")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".cz")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".dz")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".ec")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".ee")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".eg")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".es")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".fo")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".ga")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".gf")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".gl")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".gr")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".gs")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".hk")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".il")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".in")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".io")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".is")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".kr")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".kz")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".li")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".lu")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".ly")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".mc")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".mm")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".ms")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".mx")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".nl")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".no")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".nu")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".nz")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".pl")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".pt")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".ro")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".se")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".sg")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".sh")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".sk")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".so")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".st")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".tc")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".tf")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".th")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".tj")) Then
            HostCheckout = hostnamesplit
        ElseIf (hostnamesplit.Contains(".tm")) Then
            HostCheckout = hostnamesplit
        Else
            ' A single name with no ending at all gets ".com" added, so "garlavo" is looked up as
            ' "garlavo.com"; a dotted name with another ending is kept as typed.
            If Not hostnamesplit.Contains(".") Then hostnamesplit = hostnamesplit + ".com"
            ' Apart from the no-dot case, this stores the same value the ending branches do.
            HostCheckout = hostnamesplit
        End If
    End Sub

    ''' <summary>
    ''' Continues the forward lookup once Ipinfo1 reports the address. The address is written to
    ''' txtAddressv4 first because conversion and classbreakdown read that box, not the component.
    ''' </summary>
    Private Sub Ipinfo1_OnRequestComplete(ByVal sender As Object, ByVal e As nsoftware.IPWorks.IpinfoRequestCompleteEventArgs) Handles Ipinfo1.OnRequestComplete
        Try
            Me.txtAddressv4.Text = Ipinfo1.HostAddress
            ' The Boolean from conversion is not checked here, so the class, ping and whois steps
            ' run even when the resolved text fails the numeric check.
            Call conversion()

            Call classbreakdown()
            ' As on the reverse path, pinghost runs in parallel with whois, and the thread is not
            ' joined.
            Dim thrdpingch As Threading.Thread = New Threading.Thread(AddressOf pinghost)
            thrdpingch.Start()
            Call whois()
        Catch ex As Exception
            Call Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub
    ''' <summary>
    ''' Uses the same classful rules as classbreakdown but reads txtClassfuladdress and writes no
    ''' control. Its only lasting effect is on zzIPADD.NetworkBits and zzIPADD.netmask, because the
    ''' info text stays in a local.
    ''' </summary>
    Public Sub classbreakdown2()
        Try
            Dim info As String
            Dim ipsplit2 As Array
            Dim ones As Integer
            Dim found As String
            info = ""
            found = txtClassfuladdress.Text
            ipsplit2 = Split(found, ".")
            ' Only the first octet decides the class. A non-numeric or empty first part makes this
            ' assignment throw, which is logged and leaves zzIPADD unchanged.
            ones = ipsplit2(0)

            ' The ranges below do not overlap, so at most one class block runs. 127 is outside
            ' every range and matches only the loopback test at the end.
            If ones >= 1 And ones <= 126 Then
                info = info & "Class A - 0nnnnnnn.hhhhhhhh.hhhhhhhh.hhhhhhhh" & vbNewLine
                info = info & "Class A addresses are assigned to networks with a very large number of hosts." & vbNewLine
                info = info & "First bit 0; 7 network bits; 24 host bits" & vbNewLine
                info = info & "Initial byte: 0 - 127" & vbNewLine
                info = info & "126 Class As exist (0 and 127 are reserved)" & vbNewLine
                info = info & "16,777,214 hosts on each Class A" & vbNewLine
                zzIPADD.NetworkBits = 8
                zzIPADD.netmask = "255.0.0.0"
            End If

            If ones >= 128 And ones <= 191 Then
                info = info & "Class B - 10nnnnnn.nnnnnnnn.hhhhhhhh.hhhhhhhh" & vbNewLine
                info = info & "Class B addresses are assigned to medium-sized to large-sized networks." & vbNewLine
                info = info & "First two bits 10; 14 network bits; 16 host bits" & vbNewLine
                info = info & "Initial byte: 128 - 191" & vbNewLine
                info = info & "16,384 Class Bs exist" & vbNewLine
                info = info & "65,532 hosts on each Class B" & vbNewLine
                zzIPADD.NetworkBits = 16
                zzIPADD.netmask = "255.255.0.0"
            End If

            If ones >= 192 And ones <= 223 Then
                info = info & "Class C - 110nnnnn.nnnnnnnn.nnnnnnnn.hhhhhhhh" & vbNewLine
                info = info & "Class C addresses are used for small networks." & vbNewLine
                info = info & "First three bits 110; 21 network bits; 8 host bits" & vbNewLine
                info = info & "Initial byte: 192 - 223" & vbNewLine
                info = info & "2,097,152 Class Cs exist" & vbNewLine
                info = info & "254 hosts on each Class C" & vbNewLine
                zzIPADD.NetworkBits = 24
                zzIPADD.netmask = "255.255.255.0"
            End If

            ' Class D and E set NetworkBits to 0 but leave zzIPADD.netmask at whatever an earlier
            ' call stored.
            If ones >= 224 And ones <= 239 Then
                info = info & "Class D - 1110mmmm.mmmmmmmm.mmmmmmmm.mmmmmmmm" & vbNewLine
                info = info & "Class D addresses are reserved for IP multicast addresses." & vbNewLine
                info = info & "First four bits 1110; 28 multicast address bits" & vbNewLine
                info = info & "Initial byte: 224 - 239" & vbNewLine
                info = info & "Class Ds are multicast addresses" & vbNewLine
                zzIPADD.NetworkBits = 0
            End If

            If ones >= 240 And ones <= 255 Then
                info = info & "Class E - 1111rrrr.rrrrrrrr.rrrrrrrr.rrrrrrrr" & vbNewLine
                info = info & "Class E is an experimental address that is reserved for future use." & vbNewLine
                info = info & "First four bits 1111; 28 reserved address bits" & vbNewLine
                info = info & "Initial byte: 240 - 255" & vbNewLine
                info = info & "Reserved for experimental use" & vbNewLine
                zzIPADD.NetworkBits = 0
            End If

            ' 127 adds only the loopback note and leaves zzIPADD untouched. A first octet of 0 or
            ' above 255 matches no block at all.
            If ones = 127 Then
                info = info & "The class A address 127.h.h.h is reserved for loopback testing and interprocess communication on the local computer." & vbNewLine
            End If
        Catch ex As Exception
            Call Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    Public Sub classbreakdown()
        Try
            Dim info As String
            Dim ipsplit2 As Array
            Dim ones As Integer
            Dim found As String
            info = ""
            found = txtAddressv4.Text
            ipsplit2 = Split(found, ".")
            ' A non-numeric or missing first part throws here and is logged, with the box and
            ' zzIPADD left as they were.
            ones = ipsplit2(0)

            If ones >= 1 And ones <= 126 Then
                info = info & "Class A - 0nnnnnnn.hhhhhhhh.hhhhhhhh.hhhhhhhh" & vbNewLine
                info = info & "Class A addresses are assigned to networks with a very large number of hosts." & vbNewLine
                info = info & "First bit 0; 7 network bits; 24 host bits" & vbNewLine
                info = info & "Initial byte: 0 - 127" & vbNewLine
                info = info & "126 Class As exist (0 and 127 are reserved)" & vbNewLine
                info = info & "16,777,214 hosts on each Class A" & vbNewLine
                ' The box is written inside each branch, so when no branch matches (first octet 0
                ' or above 255) txtClassinfov4 keeps its old text. Both click handlers clear it
                ' before a lookup starts.
                Me.txtClassinfov4.Text = info
                zzIPADD.NetworkBits = 8
                zzIPADD.netmask = "255.0.0.0"
            End If

            If ones >= 128 And ones <= 191 Then
                info = info & "Class B - 10nnnnnn.nnnnnnnn.hhhhhhhh.hhhhhhhh" & vbNewLine
                info = info & "Class B addresses are assigned to medium-sized to large-sized networks." & vbNewLine
                info = info & "First two bits 10; 14 network bits; 16 host bits" & vbNewLine
                info = info & "Initial byte: 128 - 191" & vbNewLine
                info = info & "16,384 Class Bs exist" & vbNewLine
                info = info & "65,532 hosts on each Class B" & vbNewLine
                Me.txtClassinfov4.Text = info
                zzIPADD.NetworkBits = 16
                zzIPADD.netmask = "255.255.0.0"
            End If

            If ones >= 192 And ones <= 223 Then
                info = info & "Class C - 110nnnnn.nnnnnnnn.nnnnnnnn.hhhhhhhh" & vbNewLine
                info = info & "Class C addresses are used for small networks." & vbNewLine
                info = info & "First three bits 110; 21 network bits; 8 host bits" & vbNewLine
                info = info & "Initial byte: 192 - 223" & vbNewLine
                info = info & "2,097,152 Class Cs exist" & vbNewLine
                info = info & "254 hosts on each Class C" & vbNewLine
                Me.txtClassinfov4.Text = info
                zzIPADD.NetworkBits = 24
                zzIPADD.netmask = "255.255.255.0"
            End If

            If ones >= 224 And ones <= 239 Then
                info = info & "Class D - 1110mmmm.mmmmmmmm.mmmmmmmm.mmmmmmmm" & vbNewLine
                info = info & "Class D addresses are reserved for IP multicast addresses." & vbNewLine
                info = info & "First four bits 1110; 28 multicast address bits" & vbNewLine
                info = info & "Initial byte: 224 - 239" & vbNewLine
                info = info & "Class Ds are multicast addresses" & vbNewLine
                ' Class D and E give NetworkBits 0 and keep the netmask from the previous address,
                ' so zzIPADD.netmask and NetworkBits can disagree afterwards.
                Me.txtClassinfov4.Text = info
                zzIPADD.NetworkBits = 0
            End If

            If ones >= 240 And ones <= 255 Then
                info = info & "Class E - 1111rrrr.rrrrrrrr.rrrrrrrr.rrrrrrrr" & vbNewLine
                info = info & "Class E is an experimental address that is reserved for future use." & vbNewLine
                info = info & "First four bits 1111; 28 reserved address bits" & vbNewLine
                info = info & "Initial byte: 240 - 255" & vbNewLine
                info = info & "Reserved for experimental use" & vbNewLine
                Me.txtClassinfov4.Text = info
                zzIPADD.NetworkBits = 0
            End If

            If ones = 127 Then
                info = info & "The class A address 127.h.h.h is reserved for loopback testing and interprocess communication on the local computer." & vbNewLine
                Me.txtClassinfov4.Text = info
            End If
        Catch ex As Exception
            Call Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

End Class
