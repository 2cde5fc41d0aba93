' Loads the lists of DNS blacklist servers for IPv4 and IPv6 into shared arrays and grids, queries
' each active IPv4 server for a reversed address, and turns each answer into grid status, colors,
' a running total and a pie chart. Read_Blackist_Server_File must run before DNS_BL_Lookup,
' because Build_Blacklist fills blacklist_unique, indexes and the grid rows that the lookup walks
' and that getIndex searches. Answers arrive in Dns1_OnResponse, which copies each positive record
' into a threadinfo slot and starts populategrid on a new thread; populategrid then re-invokes
' itself on the UI thread to mark the row. The shared flag quering is checked at many points, so
' clearing it stops queries and grid updates part way.
Imports nsoftware.IPWorks
Imports System.Data.SQLite
Imports System.Threading

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies columns 0 to 8 of every dnsblfile row into blacklist, then hands each server name in
    ''' column 0 to Build_Blacklist. Any exception is logged and ends the loop, so rows after a
    ''' failing one are not loaded.
    ''' </summary>
    Public Sub Read_Blackist_Server_File()
        Try
            Me.DnsblTableAdapter.Fill(Me.NR4DataSet.dnsbl) 'Load the NR4Blacklist Grid

            ' Setting number_of_sites to 0 makes Build_Blacklist's duplicate scan start empty, so
            ' entries left in blacklist_unique from an earlier load are overwritten rather than
            ' matched.
            blacklistuniquecount = 0
            bl.number_of_records = 0
            bl.number_of_sites = 0
            ' number_of_records is read from DNSBLFileDataSet, which this method does not fill,
            ' not from the rows returned by the query below.
            bl.number_of_records = Me.DNSBLFileDataSet.dnsblfile.Rows.Count
            Dim sqlcmd As String = "Select * From dnsblfile" & vbCrLf
            Dim rst As ArrayList = sqlGetCommand(sqlcmd)
            For cRow = 0 To rst.Count - 1
                ' By the uses in this class, column 0 holds the server name, 1 the active flag, 2
                ' the URL, 5 a return code and 6 its description; a row with fewer than nine
                ' fields throws and is caught below.
                For i = 0 To 8
                    blacklist(cRow, i) = rst(cRow)(i).ToString
                Next
                Build_Blacklist(blacklist(cRow, 0), cRow)
            Next
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    ''' <summary>
    ''' Returns an ArrayList with one inner ArrayList per result row, holding the raw field values
    ''' in column order; each call opens its own connection from My.Settings.ConnectionString.
    ''' </summary>
    Public Function sqlGetCommand(ByVal sqlcmd As String)
        Dim sqlitedb As New SQLiteConnection
        sqlitedb.ConnectionString = My.Settings.ConnectionString
        sqlitedb.Open()
        Dim sqllitecmd = sqlitedb.CreateCommand()
        sqllitecmd.CommandText = sqlcmd
        Dim reader As SQLiteDataReader = sqllitecmd.ExecuteReader()
        Dim anArray As ArrayList = New ArrayList()
        While reader.Read()
            Dim temp As New ArrayList
            For i = 0 To reader.FieldCount - 1
                ' Values are kept as objects, so a NULL field stays DBNull and becomes an empty
                ' string when the caller applies ToString.
                temp.Add(reader(i))
            Next
            anArray.Add(temp)
        End While
        reader.Close()
        sqlitedb.Close()
        Return anArray
    End Function
    ''' <summary>
    ''' Same as the IPv4 loader, but copies eight columns (0 to 7) straight from the adapter-filled
    ''' dnsblfileIPV6 table instead of running SQL.
    ''' </summary>
    Public Sub Read_Blackist_Server_FileIPv6()
        Try
            Me.Dnsbl_Ipv6TableAdapter.Fill(Me.NR4Blacklist_IPV6.dnsbl_Ipv6) 'Load the NR4Blacklist Grid
            Me.DnsblfileIPV6TableAdapter.Fill(Me.DNSblFileIPV6DataSet.dnsblfileIPV6)
            blacklistuniquecountipv6 = 0
            blipv6.number_of_records = 0
            blipv6.number_of_sites = 0
            blipv6.number_of_records = Me.DNSblFileIPV6DataSet.dnsblfileIPV6.Rows.Count

            For cRow = 0 To Me.DNSblFileIPV6DataSet.dnsblfileIPV6.Rows.Count - 1
                For i = 0 To 7
                    blacklistipv6(cRow, i) = Me.DNSblFileIPV6DataSet.dnsblfileIPV6.Rows(cRow)(i).ToString
                Next
                Build_Blacklistipv6(blacklistipv6(cRow, 0), cRow)
            Next
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    ''' <summary>
    ''' Registers a server name once: blacklist_unique is 1-based (slots 1..number_of_sites) while
    ''' indexes is 0-based, so indexes(k) holds the blacklist row of blacklist_unique(k + 1). For
    ''' rows "a", "b", "a": blacklist_unique(1) = "a", (2) = "b", indexes(0) = 0, indexes(1) = 1,
    ''' and row 2 is skipped.
    ''' </summary>
    Public Sub Build_Blacklist(ByVal site As String, blacklistindex As Integer)
        Dim dup As Boolean = False
        ' The scan doesn't stop at a match, so each call costs one pass over all unique names so
        ' far.
        For i = 1 To bl.number_of_sites
            If blacklist_unique(i) = site Then
                dup = True
            End If
        Next
        If dup = False Then
            ' Inactive servers are registered too; DNS_BL_Lookup checks the active flag again
            ' before querying.
            bl.number_of_sites = bl.number_of_sites + 1
            blacklist_unique(bl.number_of_sites) = site
            indexes(blacklistuniquecount) = blacklistindex
            blacklistuniquecount = blacklistuniquecount + 1
            ' From here any error is skipped and the next statement runs, so a column 1 text that
            ' can't convert to Boolean leaves IsActive False and no row is added.
            On Error Resume Next
            Dim IsActive As Boolean = blacklist(blacklistindex, 1)
            If IsActive Then
                Dim mrow As DataRow = Me.NR4DataSet.dnsbl.NewRow()
                mrow.Item(Me.NR4DataSet.dnsbl.Black_List_ServerColumn) = site
                ' New rows start as "NO"; populategrid only updates a row whose Black Listed text
                ' is still "NO".
                mrow.Item(Me.NR4DataSet.dnsbl.Black_ListedColumn) = "NO"
                mrow.Item(Me.NR4DataSet.dnsbl.URLColumn) = blacklist(blacklistindex, 2)
                Me.NR4DataSet.dnsbl.Rows.Add(mrow)
                ' Colors the last grid row, taking it to be the row just added to the bound table.
                UltraGrid_IPV4.Rows(UltraGrid_IPV4.Rows.Count - 1).Cells("Black Listed").Appearance.ForeColor = Color.Green
            End If
        End If
    End Sub
    ''' <summary>
    ''' Mirror of Build_Blacklist for IPv6, using blacklist_uniqueipv6 (1-based) and indexesipv6
    ''' (0-based) with the same pairing.
    ''' </summary>
    Public Sub Build_Blacklistipv6(ByVal site As String, blacklistindex As Integer)
        Dim dup As Boolean = False
        For i = 1 To blipv6.number_of_sites
            If blacklist_uniqueipv6(i) = site Then
                dup = True
            End If
        Next
        If dup = False Then
            blipv6.number_of_sites = blipv6.number_of_sites + 1
            blacklist_uniqueipv6(blipv6.number_of_sites) = site
            indexesipv6(blacklistuniquecountipv6) = blacklistindex
            blacklistuniquecountipv6 = blacklistuniquecountipv6 + 1
            On Error Resume Next
            Dim IsActive As Boolean = blacklistipv6(blacklistindex, 1)
            If IsActive Then
                Dim mrow As DataRow = Me.NR4Blacklist_IPV6.dnsbl_Ipv6.NewRow()
                mrow.Item(Me.NR4Blacklist_IPV6.dnsbl_Ipv6.Black_List_ServerColumn) = site
                mrow.Item(Me.NR4Blacklist_IPV6.dnsbl_Ipv6.Black_ListedColumn) = "NO"
                mrow.Item(Me.NR4Blacklist_IPV6.dnsbl_Ipv6.URLColumn) = blacklistipv6(blacklistindex, 2)
                Me.NR4Blacklist_IPV6.dnsbl_Ipv6.Rows.Add(mrow)
                UltraGrid_IPV6.Rows(UltraGrid_IPV6.Rows.Count - 1).Cells("Black Listed").Appearance.ForeColor = Color.Green
            End If
        End If
    End Sub
    ''' <summary>
    ''' Linear search for the first grid row whose Black List Server cell equals Domain; returns -1
    ''' when none does. DoEvents runs per row, so other event handlers can run during the search.
    ''' </summary>
    Function getIndex(ByVal Domain As String) As Integer
        For rowindex = 0 To UltraGrid_IPV4.Rows.Count - 1
            Application.DoEvents()
            If UltraGrid_IPV4.Rows(rowindex).Cells("Black List Server").Value = Domain Then
                Return rowindex
            End If
        Next
        Return -1
    End Function
    Function getIndexIPv6(ByVal Domain As String) As Integer
        For rowindex = 0 To UltraGrid_IPV6.Rows.Count - 1
            Application.DoEvents()
            If UltraGrid_IPV6.Rows(rowindex).Cells("Black List Server").Value = Domain Then
                Return rowindex
            End If
        Next
        Return -1
    End Function
    Private Sub Dns1_OnError(ByVal sender As Object, ByVal e As nsoftware.IPWorks.DnsErrorEventArgs) Handles Dns1.OnError
    End Sub
    ''' <summary>
    ''' ResponseWorking counts handlers in progress; it is decremented in Finally, which also runs
    ''' on every early Return inside the Try, so the count stays balanced.
    ''' </summary>
    Private Sub Dns1_OnResponse(ByVal sender As Object, ByVal e As nsoftware.IPWorks.DnsResponseEventArgs) Handles Dns1.OnResponse
        ResponseWorking = ResponseWorking + 1
        Try
            Dim thd As Thread = System.Threading.Thread.CurrentThread()
            If thd.Name Is Nothing Then thd.Name = "Dns1_OnResponse"
            ' The current thread is added to MasterThreadList on every response, named only if it
            ' has no name yet.
            MasterThreadList.Add(thd)
            count = count + 1
            Dim rowindex As Integer = -1
            Dim sitename As String = ""
            Application.DoEvents()
            ' Errors while extracting the name or logging are swallowed; rowindex then stays -1
            ' and every later grid update in this handler is skipped.
            Try
                sitename = Replace(e.Domain.ToString, DNS_IP_Reverse & ".", "")
                LoggingForm.LogData(sitename.ToString & " Responded at " & Now.ToShortTimeString & " Description: " & e.Description.ToString)
                rowindex = getIndex(sitename)
                If rowindex <> -1 Then
                    UltraGrid_IPV4.Rows(rowindex).Cells("Status").Value = "Response Received..."
                    UltraGrid_IPV4.Rows(rowindex).Cells("Printer").Value = "Response Received..."
                End If
            Catch ex As Exception
            End Try

            ' If the run was stopped, the row keeps "Response Received..." and gets no final
            ' state.
            If quering = False Then
                Return
            End If

            Dim output(3) As String
            Application.DoEvents()
            LoggingForm.LogData("Anaylyzing Response for " & sitename.ToString)
            Dim found As Boolean = False


            ' A nonzero status code is treated as "not listed" and the row is finished as Good
            ' with a {null} return value.
            If e.StatusCode <> 0 Then 'There either was no response was received or it is a good site!
                Application.DoEvents()
                If rowindex <> -1 Then
                    UltraGrid_IPV4.Rows(rowindex).Cells("Status").Value = "Done"
                    UltraGrid_IPV4.Rows(rowindex).Cells("Printer").Value = "Done"
                    UltraGrid_IPV4.Rows(rowindex).Cells("Return Value").Value = "{null}"
                    UltraGrid_IPV4.Rows(rowindex).Cells("Description").Value = "Good"
                End If
            Else
                Application.DoEvents()
                'parse each record here 

                For cRow = 0 To Dns1.Records.Count - 1
                    Application.DoEvents()

                    If quering = False Then
                        Return
                    End If

                    For cField = 0 To Dns1.Records(cRow).FieldCount - 1
                        Application.DoEvents()

                        Dim lv As New ListViewItem
                        ' Setting FieldIndex selects the field that FieldName and FieldValue
                        ' report for this record.
                        Dns1.Records(cRow).FieldIndex = cField
                        ' Only field 0 of each record is handed to a worker; the remaining fields
                        ' just loop.
                        If cField = 0 Then
                            'blackisted site
                            output(0) = Dns1.Records(cRow).FieldName
                            output(1) = Dns1.Records(cRow).FieldValue
                            output(2) = Dns1.Records(cRow).Domain
                            Try
                                LoggingForm.LogData("Domain: " & output(2).ToString & " Field: " & output(0).ToString & " Value: " & output(1).ToString)
                            Catch

                            End Try
                            ' Each record gets its own threadinfo slot and the slot number is
                            ' passed to the thread, so later records don't overwrite data a
                            ' pending thread still has to read.
                            threadinfo(threadcount, 0) = Dns1.Records(cRow).FieldName
                            threadinfo(threadcount, 1) = Dns1.Records(cRow).FieldValue
                            threadinfo(threadcount, 2) = Dns1.Records(cRow).Domain
                            Dim getresults As New Thread(AddressOf populategrid)
                            getresults.Name = "populategrid"
                            ' found is set before the quering check, so a stop here returns
                            ' without marking the row Good.
                            found = True
                            If quering = False Then
                                Return
                            End If
                            MasterThreadList.Add(getresults)
                            ' The slot number is passed to Start as an object and bound to
                            ' populategrid's Integer parameter.
                            getresults.Start(threadcount)
                            threadcount = threadcount + 1
                        End If
                        Application.DoEvents()
                        If quering = False Then
                            Return
                        End If
                    Next
                Next
            End If
            Application.DoEvents()
            If rowindex <> -1 Then
                ' A zero status with no records yields no positives, so the row is finished as
                ' Good here.
                If found = False Then 'mark it as done because no positives came form these responses
                    LoggingForm.LogData("Cleaning up Query results for " & sitename.ToString)
                    UltraGrid_IPV4.Rows(rowindex).Cells("Status").Value = "Done"
                    UltraGrid_IPV4.Rows(rowindex).Cells("Printer").Value = "Done"
                    UltraGrid_IPV4.Rows(rowindex).Cells("Return Value").Value = "{null}"
                    UltraGrid_IPV4.Rows(rowindex).Cells("Description").Value = "Good"
                End If
            End If
            Application.DoEvents()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        Finally
            ResponseWorking = ResponseWorking - 1
        End Try

    End Sub
    ''' <summary>
    ''' Runs on a worker thread first; when InvokeRequired it re-invokes itself on the UI thread and
    ''' returns, so all grid work below happens on the UI thread while the worker waits in Invoke.
    ''' </summary>
    Public Sub populategrid(ByVal index As Integer)
        Try
            If UltraGrid_IPV4.InvokeRequired Then
                Me.Invoke(New Action(Of Integer)(AddressOf populategrid), index)
                Return
            End If
            Dim bl_name As String = threadinfo(index, 0)
            Dim output As String = threadinfo(index, 1)
            Dim lookupaddress As String = threadinfo(index, 2)
            Application.DoEvents()
            Dim found As Boolean = False
            Dim desc As String = ""
            Dim rowindex As Integer = -1
            Dim l As Integer = Len(DNS_IP_Reverse) + 2
            Dim sitename As String = Mid(lookupaddress, l)


            If quering = False Then
                Return
            End If
            ' The scan doesn't stop at a match, so the last matching row wins. With no match
            ' nothing is written.
            For m = 0 To UltraGrid_IPV4.Rows.Count - 1
                Application.DoEvents()
                Dim site = UltraGrid_IPV4.Rows(m).Cells("Black List Server").Text

                If sitename = site Then
                    rowindex = m
                    found = True
                End If

                Application.DoEvents()
            Next
            If found = False Then
                Return
            End If

            Dim cv As String = ""
            ' Only a row still at "NO" is updated, so later records for the same server don't
            ' raise totalblacklisted again while the cell stays "YES".
            cv = UltraGrid_IPV4.Rows(rowindex).Cells("Black Listed").Text
            If cv = "NO" Then
                If found = True AndAlso quering Then UltraGrid_IPV4.Rows(rowindex).Cells("Black Listed").Value = "YES"
                ' Looks up the description for the returned value among blacklist rows 0 to 1000
                ' with the same server name and a matching column 5; the last match wins and rows
                ' past 1000 are not searched.
                For tx = 0 To 1000
                    Application.DoEvents()
                    If sitename = blacklist(tx, 0) Then
                        Application.DoEvents()
                        If output = blacklist(tx, 5) Then
                            Application.DoEvents()
                            desc = blacklist(tx, 6)
                        End If
                    End If
                Next
                If found = True Then
                    ' If the run was stopped in the meantime, the "YES" written above is turned
                    ' back to "NO".
                    If quering = False Then
                        UltraGrid_IPV4.Rows(rowindex).Cells("Black Listed").Value = "NO"
                        Return
                    End If
                    Application.DoEvents()
                    UltraGrid_IPV4.Rows(rowindex).Cells("Black Listed").Value = "YES"
                    ' An answer with no value shows {null}; otherwise the return value and the
                    ' description of that code.
                    If output = "" Then
                        UltraGrid_IPV4.Rows(rowindex).Cells("Return Value").Value = "{null}"
                        If desc = "" Then
                            UltraGrid_IPV4.Rows(rowindex).Cells("Description").Value = "Good"
                        Else
                            UltraGrid_IPV4.Rows(rowindex).Cells("Description").Value = desc
                        End If
                    Else
                        UltraGrid_IPV4.Rows(rowindex).Cells("Return Value").Value = output
                        UltraGrid_IPV4.Rows(rowindex).Cells("Description").Value = desc
                    End If
                    UltraGrid_IPV4.Rows(rowindex).Cells("Status").Value = "Done"
                    UltraGrid_IPV4.Rows(rowindex).Cells("Printer").Value = "Done"
                    UltraGrid_IPV4.Rows(rowindex).Appearance.ForeColor = Color.Red
                    UltraGrid_IPV4.Rows(rowindex).Cells("Black Listed").Appearance.ForeColor = Color.Red
                    UltraGrid_IPV4.Rows(rowindex).Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    ' The server's URL goes to lstServerhelp, which additems keeps free of
                    ' duplicates.
                    additems(UltraGrid_IPV4.Rows(rowindex).Cells("URL").Value)
                    totalblacklisted = totalblacklisted + 1
                    SetText(totalblacklisted.ToString)
                    ' A descending indicator on Black Listed puts "YES" above "NO" when the grid
                    ' sorts by it.
                    UltraGrid_IPV4.DisplayLayout.Bands(0).Columns("Black Listed").SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Descending
                    ' Charts listed servers against all unique servers, which includes inactive
                    ' ones counted by Build_Blacklist.
                    updatechart1(bl.number_of_sites, totalblacklisted)
                End If
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    ''' <summary>
    ''' Sets one grid cell by column key, marshalling through Invoke with the same arguments when
    ''' called off the UI thread.
    ''' </summary>
    Public Sub SetultragridCell(ByVal zultragrid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal RowI As Integer, ByVal zKey As String, ByVal value As String)
        If zultragrid.InvokeRequired Then
            Dim d As New SetultragridCellCall(AddressOf SetultragridCell)
            Me.Invoke(d, New Object() {zultragrid, RowI, zKey, value})
        Else
            zultragrid.Rows(RowI).Cells(zKey).Value = value
        End If
    End Sub
    ''' <summary>
    ''' Binds a two-row table to the pie chart: first row good (green), second listed (red). With 40
    ''' servers and 3 listed the slices are 37 and 3.
    ''' </summary>
    Public Sub updatechart1(ByVal numofservers As Integer, ByVal numofbl As Integer)
        Try
            Dim customPalette(1) As Color
            customPalette(0) = Color.Green
            customPalette(1) = Color.Red

            UltraChart1.ColorModel.CustomPalette = customPalette

            Dim good As Integer = numofservers - numofbl
            Dim bad As Integer = numofbl
            Dim results As New DataTable
            results.Columns.Add("col1", GetType(Double))
            results.Rows.Add(good)
            results.Rows.Add(bad)
            UltraChart1.Data.DataSource = results
            UltraChart1.Data.DataBind()
            UltraChart1.PieChart3D.Labels.Visible = False
            ' When coolspin is set, the first chart update clears it and sets spincount to 1.
            If coolspin = True Then
                coolspin = False
                spincount = 1
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    ''' <summary>
    ''' Adds text to lstServerhelp unless an item with the same text is already there; lbltotalbl's
    ''' InvokeRequired decides whether to marshal to the UI thread.
    ''' </summary>
    Private Sub additems(ByVal text As String)
        Try
            Dim found As Boolean = False
            If (lbltotalbl.InvokeRequired) Then
                Dim d As New SetTextCallback2(AddressOf additems)
                Me.Invoke(d, New Object() {text})
            Else
                For i As Integer = 0 To lstServerhelp.Items.Count - 1
                    If lstServerhelp.Items(i).ToString = text Then
                        found = True
                    End If
                Next
                If found = False Then
                    lstServerhelp.Items.Add(text)
                End If
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    Private Sub SetText(ByVal [text] As String)
        Try
            ' InvokeRequired required compares the thread ID of the
            ' calling thread to the thread ID of the creating thread.
            ' If these threads are different, it returns true.
            If (lbltotalbl.InvokeRequired) Then
                Dim d As New SetTextCallback(AddressOf SetText)
                Me.Invoke(d, New Object() {[text]})
            Else
                ' The label shows the running count of listed servers after a fixed prefix.
                Me.lbltotalbl.Text = "Number of Servers BlackListed: " & [text]
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    ''' <summary>
    ''' Reverses DNS_IP_Forward, then walks the unique servers through indexes, marks each active
    ''' one as Waiting and sends its query; answers come back through Dns1_OnResponse.
    ''' </summary>
    Public Sub DNS_BL_Lookup()
        Try
            If quering = False Then
                Return
            End If
            Dim queryString As String
            LoggingForm.LogData("Creating Reverse IP Address")
            Application.DoEvents()
            setcontrolText(lblIPADD, "Blacklist For: " & DNS_IP_Forward)
            Application.DoEvents()
            Dim ip_arrary() As String = Split(DNS_IP_Forward, ".")
            DNS_IP_Reverse = ip_arrary(3) + "." + ip_arrary(2) + "." + ip_arrary(1) + "." + ip_arrary(0)
            LoggingForm.LogData(DNS_IP_Forward.ToString & " Reversed : " & DNS_IP_Reverse.ToString)
            ' count is raised once per answer in Dns1_OnResponse.
            count = 0
            For I = 0 To bl.number_of_sites - 1
                If blacklist(indexes(I), 1) = True Then
                    LoggingForm.LogData("Starting Query for " & blacklist(indexes(I), 0).ToString)
                    Application.DoEvents()
                    ' Active unique servers got a grid row in Build_Blacklist, which getIndex
                    ' finds by server name.
                    UltraGrid_IPV4.Rows(getIndex(blacklist(indexes(I), 0))).Cells("Status").Value = "Waiting..."
                    UltraGrid_IPV4.Rows(getIndex(blacklist(indexes(I), 0))).Cells("Printer").Value = "Waiting..."
                    Application.DoEvents()
                    If quering = False Then
                        Return
                    End If
                    Application.DoEvents()
                    ' The query name is the reversed address followed by the server name, for
                    ' example "4.3.2.1.bl.example.org".
                    queryString = DNS_IP_Reverse & "." & blacklist(indexes(I), 0)
                    Application.DoEvents()
                    Dns1.Query(queryString)
                    Application.DoEvents()
                    ' Dns1.DoEvents lets the DNS component handle its pending events, so answers
                    ' can arrive while the loop is still sending queries.
                    Dns1.DoEvents()
                End If
            Next
            Application.DoEvents()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
End Class
