' Runs the settings dialog for two blacklist server sets, IPv4 and IPv6, and for a request
' timeout. On load it copies mainForm's blacklist arrays into blacklist2 and blacklist6. It then
' adds a Boolean Active column to UltraGrid1 and UltraGrid2 and fills both grids from those
' copies, in the order given by mainForm.indexes and indexesipv6. Last, it links the timeout
' gauge, text box and scroll bar so they show one value. Adding and editing open AddServerForm,
' and addblackserverlistv4/v6 append a slot to a grid and to one of mainForm's data tables. The OK
' path clears mainForm's arrays, has mainForm reread them and save its data set, then closes the
' form.
Imports Infragistics.UltraGauge.Resources
Imports System.Data.SQLite

Imports System.Data.Common
Public Class Settings

    ''' <summary>
    ''' Snapshot of mainForm.blacklist made by dupblacklist. The bounds (1000, 8) give 1001 slots of
    ''' 9 string columns. The grid code reads column 1 as the Active flag, column 2 as the URL and
    ''' column 3 as the name.
    ''' </summary>
    Public blacklist2(1000, 8) As String
    ''' <summary>
    ''' IPv6 counterpart of blacklist2, copied from mainForm.blacklistipv6 with the same 1001 by 9
    ''' shape and the same column meanings.
    ''' </summary>
    Public blacklist6(1000, 8) As String
    ''' <summary>
    ''' Stays False until Settings_Load has set every timeout control, so the MouseDown,
    ''' ValueChanged and Scroll handlers ignore events raised while the form fills them; if loading
    ''' throws before the end, it stays False and those controls stay inert.
    ''' </summary>
    Public formload As Boolean = False
    Public lastrow As Integer
    Public lastvalue As String

    Private Sub Settings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = mainForm.Icon

        Try
            LoggingForm.LogData("Initializing Settings")
            ' The copy must come first, because ultragrid1load_A ends by calling ultragrid1load_B,
            ' which reads blacklist2 and blacklist6.
            dupblacklist()
            ultragrid1load_A()

            Dim selGauge As LinearGauge, selAxis As NumericAxis

            ' Scale 4 of the first gauge holds the axis and marker that GaugeMouseDown and
            ' textValueChanged also use, so these indexes must stay in step with theirs.
            selGauge = CType(Me.GaugeSNMPTimeout.Gauges(0), LinearGauge)
            selAxis = CType(selGauge.Scales(4).Axis, NumericAxis)
            selAxis.StartValue = 0
            selAxis.EndValue = 60
            Me.ScrollSNMPTimeout.Minimum = 1
            Me.ScrollSNMPTimeout.Maximum = 69
            selAxis.TickmarkInterval = 15
            ' Text, scroll bar and marker all start from the saved RequestTimeout; because
            ' formload is still False here, these assignments do not feed back through the
            ' handlers.
            Me.txtSNMPTimeout.Text = My.Settings.RequestTimeout
            Me.ScrollSNMPTimeout.Value = My.Settings.RequestTimeout
            Dim marker As LinearGaugeMarker = selGauge.Scales(4).Markers(0)

            marker.Value = My.Settings.RequestTimeout
            formload = True
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    Public Sub dupblacklist()
        Try
            LoggingForm.LogData("Backing Up Blacklist Server Information")
            ' Copies element by element over the full 0..1000 and 0..8 bounds, so the snapshot
            ' keeps its values after ipv4ok and ipv6ok later set mainForm's slots to Nothing.
            For i As Integer = 0 To 1000
                For z As Integer = 0 To 8
                    blacklist2(i, z) = mainForm.blacklist(i, z)
                Next
            Next

            For i As Integer = 0 To 1000
                For z As Integer = 0 To 8
                    blacklist6(i, z) = mainForm.blacklistipv6(i, z)
                Next
            Next

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    Public Sub ultragrid1load_A()
        Try
            LoggingForm.LogData("Configuring Grid")

            ' Name and URL cells are made read-only in both grids; the Active column inserted
            ' below is left editable.
            Me.UltraGrid1.DisplayLayout.Bands(0).Columns("Server Name").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            Me.UltraGrid1.DisplayLayout.Bands(0).Columns("Server URL").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            Me.UltraGrid2.DisplayLayout.Bands(0).Columns("Server Name").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            Me.UltraGrid2.DisplayLayout.Bands(0).Columns("Server URL").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

            With Me.UltraGrid1.DisplayLayout

                ' Active is inserted at position 0 as a Boolean column before any row is added,
                ' because ultragrid1load_B writes Cells("Active") on every new row.
                .Bands(0).Columns.Insert(0, "Active")

                .Bands(0).Columns("Active").DataType = GetType(Boolean)
            End With

            With Me.UltraGrid2.DisplayLayout

                .Bands(0).Columns.Insert(0, "Active")

                .Bands(0).Columns("Active").DataType = GetType(Boolean)
            End With

            ultragrid1load_B()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Turns a click on a gauge into a whole value on its scale, clamps it to 1..EndValue and
    ''' writes it to both the marker and the paired text box; the scroll bar is not touched here.
    ''' </summary>
    Public Sub GaugeMouseDown(ByVal TempGauge As Infragistics.Win.UltraWinGauge.UltraGauge, ByVal TemptextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            If formload = False Then Exit Sub
            ' Retrieve the linear gauge from the gauge control.  
            Dim selGauge As LinearGauge = CType(TempGauge.Gauges(0), LinearGauge)

            ' Retrieve the NumericAxis from the scale, to read its StartValue and EndValue.  
            Dim selAxis As NumericAxis = CType(selGauge.Scales(4).Axis, NumericAxis)

            ' Retrieve the existing LinearGaugeMarker.  
            Dim marker As LinearGaugeMarker = selGauge.Scales(4).Markers(0)

            Dim Xcord As Integer

            ' Treats 11% of the control width on each side as margin outside the scale; for Width
            ' 200 this gives Xcord 22 and a usable span of 200 - 44 = 156 pixels.
            Xcord = Int(TempGauge.Width * 0.11)

            ' Set the Value of the marker based on the location of the mouse click.  
            Dim tempvalue As Integer = Int((e.X - Xcord) * (selAxis.EndValue / (TempGauge.Width - (Xcord * 2))))
            ' Worked through with EndValue 60: a click at X 100 gives Int(78 * 60 / 156) = 30, a
            ' click at X 10 gives a negative value and becomes 1, and a click at X 190 gives 64,
            ' which is cut to 60.
            If tempvalue <= 0 Then tempvalue = 1
            If tempvalue > selAxis.EndValue Then tempvalue = selAxis.EndValue


            marker.Value = tempvalue
            ' Also, set the text of the TextBox to the exact value of the marker.  
            TemptextBox.Text = tempvalue


        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub
    ' This event handler occurs when the text in the TextBox changes.  

    Public Sub textValueChanged(ByVal TempGauge As Infragistics.Win.UltraWinGauge.UltraGauge, ByVal TemptextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor, ByVal scroll As Infragistics.Win.UltraWinScrollBar.UltraScrollBar)
        ' Reads the text box, clamps it to 1..EndValue, writes the clamped text back, then moves
        ' the marker and the scroll bar to it, so all three controls end up showing one value.
        Try
            If formload = False Then Exit Sub
            ' Retrieve the text the user entered.  
            Dim tmp As String = TemptextBox.Text

            ' Retrieve the linear gauge from the gauge control.  
            Dim selGauge As LinearGauge = CType(TempGauge.Gauges(0), LinearGauge)

            ' Retrieve the NumericAxis from the scale, to read its StartValue and EndValue.  
            Dim selAxis As NumericAxis = CType(selGauge.Scales(4).Axis, NumericAxis)

            ' Retrieve the existing LinearGaugeMarker.  
            Dim marker As LinearGaugeMarker = selGauge.Scales(4).Markers(0)
            ' Val reads the leading number and gives 0 for text with none, so empty or non-numeric
            ' input becomes 1; an input of 75 against EndValue 60 becomes Str(60), which has a
            ' leading space that CInt below still accepts.
            If Val(tmp) <= 0 Then tmp = "1"
            If Val(tmp) > selAxis.EndValue Then tmp = Str(selAxis.EndValue)

            ' Set the text back to the textbox, in case the value was out of bounds.  
            TemptextBox.Text = tmp
            ' Set the value of the marker.  
            marker.Value = tmp

            ' CInt gives the scroll bar a whole value; text with a fraction, such as 12.6, is
            ' rounded to 13 here while the marker takes 12.6.
            scroll.Value = CInt(tmp)
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the scroll position as text; the range check lives in textValueChanged, not here.
    ''' </summary>
    Public Sub Scroll_Scroll(ByVal TemptextBox As Infragistics.Win.UltraWinEditors.UltraTextEditor, ByVal scroll As Infragistics.Win.UltraWinScrollBar.UltraScrollBar)
        Try
            If formload = False Then Exit Sub
            TemptextBox.Text = scroll.Value
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub


    ''' <summary>
    ''' Binds the shared GaugeMouseDown routine to the timeout controls; the shared routines take
    ''' their controls as parameters, so the wiring to these controls lives only in this handler and
    ''' the two below.
    ''' </summary>
    Private Sub GaugeSNMPTimeout_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GaugeSNMPTimeout.MouseDown
        If formload = False Then Exit Sub
        GaugeMouseDown(Me.GaugeSNMPTimeout, Me.txtSNMPTimeout, e)
    End Sub

    Private Sub txtSNMPTimeout_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSNMPTimeout.ValueChanged
        Try
            If formload = False Then Exit Sub
            textValueChanged(Me.GaugeSNMPTimeout, Me.txtSNMPTimeout, Me.ScrollSNMPTimeout)
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub ScrollSNMPTimeout_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles ScrollSNMPTimeout.Scroll
        Try
            If formload = False Then Exit Sub
            Scroll_Scroll(Me.txtSNMPTimeout, Me.ScrollSNMPTimeout)
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub


    ''' <summary>
    ''' Fills both grids from the snapshots, visiting mainForm.indexes positions 0 through
    ''' blacklistuniquecount inclusive and reading the slot each position names. A position with no
    ''' index, or whose slot in mainForm.blacklist has no column 0, adds no row. The IPv6 grid is
    ''' filled the same way from indexesipv6 and blacklist6.
    ''' </summary>
    Public Sub ultragrid1load_B()
        Me.UltraGrid1.Rows.Dispose()
        Me.UltraGrid2.Rows.Dispose()

        Dim i As Integer

        Dim tmpRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim tmpActive As Boolean
        For i = 0 To mainForm.blacklistuniquecount
            If mainForm.indexes(i) = Nothing Then GoTo skipentry
            If mainForm.blacklist(CInt(mainForm.indexes(i)), 0) = Nothing Then GoTo skipentry
            'Populates an information relating server to each node.
            On Error Resume Next
            ' Once On Error Resume Next is active, a failing conversion or cell write moves on to
            ' the next statement instead of leaving the loop, so one bad entry can give a partly
            ' filled row rather than stop the fill. Column 1 text such as "True" converts
            ' implicitly to the Boolean Active value.
            tmpActive = blacklist2(mainForm.indexes(i), 1)
            tmpRow = Me.UltraGrid1.DisplayLayout.Bands(0).AddNew()
            tmpRow.Cells("Server name").Value = blacklist2(mainForm.indexes(i), 3)
            tmpRow.Cells("Server URL").Value = blacklist2(mainForm.indexes(i), 2)
            tmpRow.Cells("Active").Value = tmpActive
' Skipped positions jump here, straight to Next, so the loop goes on with the following index.
skipentry:
        Next

        ' Same pass for the IPv6 list. Rows are added in index order, and the edit buttons later
        ' treat a grid row index as a position in the index array.
        For i = 0 To mainForm.blacklistuniquecountipv6

            If mainForm.indexesipv6(i) = Nothing Then GoTo skipentryipv6
            If mainForm.blacklistipv6(CInt(mainForm.indexesipv6(i)), 0) = Nothing Then GoTo skipentryipv6
            'Populates an information relating server to each node.
            On Error Resume Next
            Dim tmpActive6 As Boolean
            tmpActive6 = blacklist6(mainForm.indexesipv6(i), 1)
            tmpRow = Me.UltraGrid2.DisplayLayout.Bands(0).AddNew()
            tmpRow.Cells("Server name").Value = blacklist6(mainForm.indexesipv6(i), 3)
            tmpRow.Cells("Server URL").Value = blacklist6(mainForm.indexesipv6(i), 2)
            tmpRow.Cells("Active").Value = tmpActive6
skipentryipv6:
        Next


    End Sub

    ''' <summary>
    ''' Adds columns 0..6 of one blacklist2 entry, which AddServerForm.addrecord has already
    ''' inserted into dnsblfile, as a row of the loaded table; columns 7 and 8 are not written.
    ''' firstadd also appends a grid row. On Error Resume Next passes over any failing step without
    ''' logging it.
    ''' </summary>
    Public Sub addblackserverlistv4(ByVal tempindex As Integer, ByVal firstadd As Boolean)
        On Error Resume Next
        Dim servername As String = blacklist2(tempindex, 0)
        Dim tActive As Boolean

        Dim drNewV6 As System.Data.DataRow
        tActive = blacklist2(tempindex, 1)
        If firstadd = True Then
            Dim trow As Infragistics.Win.UltraWinGrid.UltraGridRow
            trow = Me.UltraGrid1.DisplayLayout.Bands(0).AddNew()
            trow.Cells("Server name").Value = blacklist2(tempindex, 3)
            trow.Cells("Server URL").Value = blacklist2(tempindex, 2)
            trow.Cells("Active").Value = tActive
        End If

        drNewV6 = mainForm.DNSBLFileDataSet.dnsblfile.NewRow()
        ' Columns 0 through 6 map by position onto the first seven columns of the new table row,
        ' so the table's column order must match the slot's.
        For i As Integer = 0 To 6
            drNewV6(i) = blacklist2(tempindex, i)
        Next

        mainForm.DNSBLFileDataSet.dnsblfile.Rows.Add(drNewV6)

    End Sub

    ''' <summary>
    ''' IPv6 twin of addblackserverlistv4: the slot comes from blacklist6, the optional grid row
    ''' goes to UltraGrid2 and the data row goes to mainForm's dnsblfileIPV6 table. On Error Resume
    ''' Next lets each later step run after a failure, so a failed grid write does not stop the
    ''' table row.
    ''' </summary>
    Public Sub addblackserverlistv6(ByVal tempindex As Integer, ByVal firstadd As Boolean)
        On Error Resume Next
        Dim servername As String = blacklist6(tempindex, 0)
        Dim tActive As Boolean

        Dim drNewV6 As System.Data.DataRow
        tActive = blacklist6(tempindex, 1)
        If firstadd = True Then
            Dim trow As Infragistics.Win.UltraWinGrid.UltraGridRow
            trow = Me.UltraGrid2.DisplayLayout.Bands(0).AddNew()
            trow.Cells("Server name").Value = blacklist6(tempindex, 3)
            trow.Cells("Server URL").Value = blacklist6(tempindex, 2)
            trow.Cells("Active").Value = tActive
        End If

        ' Only columns 0 to 6 are copied, by position; columns 7 and 8 of the slot stay out of the
        ' table row.
        drNewV6 = mainForm.DNSblFileIPV6DataSet.dnsblfileIPV6.NewRow()
        For i As Integer = 0 To 6
            drNewV6(i) = blacklist6(tempindex, i)

        Next

        mainForm.DNSblFileIPV6DataSet.dnsblfileIPV6.Rows.Add(drNewV6)

    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim tmpForm As AddServerForm
        Try
            ' The IPv4 Add button passes True where the IPv6 one passes False; ShowDialog is
            ' modal, so this handler returns only after the dialog closes.
            tmpForm = New AddServerForm(True)
            tmpForm.ShowDialog()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            ' Closes without calling okclicked, so mainForm's arrays are not cleared or reread and
            ' the timeout is not saved.
            Me.Close()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    Private Sub btnCheckAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckAll.Click
        Try
            LoggingForm.LogData("Changing Check State for all IPv4 Servers = True")
            Dim row5 As Infragistics.Win.UltraWinGrid.UltraGridRow
            ' Writes the text "True" into the Boolean Active cell of every IPv4 grid row,
            ' including rows added by addblackserverlistv4.
            For Each row5 In Me.UltraGrid1.Rows

                row5.Cells("Active").Value = "True"
            Next
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub btnCheckNone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckNone.Click
        Try
            LoggingForm.LogData("Changing Check State for all IPv4 Servers = False")

            Dim row5 As Infragistics.Win.UltraWinGrid.UltraGridRow
            For Each row5 In Me.UltraGrid1.Rows
                row5.Cells("Active").Value = "False"

            Next
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub btnInvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInvert.Click
        Try
            LoggingForm.LogData("Changing Check State for all IPv4 Servers = Not Current CheckState")

            Dim row7 As Infragistics.Win.UltraWinGrid.UltraGridRow
            For Each row7 In Me.UltraGrid1.Rows
                ' Only cells whose value compares equal to "True" or "False" are flipped; any
                ' other value is left as it was.
                If row7.Cells("Active").Value = "True" Then
                    row7.Cells("Active").Value = "False"
                ElseIf row7.Cells("Active").Value = "False" Then
                    row7.Cells("Active").Value = "True"
                End If
            Next
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    Private Sub btnchechall_ipv6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnchechall_ipv6.Click
        Try
            LoggingForm.LogData("Changing Check State for all IPv6 Servers = True")
            Dim row5 As Infragistics.Win.UltraWinGrid.UltraGridRow
            ' Same as btnCheckAll_Click, but over the IPv6 grid.
            For Each row5 In Me.UltraGrid2.Rows
                row5.Cells("Active").Value = "True"
            Next
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    Private Sub btnuncheckall_ipv6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnuncheckall_ipv6.Click
        Try
            LoggingForm.LogData("Changing Check State for all IPv6 Servers = False")
            Dim row5 As Infragistics.Win.UltraWinGrid.UltraGridRow
            For Each row5 In Me.UltraGrid2.Rows
                row5.Cells("Active").Value = "False"
            Next
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub btninvert_ipv6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btninvert_ipv6.Click
        Try
            LoggingForm.LogData("Changing Check State for all IPv6 Servers = Not Current CheckState")

            Dim row7 As Infragistics.Win.UltraWinGrid.UltraGridRow
            For Each row7 In Me.UltraGrid2.Rows
                If row7.Cells("Active").Value = "True" Then
                    row7.Cells("Active").Value = "False"
                ElseIf row7.Cells("Active").Value = "False" Then
                    row7.Cells("Active").Value = "True"
                End If
            Next
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub btnadd_ipv6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnadd_ipv6.Click
        Dim tmpform As AddServerForm
        Try
            ' Passes False where the IPv4 Add button passes True.
            tmpform = New AddServerForm(False)
            tmpform.ShowDialog()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub Btncancel6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btncancel6.Click
        Try
            ' Same as btnCancel: closes without refreshing mainForm or saving the timeout.
            Me.Close()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub


    Private Sub btnok6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnok6.Click
        Try
            ' The IPv6 OK button skips the RequestTimeout save that btnOK_Click does and goes
            ' straight to okclicked.
            okclicked()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK3.Click
        Try
            ' CInt throws on text that is not a number, which lands in the Catch: the error is
            ' logged, okclicked does not run and the form stays open.
            My.Settings.RequestTimeout = CInt(Me.txtSNMPTimeout.Text)
            My.Settings.Save()
            okclicked()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes IPv4 then IPv6 data in mainForm, saves mainForm's data set, then closes. ipv4ok
    ''' and ipv6ok catch their own errors, so a failure in either one still lets saving and closing
    ''' go ahead; a throw from savedatasettodb keeps the form open.
    ''' </summary>
    Public Sub okclicked()
        Try

            ipv4ok()
            ipv6ok()
            mainForm.savedatasettodb()
            Me.Close()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    Public Sub ipv6ok()
        Try
            ' Every one of the 1001 by 9 slots is set to Nothing before the reread, so a slot the
            ' reread does not fill stays empty instead of keeping an old value; blacklist6 keeps
            ' its own copy.
            For i As Integer = 0 To 1000
                For z As Integer = 0 To 8
                    mainForm.blacklistipv6(i, z) = Nothing
                Next
            Next
            ' ConfigureChart runs before the reread, here and again in ipv4ok, since okclicked
            ' calls both.
            mainForm.ConfigureChart()
            mainForm.Read_Blackist_Server_FileIPv6()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try


    End Sub

    Public Sub ipv4ok()
        Try
            ' IPv4 twin of ipv6ok: clears all of mainForm.blacklist, then has mainForm run
            ' ConfigureChart and reread the IPv4 list.
            For i As Integer = 0 To 1000
                For z As Integer = 0 To 8
                    mainForm.blacklist(i, z) = Nothing
                Next
            Next
            mainForm.ConfigureChart()
            mainForm.Read_Blackist_Server_File()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    ''' <summary>
    ''' Pairs a server value with the Enabled flag that editrecord writes for it.
    ''' </summary>
    Structure sqleditinfo
        Dim server As String
        Dim bool As Boolean
    End Structure

    ''' <summary>
    ''' Sets Enabled, stored as the text "True" or "False", on every row of the table (the IPv4
    ''' table dnsblfile unless another is named) whose Server matches. A server with no match
    ''' changes zero rows without error.
    ''' </summary>
    Public Sub editrecord(ByVal tmpeidt As sqleditinfo, Optional ByVal tablename As String = "dnsblfile")
        Try
            Dim info As sqleditinfo = tmpeidt
            Dim sqltext As String
            Dim tmpserver As String = info.server
            Dim bool As Boolean = info.bool
            Dim value3
            Dim sqlconn As SQLiteConnection = New SQLiteConnection()
            ' A new connection is built from the saved ConnectionString and opened on each call,
            ' then closed at the end, so nothing is kept between calls.
            sqlconn.ConnectionString = My.Settings.ConnectionString

            sqlconn.Open()

            Dim sqlc As SQLiteCommand = sqlconn.CreateCommand()

            ' A table name cannot be bound as an SQL parameter, so tablename is joined into the
            ' text, while the Enabled value and the server are passed as @enabled and @server.
            sqltext = "UPDATE " & tablename & " SET Enabled = @enabled WHERE Server = @server"

            sqlc.CommandText = sqltext
            sqlc.Parameters.AddWithValue("@enabled", bool.ToString)
            sqlc.Parameters.AddWithValue("@server", tmpserver.ToString)
            value3 = sqlc.ExecuteNonQuery()

            sqlc.Dispose()

            sqlconn.Close()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    Private Sub btnEdit_IPv4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit_IPv4.Click
        Try

            ' ActiveRow is Nothing when no row is active; reading Index then throws, and the Catch
            ' shows a generic message instead.
            Dim tempindex As Integer = Me.UltraGrid1.ActiveRow.Index
            If tempindex < 0 Then
                MessageBox.Show("Please select a row to edit.", "No row selected", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            ' The grid row index is used as a position in mainForm.indexes, which matches only
            ' while grid rows were added in index order with none skipped. Column 8 of that slot,
            ' read as Boolean, picks between a view-only dialog (last argument False) and an
            ' editable one (last argument True).
            Dim editcheck As Boolean = CBool(mainForm.blacklist(mainForm.indexes(tempindex), 8))
            If editcheck = True Then 'check is enabled so cant edit.
                MessageBox.Show("This entry is not editable, you will be able to view this entry but will be unable to save changes..", "Entry Not Editable", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Dim ID As Integer = mainForm.indexes(tempindex)

                Dim tmpForm As New AddServerForm(True, tempindex, True, False)
                tmpForm.ShowDialog()
                Exit Sub
            End If
            Dim id2 As Integer = mainForm.indexes(tempindex)
            Dim tmpFormedit As New AddServerForm(True, tempindex, True, True)
            tmpFormedit.ShowDialog()

        Catch ex As Exception
            MessageBox.Show("An unexpected error occured please select a row and try again.", "Unexpected Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub

    Private Sub btnEdit_IPv6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit_IPv6.Click
        Try


            ' Unlike the IPv4 edit, no column 8 check is made: the dialog always opens with its
            ' last argument True, and any exception, including a missing active row, shows the
            ' no-row message.
            Dim tempindex As Integer = Me.UltraGrid2.ActiveRow.Index
            If tempindex < 0 Then
                MessageBox.Show("Please select a row to edit.", "No row selected", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            Dim tmpeditform As New AddServerForm(True, tempindex, False, True)
            tmpeditform.ShowDialog()


        Catch
            MessageBox.Show("Please select a row to edit.", "No row selected", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
