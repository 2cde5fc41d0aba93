Imports System.Threading
Imports System.Math

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "Print Grid"
    Public Sub print()
        Try
            Dim o_PrintPreviewDialog As New PrintPreviewDialog
            Dim PrintOptForm As New PrintOptForm
            If PrintOptForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
                UltraGridPrintDocument1.Grid = UltraGrid1

                UltraGridPrintDocument1.Header.Appearance.Image = My.Resources.PrintHeader

                UltraGridPrintDocument1.Header.TextCenter = "Trace Route Plus"

                UltraGridPrintDocument1.DefaultPageSettings.Landscape = True
                o_PrintPreviewDialog.Document = UltraGridPrintDocument1
                ' The option form's text replaces the default center header set above.
                UltraGridPrintDocument1.Header.TextCenter = PrintOptForm.txtcenterhead.Text.ToString
                UltraGridPrintDocument1.Header.TextLeft = PrintOptForm.txtleftheader.Text.ToString

                UltraGridPrintDocument1.Header.TextRight = PrintOptForm.txtRighthead.Text.ToString



                o_PrintPreviewDialog.Document = UltraGridPrintDocument1


                ' The grid is printed once the preview is closed (the preview dialog itself
                ' returns no OK); cancelling the options form skips both.
                o_PrintPreviewDialog.ShowDialog()
                o_PrintPreviewDialog.Document.Print()
            End If
            PrintOptForm.Dispose()
            o_PrintPreviewDialog.Dispose()

            Return

        Catch ex As Exception
            Errors.WriteToErrorLog(ex, False)
        End Try
    End Sub
#End Region


#Region "Start TraceRoute Process"


    ' This is the control we will use to trace the hops.

#End Region

#Region "Start Trace Route_Click"
    Private Sub txtHostname_KeyPress2(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHostname.KeyPress
        ' Enter in the host box acts like the button, so it also stops a running trace.
        If e.KeyChar = Chr(13&) Then ' if user presses enter, then process enter
            Start_Trace_Route_Button()
        End If
    End Sub

    Private Sub btntrace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btntrace.Click
        ' The button starts a trace, or stops the one running, as Enter in the host box does.
        Start_Trace_Route_Button()
    End Sub


#End Region


#Region "staet Tracking"
    ''' <summary>
    ''' Toggles. The first press starts a trace plus a CleanUp(False) watcher; the next press sets
    ''' isRunning False, which ends that watcher, and starts CleanUp(True) to stop everything.
    ''' </summary>
    Private Sub Start_Trace_Route_Button()
        If isRunning = False Then ' we are not running so lets start
            Reset_All_Variable_For_A_New_TraceRoute_Run() ' reset variables
            Me.btntrace.Text = "Stop" ' change button display
            isRunning = True

            DNS_Controls_Running = 0
            Call do_trace()  'Tool 1, start trace route in new thread
            TraceTime.Enabled = True
            Dim thd_Cleanup As New Thread(AddressOf CleanUp)
            thd_Cleanup.Name = "CleanUp"
            thd_Cleanup.Start(False)


        Else
            isRunning = False
            'we are running so lets stop

            Me.btntrace.Text = "Trace Route"
            Dim thd_Cleanup As New Thread(AddressOf CleanUp)
            thd_Cleanup.Name = "CleanUp"        ' Start cleanup to stop all threads
            thd_Cleanup.Start(True)

        End If

    End Sub

#End Region

#Region "do Trace"

    Public Sub do_trace()
        Try
            ' clear all verables that use a last reset

            UltraDataSource1.Rows.Clear() ' clear all entries from grid

            Dim ind2 As Integer
            Dim NewGridRow As Infragistics.Win.UltraWinGrid.UltraGridRow
            ' Creates 32 placeholder rows so hop N can be written straight into row N-1 as hop
            ' events arrive; rows past the final hop are removed by CleanUp.
            For ind2 = 1 To 32
                NewGridRow = UltraGrid1.DisplayLayout.Bands(0).AddNew() ' add a empty row to datasource/grid
                NewGridRow.Cells("Reverse DNS").Value = " "
                NewGridRow.Update()
            Next ind2


            UltraGrid1.DisplayLayout.Bands(0).SortedColumns.Clear()
            UltraGrid1.DisplayLayout.Bands(0).Columns("HOP").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Ascending

            ' represents a local processing thread.
            Dim Trace1 As New Thread(AddressOf Me.traceroute)
            Trace1.Name = "traceroute"
            Try
                Total_Hops = 0
                Ipinfo1.Reset()
                If Trace1.IsAlive Then Trace1.Abort()

                Dim Looper As Integer
                ' Hop arrays are indexed by hop number from 1 to 32, and index 0 is not used.
                ' Drawn is cleared so every located hop gets a fresh pin on the cleared map.
                For Looper = 1 To 32
                    HopLocations(Looper).found = False
                    HopLocations(Looper).Drawn = False
                Next Looper
                ' The page may not be loaded (no browser engine under Mono): guarded as draw_a_line is.
                If Web_MVE.Document IsNot Nothing Then Web_MVE.Document.InvokeScript("DeleteAllShape")

                ' Host names are cleared for indexes 1 to 64, while the other hop arrays use 1 to
                ' 32.
                For Looper = 1 To 64 ' Zero out host name array
                    IP_Hop_name(Looper) = ""
                Next Looper


                For I = 1 To 32

                    City_Was_It_Found(I) = False

                    'ok, lets clean out all of the coordinates from the last trace

                    For IN1 = 1 To 16
                        ' Row I-1 of the second grid matches hop I; cells 1 to 16 are blanked and
                        ' cell 0 is left as it is.
                        UltraGrid.Rows(I - 1).Cells(IN1).Value = " "
                    Next IN1

                Next I

                UltraGrid1.ActiveRow = UltraGrid1.Rows(0)

                Traccing = True
                ProgressBar1.Value = 0
                ProgressBar1.Text = "Tracing"

                setstatustext("Starting Trace Route...")

                Timer2.Enabled = True  'UPDATE GRID
                Timer_to_Update_Pushpins.Enabled = True ' update map more often


                Trace1.Start(txtHostname.Text) ' start the trace route thread

                ' Listed threads are aborted by CleanUp(True) and polled by CleanUp(False).
                MasterThreadList.Add(Trace1) ' Add to list of threads, so we can kill all threads if the user stops the trace route

            Catch Ex As Exception
                Errors.WriteToErrorLog(Ex, False)
            End Try

        Catch ex As Exception
            Errors.WriteToErrorLog(ex, False)
        End Try
    End Sub


#End Region

#Region "TrceRout"

#Region "Traceroute"

    ' Traceroute -- This procedure encapsulates all actions needed to traceroute a machine.
    ' It is meant to be run within a thread.
    ' It will add a hop to the grid for every intermediate machine
    ' between Me and the Destination specified.
    '
    ' It takes 1 parameter, a String that is the address to be traced to.
    '
    Public Sub traceroute(ByVal destination As String)

        Try

            setstatustext("Initializing Trace Route...")


            zzMasterlatlong = New ArrayList

            ' Traccing is a shared flag checked once here; the trace does not start if it is
            ' False.
            If Traccing = False Then Exit Sub ' cancel trace route button was pressed

            setstatustext("Tracing Route...")

            Dim TraceFailed As String
            TraceFailed = False
            Dim HostToTrace As String


            HostToTrace = Trim(destination)


            ' The new control is kept in TraceRtControl so Interrupt and Idle calls elsewhere
            ' reach the current trace.
            Dim TraceCTL As New nsoftware.IPWorks.Traceroute
            TraceRtControl = TraceCTL
            AddHandler TraceCTL.OnHop, AddressOf TraceCTL_OnHop
            Try
                ' Hop events reach TraceCTL_OnHop while TraceTo runs.
                TraceCTL.TraceTo(HostToTrace)  'start trace route
            Catch Ex As Exception
                Errors.WriteToErrorLog(Ex, False)
                ' Only this exact error text shows a message box; other failures are only logged.
                If Ex.Message = "System error: The requested name is valid, but no data of the requested type was found" Then

                    MessageBox.Show("An error occured while trying to perform a trace route, please verify the host and try again.", "Trace Route Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)  ' popup not a valid DNS name to user
                End If
            End Try

        Catch ex As Exception
            Errors.WriteToErrorLog(ex, False)
        End Try

    End Sub

    Private Sub TraceCTL_OnHop(ByVal sender As Object, ByVal e As nsoftware.IPWorks.TracerouteHopEventArgs)
        ' We have hit a hop.  After receiving the hop, update the UI with the info we have.
        Try
            Dim NewRow As New rowinfo
            NewRow.reply = e.HostAddress
            NewRow.ttl = e.HopNumber
            NewRow.tmp = e.Duration
            ' Hop number N maps to grid row N-1, so hop 1 lands in row 0.
            If Val(e.HopNumber) > 0 Then ' to add empty rows
                setrowcellvalue(e.HopNumber - 1, e.HopNumber.ToString, "HOP")
            End If
            If Len(e.HostAddress.ToString) > 0 Then
                setrowcellvalue(e.HopNumber - 1, e.HostAddress.ToString, "IP Address")
            End If
            Dim I As Integer
            I = e.HopNumber - 1

            ' An empty address means no reply for this hop. Total_Hops still grows so the row
            ' holding "* * *" survives trimming, and no DNS lookup is started.
            If Trim(e.HostAddress) = "" Then
                setrowcellvalue(I, "* * *", "IP Address")
                If Total_Hops < e.HopNumber Then
                    Total_Hops = e.HopNumber
                End If
                Exit Sub
            End If
            Try
                ' Only one reply is known at this point, so current, average, max and min all show
                ' the same duration and loss starts at 0%. Example: a 23 ms reply shows "23 ms" in
                ' all four columns.
                setrowcellvalue(I, e.Duration.ToString + " ms", "Current Response Time")
                setrowcellvalue(I, e.Duration.ToString + " ms", "Average Response Time")
                setrowcellvalue(I, e.Duration.ToString + " ms", "Max Response Time")
                setrowcellvalue(I, e.Duration.ToString + " ms", "Min Response Time")
                setrowcellvalue(I, "0%", "Packet Loss")
            Catch Ex As Exception
            End Try
            ' The address is stored before the query starts, because DNS_Control_Complete finds
            ' the hop by matching the reply's txt against this array.
            IP_Hop_address(e.HopNumber) = Trim(e.HostAddress)
            DNS_Controls(e.HopNumber).QueryType = nsoftware.IPWorks.DnsQueryTypes.qtReverse
            ' txt carries the queried address back to DNS_Control_Complete, which reads it from
            ' the sender.
            DNS_Controls(e.HopNumber).txt = e.HostAddress
            DNS_Controls(e.HopNumber).Query(e.HostAddress) ' do dns lookup
            DNS_Controls_Running = DNS_Controls_Running + 1
            If Total_Hops < e.HopNumber Then
                Total_Hops = e.HopNumber
            End If
            HopLocations(e.HopNumber).Description = "Hop#" & Str$(e.HopNumber) & " - " & e.HostAddress.ToString
        Catch Ex As Exception
            Errors.WriteToErrorLog(Ex, False)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Clears hop state and interrupts pending DNS lookups and the previous trace before a new
    ''' trace starts.
    ''' </summary>
    Public Sub Reset_All_Variable_For_A_New_TraceRoute_Run()
        Try
            Ipinfo1.Reset()

            Dim Str_Looper As Integer
            Dim ProgressLooper As Integer
            For Str_Looper = 1 To 32
                HopLocations(Str_Looper).found = False
                IP_Hop_address(Str_Looper) = ""
                HopLocations(Str_Looper).Displayed_Text = ""
                HopLocations(Str_Looper).Drawn = False
                HopLocations(Str_Looper).Lat = 0.0#
                HopLocations(Str_Looper).Lon = 0.0#
                HopLocations(Str_Looper).Description = ""
            Next Str_Looper
            For ProgressLooper = 1 To 32
                DNS_Controls(ProgressLooper).Interrupt()
            Next ProgressLooper
            Application.DoEvents()
            ' KilLtraceRout runs on its own thread so this method does not wait on the trace
            ' control's Interrupt.
            Dim traceRoutKiller As New Thread(AddressOf KilLtraceRout)
            traceRoutKiller.Start()

        Catch Ex As Exception
            Errors.WriteToErrorLog(Ex, False)
        End Try


    End Sub

#End Region


    Public Sub KilLtraceRout()

        Try
            ' Before the first trace TraceRtControl is Nothing; the resulting exception is
            ' ignored.
            TraceRtControl.Interrupt() 'stop trace route control
        Catch ex As Exception
        End Try
    End Sub



    '=========================================================================================
    '=   Cleanup
    '=========================================================================================
    Public Sub CleanUp(ByVal stopallthreads As Boolean)
        'stopallthreads = false if we are just wanting to stop threads after the trace is complete
        'true, if the user hit the stop button

        Try
        ' True comes from the Stop button and tears everything down at once. False comes from a
        ' new trace and polls until the trace, its DNS lookups and the listed threads have all
        ' finished.
        If stopallthreads = True Then 'stop all threads
            Try
                TraceRtControl.Interrupt()
                TraceRtControl.Dispose()
            Catch ex As Exception
            End Try

            For Loop1 As Integer = 0 To MasterThreadList.Count - 1
                Try
                    Dim Xthread As Thread = MasterThreadList(Loop1)
                    Xthread.Abort()

                Catch ex As Exception
                End Try
            Next
            ' A new list replaces the old one, so aborted threads are no longer polled.
            MasterThreadList = New ArrayList

            For Looper As Integer = 1 To 32
                Try
                    ' Only busy DNS controls are interrupted, and an exception from one control
                    ' does not stop the rest.
                    If DNS_Controls(Looper).Idle = False Then
                        DNS_Controls(Looper).Interrupt()
                    End If
                Catch ex As Exception
                End Try
            Next
            ' Counts down so RemoveAt never shifts a row not yet visited. Rows 0 to Total_Hops-1
            ' hold hops 1 to Total_Hops; with 32 rows and Total_Hops 12 this removes indices 31
            ' down to 12.
            For Loop2 As Integer = UltraDataSource1.Rows.Count - 1 To Total_Hops Step -1 'Empty Hops added to screen by filling
                'the screen but not used after a trace
                'due to less than 32 hops not present
                Try
                    UltraDataSource1.Rows.RemoveAt(Loop2) ' delete extra rows in grid

                Catch ex As Exception
                End Try
            Next Loop2

            ResetTraceRoute() 'button.text to"Trace Rout",light gray
            Exit Sub
#Region "Cleanup Trace Completed Successfully, start up SNMP,Continuos Trace"

        Else
            System.Threading.Thread.Sleep(1000) ' wait 1 second

            Dim closedown As Boolean = False
            Dim s1Removed As Boolean = False

            ' Repeats until the trace is judged complete and closedown is set, or until isRunning
            ' turns False, which exits at any of the checks below.
            Do
                Application.DoEvents()

                Try
                    ' step 1 - are all threads done in the master list
                    If TraceRtControl.Idle = True Then ' yes, it is
                        Dim Idleall As Boolean
                        Idleall = True

                        For Looper = 0 To MasterThreadList.Count - 1
                            If isRunning = False Then
                                Exit Sub
                            End If
                            Try

                                Dim Xthread As Thread = MasterThreadList(Looper)
                                If Xthread.IsAlive = True Then ' Is this thread still waiting to be complete dns lookup
                                    ' Only named threads count as busy, so an unnamed thread in
                                    ' the list, such as the SNMP starter added below, does not
                                    ' hold this loop open.
                                    If Xthread.Name <> Nothing Then 'Is alive
                                        Idleall = False
                                    End If
                                End If
                            Catch ex As Exception
                            End Try
                        Next
                        '---------
                        System.Threading.Thread.Sleep(500) ' wait 1/2 second
                        Application.DoEvents()

                        ' The trace control must still be idle after the half second wait; a trace
                        ' that started meanwhile makes this pass count as busy.
                        If TraceRtControl.Idle = False Then ' has a new trace started?
                            Idleall = False
                        End If
                        Application.DoEvents()

                        If isRunning = False Then Exit Sub
                        'if no trace has started then check to see if we are done,
                        'no new trace after 1/2 second
                        If Idleall = True Then ' nope, any trace running?
                            ' step 2
                            For Looper = 1 To 32
                                Try

                                    If DNS_Controls(Looper).Idle = False Then Idleall = False ' always make sure all dns controls are free
                                Catch ex As Exception
                                End Try
                            Next

                            '-------------
                            If Idleall = True Then ' Yes All Threads are Idle, trace is complete
                                If isRunning = False Then Exit Sub
                                'all done showing the trace rout on the screen
                                'and dns complete for all hops, its time to clean up the screen
                                If s1Removed = False Then ' make sure only do this once
                                    s1Removed = True
                                    For Loop3 As Integer = UltraDataSource1.Rows.Count - 1 To Total_Hops Step -1 'Remove
                                        'all rows not connected to the traceroute
                                        UltraDataSource1.Rows.RemoveAt(Loop3)
                                    Next Loop3
                                    LoggingForm.LogData("Initial Trace Route Complete")

                                    If My.Settings.Snmp_ON = True Then
                                        LoggingForm.LogData("Initializing SNMP")
                                        Dim TraceRRow As New Thread(AddressOf StartSNMP) ' starting new thread
                                        TraceRRow.Start()
                                        MasterThreadList.Add(TraceRRow) ' Add to list of threads, so we can kill all threads
                                        '    if the user stops the trace route
                                        System.Threading.Thread.Sleep(200)
                                        ' Forces one more polling pass after SNMP is started,
                                        ' before the continuous trace or reset step can run.
                                        Idleall = False
                                    End If
                                End If
                            End If

                            '-----------  Early SNMP Finished &&  look for next trace ???

                            If Idleall = True Then
                                If isRunning = False Then Exit Sub
                                ' With continuous tracing a new trace starts on its own thread;
                                ' otherwise the button returns to its idle state. Either way
                                ' closedown ends the loop.
                                If My.Settings.Continuostrace = True Then
                                    closedown = True
                                    Dim TraceNewStartRow As New Thread(AddressOf continoustrace) ' starting new thread
                                    TraceNewStartRow.Start() ' start trace route

                                Else
                                    closedown = True
                                    ResetTraceRoute() 'button.text to"Trace Rout",light gray
                                End If
                                TraceTime.Enabled = False

                            End If
                        End If
                    End If
                    Application.DoEvents()
                Catch
                    Application.DoEvents()
                End Try
                '-----------------------------
                Application.DoEvents() ' so can cleanup during infinite loop
                If isRunning = False Then Exit Sub

            Loop Until closedown = True

#End Region


        End If
        Catch Ex1 As Exception
            Errors.WriteToErrorLog(Ex1, False)
        End Try
    End Sub


#Region "dns set"

#End Region



    ''' <summary>
    ''' Runs when a reverse lookup finishes. Every hop whose stored address equals the queried one
    ''' is updated, so an address seen at two hops gets the name in both rows, and one location
    ''' lookup thread is started per matching hop.
    ''' </summary>
    Private Sub DNS_Control_Complete(ByVal sender As Object, ByVal e As nsoftware.IPWorks.DnsResponseEventArgs)

        Dim s1 As String
        Dim s2 As String
        Try
            ' A reply with no records leaves the name empty instead of failing.
            s1 = sender.records(0).fieldvalue.ToString
        Catch ex As Exception
            s1 = ""
        End Try


        s2 = Trim(sender.txt)
        If isRunning = False Then Exit Sub
        Try
            For I2 = 1 To 32
                If Trim(s2) = Trim(IP_Hop_address(I2)) Then ' find hop

                    IP_Hop_name(I2) = s1
                    setrowcellvalue(I2 - 1, IP_Hop_name(I2), "Reverse DNS")
                    Dim thread_Get_Lat_Long As New Thread(AddressOf Get_Latitude_Longitude)

                    ' do lat/long from server program

                    Thread_Vars.s1 = s1
                    Thread_Vars.s2 = s2
                    Thread_Vars.i2 = 1 ' need this so the unknown countries do not look for lat / lon
                    Thread_Vars.i1 = I2

                    ' i2 = 0 tells Get_Latitude_Longitude there is no name to locate.
                    If s1 = "" Then
                        Thread_Vars.i2 = 0
                    End If

                    thread_Get_Lat_Long.Start(Thread_Vars)

                End If
            Next

            Application.DoEvents()
        Catch Ex As Exception
            Errors.WriteToErrorLog(Ex, False)
        End Try

    End Sub

#Region "Draw push"

    Private Sub Draw_PushPin_On_Map(ByVal Lat As Double, ByVal Long1 As Double, ByVal hopcount As Integer, ByVal Displayed_Text As String, ByVal outstr As String)
        Try


            Dim results2() = New Object() {Lat, Long1, hopcount, Displayed_Text, outstr}
            Web_MVE.Document.InvokeScript("AddPushpin", results2)

        Catch ex As Exception
            Errors.WriteToErrorLog(ex, False)
        End Try
    End Sub
#End Region


#Region "Update Push Pin"

    Private Sub Timer_to_Update_Pushpins_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_to_Update_Pushpins.Tick

        Try
            Dim J, K As Integer
            Dim distance As Double

            For J = 1 To 32

                ' A hop counts as found unless both coordinates are exactly 0.0, so a location at
                ' (0, 0) is treated as unknown.
                HopLocations(J).found = True

                If HopLocations(J).Lat = 0.0 And HopLocations(J).Lon = 0.0 Then 'lat or long = real 0.0,
                    HopLocations(J).found = False ' ok you have not been found

                End If

            Next J
            ' Ok we know what hops have lat/long
            Dim balloonorig As Integer
            Dim balloontext As String
            For J = 1 To 32
                balloonorig = J
                HopLocations(J).Displayed_Text = ""
                balloontext = ""
                If HopLocations(J).found Then
                    ' The hop has lat/long
                    'step 1 remove duplicate balloons <--------
                    For K = 1 To 32
                        If HopLocations(J).Drawn = False And K <> J Then ' we have a possible duplicate 
                            If HopLocations(J).Lat = HopLocations(K).Lat And HopLocations(J).Lon = HopLocations(K).Lon Then
                                ' mark this balloon as being
                                ' a duplicate, and find the first one
                                If HopLocations(J).Displayed_Text = "" Then
                                    HopLocations(J).Displayed_Text = "!" ' mark as balloon 1
                                End If
                                HopLocations(J).Displayed_Text = HopLocations(J).Displayed_Text & "!" ' this is a balloon we want to merge
                                balloontext = balloontext + HopLocations(K).Description & "<br>"
                                If K < balloonorig Then
                                    balloonorig = K
                                End If
                            End If
                        End If
                    Next K
                    balloontext = balloontext + HopLocations(J).Description & "<br>"
                    ' Each hop is drawn once per trace; Drawn is cleared only when a new trace
                    ' starts, so later merges do not redraw existing pins.
                    If HopLocations(J).Drawn = False Then ' redraw only new sets of coordinates
                        HopLocations(J).Drawn = True
                        Draw_PushPin_On_Map(HopLocations(J).Lat, HopLocations(J).Lon, balloonorig, HopLocations(J).Displayed_Text, balloontext)
                    End If

                End If
            Next J
            'Do not redraw the map lines, if all cords have already been sent to the map for lines
            Dim new_Lat_Long_String As String
            Dim old_Lat_Long_String As String
            Dim Cities_found As Integer
            new_Lat_Long_String = ""
            old_Lat_Long_String = ""
            Cities_found = 0
            ' Builds a flat "lat,lon,lat,lon" list of found hops in hop order. Example: two found
            ' hops give "40.7,-74.0,51.5,-0.1" once the trailing comma is removed.
            For J = 1 To 32
                If HopLocations(J).found = True Then
                    old_Lat_Long_String = old_Lat_Long_String + Trim(CStr(HopLocations(J).Lat)) + ","

                    old_Lat_Long_String = old_Lat_Long_String + Trim(CStr(HopLocations(J).Lon)) + ","
                    Cities_found = Cities_found + 1
                End If
            Next

            ' new_Lat_Long_String is always empty here, so this only trims the trailing comma from
            ' a non-empty list.
            If old_Lat_Long_String <> new_Lat_Long_String And Len(old_Lat_Long_String) > 0 Then
                old_Lat_Long_String = old_Lat_Long_String.Substring(0, Len(old_Lat_Long_String) - 1)
            End If

            new_Lat_Long_String = "" ' zero out lat/long


            Dim [paramArray](0) As Object
            [paramArray](0) = New [String](old_Lat_Long_String)

            ' The whole line is resent on every tick, as an empty string when no hop is found.
            If Web_MVE.Document IsNot Nothing Then
                Web_MVE.Document.InvokeScript("draw_a_line", [paramArray])

            End If

            Dim First As Boolean = False
            Dim sngLatFrom As Double
            Dim sngLongFrom As Double
            Dim sngLatTo As Double
            Dim sngLongTo As Double = Nothing
            Dim TotalDistance As Double = 0.0#
            Dim CurrentDistance As Double = 0.0#


            ' Walks found hops in order: TotalDistance sums each segment from the previous found
            ' hop, and distance measures from the first found hop.
            For J = 1 To 32
                If HopLocations(J).found Then
                    If First Then
                        CurrentDistance = zdistance(HopLocations(J).Lat, HopLocations(J).Lon, sngLatFrom, sngLongFrom, "M")
                        TotalDistance = TotalDistance + CurrentDistance
                        distance = zdistance(HopLocations(J).Lat, HopLocations(J).Lon, sngLatTo, sngLongTo, "M")

                    End If
                    'set the new From values to what the To was
                    sngLatFrom = HopLocations(J).Lat
                    sngLongFrom = HopLocations(J).Lon
                    'get the imediate To data
                    If Not First Then
                        sngLatTo = HopLocations(J).Lat
                        sngLongTo = HopLocations(J).Lon
                        First = True
                    End If

                End If
            Next J
        Catch ex As Exception
            Errors.WriteToErrorLog(ex, False)
        End Try

    End Sub

#End Region


    ''' <summary>
    ''' Invoke runs the update on the thread that owns the control and blocks the caller until it
    ''' finishes.
    ''' </summary>
    Private Sub setcontroltext(ByVal control As Control, ByVal value As String)
        ' Delegate method to allow multi-threaded interaction with
        ' the form's controls.
        Try
            If control.InvokeRequired Then
                ' Create Delegate
                Dim cb As New setcontroltextcallback(AddressOf setcontroltext)
                ' Execute method as the GUI thread that created the control, passing
                ' in what control to set and what the value to set it to.
                Me.Invoke(cb, New Object() {control, value})
            Else
                control.Text = value
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex, False)
        End Try

    End Sub

    Private Sub setstatustext(ByVal value As String)
        ' Delegate method to allow multi-threaded interaction with
        ' the status label.
        Try
            If lblStatus.InvokeRequired Then
                ' Create Delegate
                Dim cb As New setstatustextcallback(AddressOf setstatustext)
                ' Execute method as the GUI thread that created the control, passing
                ' in what control to set and what the value to set it to.
                Me.Invoke(cb, New Object() {value})
            Else
                lblStatus.Text = value
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex, False)
        End Try
    End Sub

#Region "set ultra grid"


    ''' <summary>
    ''' row is a zero-based index into the data source; an out-of-range row is logged, not rethrown.
    ''' </summary>
    Private Sub setrowcellvalue(ByVal row As Integer, ByVal value As String, ByVal key As String)

        Try

            UltraDataSource1.Rows(row).SetCellValue(key, value)

        Catch ex As Exception
            Errors.WriteToErrorLog(ex, False)
        End Try
    End Sub
#End Region


    Public Sub AfterTrace(ByVal RowI As Integer)
        Try

            Dim RevDNS As String
            RevDNS = UltraGrid1.Rows(RowI).Cells("Reverse DNS").Value.ToString


            If RevDNS <> "" Then
                ' Calling the ipinfo control on the form and using the resolvename method
                Dim cityinfo As String = Ipinfo2.ResolveName(RevDNS).ToString
                setrowcellvalue(RowI, cityinfo, "Forward DNS")
            End If

        Catch ex As Exception
            Errors.WriteToErrorLog(ex, False)
        End Try
    End Sub


#Region "StartSNMP"
    Public Sub StartSNMP()

        ' Starts one thread per grid row, passing the zero-based row index; these threads are not
        ' added to MasterThreadList.
        For I As Integer = 0 To UltraGrid1.Rows.Count - 1
            Dim SnmpUpdate As New Thread(AddressOf RunSnmpsingleHop) ' starting new thread
            SnmpUpdate.Start(I)
        Next I
    End Sub


#End Region
End Class
