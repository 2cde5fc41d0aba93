' Keeps the trace grid's per-hop rows filled in: a continuous ping loop updates each row's
' response times and packet loss, and an SNMP walk fills in each hop's system details.
' continoustrace cycles over every row until isRunning turns false, keeping each row's sent and
' answered counts in tracecompleted and tracereplied. Any error outside its per-ping handler is
' logged and sent to ResetTraceRoute, which clears isRunning and restores the form.
' RunSnmpsingleHop runs AfterTrace and then SNMPQuery for one row; SNMPQuery walks seven
' system-group values and hands raw values to uptimeconvert (which calls bootsolve), Descrp and
' SupportedIOS to turn them into cell text.
Imports nsoftware.IPWorks
Imports Visual_Trace_Route.mainModule
Imports System.Net
Imports System.Threading
Imports System.Diagnostics
Imports System.Math
Imports System.Net.Sockets
Imports System.Data.SQLite
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinMaskedEdit
Imports nsoftware.IPWorksSSNMP

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "declarations"

    Public Structure rowinfo
        Dim reply As String
        Dim ttl As Integer
        Dim tmp As String
        Dim value As String
        Dim rdns As String
    End Structure

    Public Class dordevan_dns
        Inherits nsoftware.IPWorks.Dns
        Public txt As String
    End Class

    ''' <summary>
    ''' Longitude and latitude of a hop, with flags for whether it was found and drawn, and the text
    ''' shown for it.
    ''' </summary>
    Public Structure Hop_Loca
        Dim lon As Double
        Dim lat As Double
        Dim found As Boolean
        Dim Drawn As Boolean
        Dim Displayed_Text As String
        Dim Description As String
    End Structure

    Public Structure Thread_Pass
        Dim s1 As String
        Dim s2 As String
        Dim s3 As String
        Dim i1 As Integer
        Dim i2 As Integer
        Dim i3 As Integer
    End Structure

#End Region

#Region "Thread Safe Form Updates"

    ''' <summary>
    ''' Callback signatures for cross-thread updates; the row version takes the row index, the text
    ''' and then the column key, the order setrowcellvalue is called with below.
    ''' </summary>
    Delegate Sub setcontroltextcallback(ByVal control As Control, ByVal value As String)
    Delegate Sub setrowcellvaluecallback(ByVal row As Integer, ByVal value As String, ByVal key As String)
    Delegate Sub setstatustextcallback(ByVal value As String)

#End Region

#Region "Traceroute"

    ''' <summary>
    ''' Pings every row's address in turn, over and over; the per-row counters are zeroed first so
    ''' loss and averages start fresh for this run.
    ''' </summary>
    Public Sub continoustrace()
        ' uses methods provided by .net framework's System.Net.NetworkInformation Namespace.
        Try
            Dim loop1 As Integer

            For loop1 = 0 To UltraGrid1.Rows.Count - 1
                tracecompleted(loop1) = 0
                tracereplied(loop1) = 0
            Next

            Thread.Sleep(300)
            ' This loop never ends by itself; only the isRunning checks between steps, or an
            ' exception, leave it, so clearing isRunning stops the work after at most one ping and
            ' its delay.
            Do While 1 = 1
                For loop1 = 0 To UltraGrid1.Rows.Count - 1
                    If Not isRunning Then Exit Sub
                    Application.DoEvents()
                    If Not isRunning Then Exit Sub
                    tracecompleted(loop1) += 1

                    ' set up ip address / ping interface
                    Dim pingSender As New System.Net.NetworkInformation.Ping
                    Dim address As String = UltraGrid1.Rows(loop1).Cells("IP Address").Value.ToString

                    ' A row with a blank or invalid address jumps to nextloop, so its Packet Loss
                    ' cell is left as it was.
                    If Trim(address.ToString) = "" Then GoTo nextloop
                    If detectIPversion(address) = AddressType.Invalid Then GoTo nextloop

                    Dim reply As System.Net.NetworkInformation.PingReply

                    If Not isRunning Then Exit Sub

                    Try
                        ' The timeout setting is in seconds and Ping.Send takes milliseconds,
                        ' hence the times 1000; the delay setting is slept as milliseconds after
                        ' each Send that returns, answered or not.
                        reply = pingSender.Send(address.ToString, My.Settings.defaulttimeout * 1000)
                        Thread.Sleep(My.Settings.defaultdelay)

                        ' Only a successful reply touches the time columns; timeouts and errors
                        ' only raise the loss.
                        If reply.Status = System.Net.NetworkInformation.IPStatus.Success Then
                            tracereplied(loop1) += 1
                            ' set data in datagrid
                            setrowcellvalue(loop1, reply.RoundtripTime.ToString + " ms", "Current Response Time")

                            ' average response time
                            Dim art As String
                            ' Cells hold text such as "25 ms"; dropping the last two characters
                            ' and trimming leaves "25" for CInt. Text in any other form makes CInt
                            ' throw, which the inner Catch swallows, so this row's later time
                            ' updates are skipped but its loss is still written.
                            art = UltraGrid1.Rows(loop1).Cells("Average Response Time").Value.ToString
                            art = Trim(Mid(art, 1, art.Length - 2))

                            Dim doubledouble As Long
                            ' Running average with no stored sum: the old average times the
                            ' previous reply count, plus the new time, divided by the current
                            ' count. An average of 20 ms after 3 replies and a 40 ms reply give
                            ' (20*3+40)/4 = 25 ms.
                            doubledouble = CInt(art) * (tracereplied(loop1) - 1)
                            doubledouble += reply.RoundtripTime

                            Dim simpledouble As Integer
                            simpledouble = CInt(doubledouble / tracereplied(loop1))

                            If Not isRunning Then Exit Sub

                            setrowcellvalue(loop1, simpledouble.ToString + " ms", "Average Response Time")

                            Dim MaxRsp, MinRsp As String
                            ' Max and min cells are stripped of their " ms" the same way before
                            ' comparing.
                            MaxRsp = UltraGrid1.Rows(loop1).Cells("Max Response Time").Value
                            MaxRsp = Trim(Mid(MaxRsp, 1, MaxRsp.Length - 2))
                            MinRsp = UltraGrid1.Rows(loop1).Cells("Min Response Time").Value
                            MinRsp = Trim(Mid(MinRsp, 1, MinRsp.Length - 2))

                            ' A reply replaces the max only when strictly larger and the min only
                            ' when strictly smaller, so equal times leave both cells alone.
                            If CInt(MaxRsp) < reply.RoundtripTime Then
                                setrowcellvalue(loop1, reply.RoundtripTime.ToString + " ms", "Max Response Time")
                            End If
                            If CInt(MinRsp) > reply.RoundtripTime Then
                                setrowcellvalue(loop1, reply.RoundtripTime.ToString + " ms", "Min Response Time")
                            End If

                        End If
                    Catch ex As Exception
                    End Try
                    If Not isRunning Then Exit Sub
                    ' The loss is the share of this row's pings that got no reply: 1 of 4 shows 25%.
                    Dim percentloss As String = Str(Int((tracecompleted(loop1) - tracereplied(loop1)) / tracecompleted(loop1) * 100))
                    ' Int drops the fraction and Str puts a leading space before a non-negative
                    ' number, so 1 lost of 3 shows " 33%".
                    setrowcellvalue(loop1, percentloss + "%", "Packet Loss")
nextloop:
                    Application.DoEvents()
                    If Not isRunning Then Exit Sub
                Next
                Application.DoEvents()
            Loop
        Catch ex As Exception
            ' Any error outside the per-ping Try ends tracing: it is logged and ResetTraceRoute
            ' stops the run.
            WriteToErrorLog(ex, False)
            ResetTraceRoute()
        End Try
    End Sub

    ''' <summary>
    ''' Clearing isRunning is what makes continoustrace leave its loop; the button text returns to
    ''' "Trace Route", the thread list is replaced with an empty one and the pushpin timer stops.
    ''' </summary>
    Public Sub ResetTraceRoute()
        Try
            isRunning = False
            setcontroltext(btntrace, "Trace Route")
            MasterThreadList = New ArrayList
            Timer_to_Update_Pushpins.Enabled = False

        Catch ex As Exception
            WriteToErrorLog(ex, False)
        End Try
    End Sub
#End Region

#Region "IP Tools SNMP Functions"

    ''' <summary>
    ''' Walks the system group with get-next requests, reading each answer back from Objects(0);
    ''' starting from the bare 1.3.6.1.2.1.1.1, the next OID is its .0 instance, so the seven passes
    ''' normally step through .1.0 to .7.0.
    ''' </summary>
    Public Sub SNMPQuery(ByVal RowIndex As Integer)
        Try
            Dim IPAddress As String = UltraGrid1.Rows(RowIndex).Cells("IP Address").Value.ToString

            Dim snmp As New Snmpmgr
            ' Set the general SNMP properties.
            SetSNMP(snmp, IPAddress)
            snmp.Objects.Clear()
            snmp.Objects.Add(New SNMPObject("1.3.6.1.2.1.1.1", Nothing, SNMPObjectTypes.otOctetString))

            Dim oiddesc As String
            Dim counter As Integer = 1
            Do
                Try
                    ' Send errors are ignored here; the check below skips the value when the OID
                    ' isn't one oidToName knows or ErrorStatus isn't zero.
                    snmp.SendGetNextRequest()
                Catch ex As Exception

                End Try
                oiddesc = oidToName(snmp.Objects.Item(0).Oid.ToString)
                ' oidToName returns an unknown OID unchanged, so a differing result means a mapped
                ' name, which is also the grid column key written to.
                If oiddesc <> snmp.Objects.Item(0).Oid.ToString AndAlso snmp.ErrorStatus = 0 Then
                    If oiddesc = "Up Time" Then
                        ' CInt throws for an uptime beyond the Integer range; the outer Catch then
                        ' logs it and the rest of the walk is abandoned.
                        uptimeconvert(CInt(snmp.Objects.Item(0).Value.ToString), RowIndex, oiddesc)
                    ElseIf oiddesc = "Description" Then
                        Descrp(snmp.Objects.Item(0).Value.ToString, RowIndex, oiddesc)
                    ElseIf oiddesc = "Supported OSI Layers" Then
                        SupportedIOS(RowIndex, CInt(snmp.Objects.Item(0).Value.ToString))
                    Else
                        setrowcellvalue(RowIndex, snmp.Objects.Item(0).Value.ToString, oiddesc)
                        UltraGrid1.Rows(RowIndex).Cells(oiddesc).Value = snmp.Objects.Item(0).Value.ToString
                    End If

                End If
                ' Seven passes, one per value of the system group.
                counter += 1
            Loop Until counter > 7

        Catch ex As Exception
            WriteToErrorLog(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' The after-trace work for one hop, run on its own thread by StartSNMP with the zero-based row
    ''' index: the forward DNS of its reverse name, then its SNMP system group.
    ''' </summary>
    Public Sub RunSnmpsingleHop(ByVal RowIndex As Object)
        AfterTrace(CInt(RowIndex))
        SNMPQuery(CInt(RowIndex))
    End Sub

    ''' <summary>
    ''' Last Boot: the time now less the uptime that uptimeconvert split into days, hours, minutes
    ''' and seconds.
    ''' </summary>
    Public Sub bootsolve(ByVal rowindex As Integer, ByVal days As Integer, ByVal hours As Integer, ByVal minutes As Integer, ByVal seconds As Integer)
        Try
            ' The split uptime is rebuilt as a TimeSpan and taken from the local clock; the result
            ' is shown in the current culture's default date format.
            Dim lastboot As Date = Now.Subtract(New TimeSpan(days, hours, minutes, seconds))
            setrowcellvalue(rowindex, lastboot.ToString, "Last Boot")
        Catch ex As Exception
            WriteToErrorLog(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Maps the seven system-group instance OIDs to column names; any other OID comes back
    ''' unchanged so the caller can tell it apart.
    ''' </summary>
    Private Function oidToName(ByVal oid As String) As String
        Select Case oid
            Case "1.3.6.1.2.1.1.1.0"
                Return "Description"
            Case "1.3.6.1.2.1.1.2.0"
                Return "System OID"
            Case "1.3.6.1.2.1.1.3.0"
                Return "Up Time"
            Case "1.3.6.1.2.1.1.4.0"
                Return "Contact"
            Case "1.3.6.1.2.1.1.5.0"
                Return "System Name"
            Case "1.3.6.1.2.1.1.6.0"
                Return "Location"
            Case "1.3.6.1.2.1.1.7.0"
                Return "Supported OSI Layers"
            Case Else
                Return oid
        End Select
    End Function

    ''' <summary>
    ''' The uptime is in hundredths of a second; it is cut to whole seconds and split down. 9000000
    ''' gives 90000 s, so 1500 min and 0 s, so 25 h and 0 min, so 1 day and 1 hour, which bootsolve
    ''' then takes from the current time.
    ''' </summary>
    Public Sub uptimeconvert(ByVal uptime As Integer, ByVal rowindex As Integer, ByVal cellid As String)
        Try
            Dim uptimestr As String
            Dim seconds, minutes, hours, days As Long
            Dim uptimedouble As Long

            uptimedouble = uptime
            ' Int floors, so leftover hundredths are dropped rather than rounded.
            seconds = Int(uptimedouble / 100)
            minutes = Int(seconds / 60)
            seconds = seconds Mod 60
            hours = Int(minutes / 60)
            minutes = minutes Mod 60
            days = Int(hours / 24)
            hours = hours Mod 24

            uptimestr = days.ToString + " days,  " + hours.ToString + " hours,   " + minutes.ToString + " minutes,   " + seconds.ToString + " seconds"

            setrowcellvalue(rowindex, uptimestr, cellid)

            bootsolve(rowindex, CInt(days), CInt(hours), CInt(minutes), CInt(seconds))

        Catch ex As Exception
            WriteToErrorLog(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the description into three cells. For "Router OS (IMG-X), Version 12.4, build" the
    ''' text before the first "(" gives "Router OS ", the text up to the next ")" gives "IMG-X", and
    ''' the text after "Version" up to the next comma gives " 12.4", spaces kept.
    ''' </summary>
    Public Sub Descrp(ByVal zzDescription As String, ByVal rowindex As Integer, ByVal cellid As String)
        Try
            Dim prodid, imgid, versionid As String
            Dim VerSel, ProdSel, ImgSel As Integer
            Dim indexwork As String = zzDescription

            ProdSel = InStr(indexwork, "(")
            ' With no "(" the length here is -1, Mid throws, and the Catch logs it with none of
            ' the three cells written.
            prodid = Mid(indexwork, 1, ProdSel - 1)
            ImgSel = InStr(ProdSel, indexwork, ")")
            imgid = Mid(indexwork, ProdSel + 1, ImgSel - ProdSel - 1)
            VerSel = InStr(ImgSel, indexwork, "Version")
            ' Adding 7 skips the word "Version" itself.
            Dim SecVer As Integer = InStr(VerSel + 7, indexwork, ",")
            versionid = Mid(indexwork, VerSel + 7, SecVer - VerSel - 7)


            setrowcellvalue(rowindex, prodid, "Description")
            setrowcellvalue(rowindex, imgid, "IOS Image")
            setrowcellvalue(rowindex, versionid, "IOS Version")

        Catch ex As Exception
            WriteToErrorLog(ex, False)
        End Try
    End Sub

    ''' <summary>
    ''' Each bit i of the value, from 0 to 6, marks layer i+1; 72 is 64 plus 8, bits 6 and 3, so
    ''' layers 7 and 4 give "Transport, Application".
    ''' </summary>
    Public Sub SupportedIOS(ByVal rowindex As Integer, ByVal supios As Integer)
        Try
            Dim rtnString, commaPlace As String
            Dim supportedLayers() As Boolean
            Dim test As Object
            Dim i, counter As Integer

            rtnString = ""
            ' Eight slots so layers 1 to 7 index directly; slot 0 is never used.
            ReDim supportedLayers(7)
            test = supios

            For i = 0 To 6 Step 1
                If (test And Math.Pow(2, i)) = Math.Pow(2, i) Then
                    supportedLayers(i + 1) = True
                End If
            Next

            ' Names are added from layer 1 upward, so the list is always in layer order.
            For counter = 0 To 6
                If supportedLayers(counter + 1) Then
                    If counter + 1 = 1 Then
                        ' An empty string compares equal to Nothing in VB, so only the first name
                        ' goes in without a leading comma.
                        If rtnString = Nothing Then
                            commaPlace = Nothing
                        Else
                            commaPlace = ", "
                        End If
                        rtnString += commaPlace + "Physical"
                    ElseIf counter + 1 = 2 Then
                        If rtnString = Nothing Then
                            commaPlace = Nothing
                        Else
                            commaPlace = ", "
                        End If
                        rtnString += commaPlace + "DataLink"
                    ElseIf counter + 1 = 3 Then
                        If rtnString = Nothing Then
                            commaPlace = Nothing
                        Else
                            commaPlace = ", "
                        End If
                        rtnString += commaPlace + "Network"
                    ElseIf counter + 1 = 4 Then
                        If rtnString = Nothing Then
                            commaPlace = Nothing
                        Else
                            commaPlace = ", "
                        End If
                        rtnString += commaPlace + "Transport"
                    ElseIf counter + 1 = 5 Then
                        If rtnString = Nothing Then
                            commaPlace = Nothing
                        Else
                            commaPlace = ", "
                        End If
                        rtnString += commaPlace + "Session"
                    ElseIf counter + 1 = 6 Then
                        If rtnString = Nothing Then
                            commaPlace = Nothing
                        Else
                            commaPlace = ", "
                        End If
                        rtnString += commaPlace + "Presentation"
                    ElseIf counter + 1 = 7 Then
                        If rtnString = Nothing Then
                            commaPlace = Nothing
                        Else
                            commaPlace = ", "
                        End If
                        rtnString += commaPlace + "Application"
                    End If
                End If
            Next

            ' A value with none of the low seven bits set writes an empty cell.
            setrowcellvalue(rowindex, rtnString, "Supported OSI Layers")

        Catch ex As Exception
            WriteToErrorLog(ex, False)
        End Try
    End Sub

#End Region

#Region "Sub Form Events"

    ''' <summary>
    ''' Each tick adds 10 until the bar reaches 100, then it wraps to 0; from 0 it reaches 100 after
    ''' ten ticks and drops back on the eleventh.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            If ProgressBar1.Value >= 100 Then
                ProgressBar1.Value = 0
                ProgressBar1.Text = "Tracing"
            Else
                ProgressBar1.Value += 10
                ProgressBar1.Text = "Tracing"
            End If
        Catch ex As Exception
            WriteToErrorLog(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' The host name is saved before FormClosingCode runs, so it is kept even if that code throws.
    ''' </summary>
    Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            My.Settings.TraceHost = txtHostname.Text
            My.Settings.Save()
            FormClosingCode()

        Catch ex As Exception
            WriteToErrorLog(ex, False)
        End Try
    End Sub

#End Region

End Class
