Imports System.Drawing.Printing
Imports System.IO
Imports System.Threading
Imports Infragistics.Win.UltraWinGrid

Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    Delegate Sub SetultragridCellCall(ByVal zultragrid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal RowI As Integer, ByVal zKey As String, ByVal value As String)
    Delegate Sub SetTextCallback(ByVal [text] As String)
    Delegate Sub SetTextCallback2(ByVal [text] As String)
    Delegate Sub setcontroltextcallback(ByVal control As Control, ByVal value As String)

    Private queringipv6 As Boolean = False
    Private printrow As Integer

    ''' <summary>
    ''' Sets a control's text from any thread, as setbtntext does for buttons.
    ''' </summary>
    Private Sub setcontrolText(ByVal control As Control, ByVal value As String)
        If control.InvokeRequired Then
            Me.Invoke(New setcontroltextcallback(AddressOf setcontrolText), New Object() {control, value})
        Else
            control.Text = value
        End If
    End Sub

    ''' <summary>
    ''' Draws both pies from the current counts: every enabled server good until a query lists it.
    ''' </summary>
    Public Sub ConfigureChart()
        updatechart1(bl.number_of_sites, totalblacklisted)
        updatechart2(blipv6.number_of_sites, totalblacklistedipv6)
    End Sub

    Public Sub updatechart2(ByVal numofservers As Integer, ByVal numofbl As Integer)
        Try
            UltraChart2.ColorModel.CustomPalette = New Color() {Color.Green, Color.Red}
            Dim results As New DataTable
            results.Columns.Add("col1", GetType(Double))
            results.Rows.Add(numofservers - numofbl)
            results.Rows.Add(numofbl)
            UltraChart2.Data.DataSource = results
            UltraChart2.Data.DataBind()
            UltraChart2.PieChart3D.Labels.Visible = False
            If coolspin2 = True Then
                coolspin2 = False
                spincount2 = 1
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the Active check boxes of the Settings grids to the server lists, then reloads them.
    ''' A grid row is matched to its server by name and URL, so rows of deleted servers are skipped.
    ''' </summary>
    Public Sub savedatasettodb()
        Try
            For Each row As UltraGridRow In Settings.UltraGrid1.Rows
                For k As Integer = 0 To bl.number_of_sites - 1
                    If blacklist(indexes(k), 3) = row.Cells("Server Name").Text AndAlso blacklist(indexes(k), 2) = row.Cells("Server URL").Text Then
                        Settings.editrecord(New Settings.sqleditinfo With {.server = blacklist(indexes(k), 0), .bool = CBool(row.Cells("Active").Value)})
                    End If
                Next
            Next
            For Each row As UltraGridRow In Settings.UltraGrid2.Rows
                For k As Integer = 0 To blipv6.number_of_sites - 1
                    If blacklistipv6(indexesipv6(k), 3) = row.Cells("Server Name").Text AndAlso blacklistipv6(indexesipv6(k), 2) = row.Cells("Server URL").Text Then
                        Settings.editrecord(New Settings.sqleditinfo With {.server = blacklistipv6(indexesipv6(k), 0), .bool = CBool(row.Cells("Active").Value)}, "dnsblfileIPV6")
                    End If
                Next
            Next
            Read_Blackist_Server_File()
            Read_Blackist_Server_FileIPv6()
            ConfigureChart()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Resolves a host name with Dns2 and returns its first address of the kind asked, or "".
    ''' </summary>
    Private Function ResolveHost(ByVal host As String, ByVal kind As nsoftware.IPWorks.DnsQueryTypes) As String
        LoggingForm.LogData("Resolving " & host)
        Dns2.DNSServer = My.Settings.DNSServer
        Dns2.Timeout = My.Settings.RequestTimeout
        Dns2.QueryType = kind
        Dns2.Query(host)
        For Each record As nsoftware.IPWorks.DNSRecord In Dns2.Records
            record.FieldIndex = 0
            If detectIPversion(record.FieldValue) = If(kind = nsoftware.IPWorks.DnsQueryTypes.qtAAAA, AddressType.IPv6, AddressType.IPv4) Then Return record.FieldValue
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Clears a results grid for a new query: every row back to "NO", no value, plain colours.
    ''' </summary>
    Private Sub ClearResults(ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid)
        For Each row As UltraGridRow In grid.Rows
            row.Cells("Black Listed").Value = "NO"
            row.Cells("Return Value").Value = ""
            row.Cells("Description").Value = ""
            row.Cells("Status").Value = ""
            row.Cells("Printer").Value = ""
            row.Appearance.ForeColor = Color.Empty
            row.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.Default
            row.Cells("Black Listed").Appearance.ForeColor = Color.Green
        Next
    End Sub

    Private Sub btnQuery_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuery.Click
        Try
            ' A click while the servers are queried stops the query.
            If quering Then
                quering = False
                Return
            End If
            Dim target As String = Trim(txTarget.Text)
            Select Case detectIPversion(target)
                Case AddressType.IPv4
                    DNS_Lookup = False
                    DNS_IP_Forward = target
                Case AddressType.Host
                    DNS_Lookup = True
                    DNS_IP_Forward = ResolveHost(target, nsoftware.IPWorks.DnsQueryTypes.qtAddress)
                    If DNS_IP_Forward = "" Then
                        MessageBox.Show("The host name " & target & " could not be resolved to an IPv4 address.", "Unknown Host", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End If
                Case Else
                    MessageBox.Show("Please enter a valid IPv4 address or domain name.", "Invalid Address", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
            End Select

            LoggingForm.LogData("Querying BlackList Servers for " & target)
            ClearResults(UltraGrid_IPV4)
            lstServerhelp.Items.Clear()
            totalblacklisted = 0
            SetText("0")
            Label2.Text = "Total Number of Servers Queried: " & UltraGrid_IPV4.Rows.Count
            threadcount = 0
            MasterThreadList = New ArrayList
            Dns1.DNSServer = My.Settings.DNSServer
            Dns1.Timeout = My.Settings.RequestTimeout
            quering = True
            coolspin = True
            setbtnquerytext("Stop Query")
            DNS_BL_Lookup()
            ' The listed servers are written by populategrid threads: wait until they are done.
            For Each t As Thread In MasterThreadList.ToArray()
                Do While t.IsAlive AndAlso t IsNot Thread.CurrentThread
                    Application.DoEvents()
                    Thread.Sleep(5)
                Loop
            Next
            updatechart1(bl.number_of_sites, totalblacklisted)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
        quering = False
        setbtnquerytext("Query BlackList Servers")
    End Sub

    Private Sub btnQueryIPV6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQueryIPV6.Click
        Try
            If queringipv6 Then
                queringipv6 = False
                Return
            End If
            Dim target As String = Trim(txtarget2.Text)
            Select Case detectIPversion(target)
                Case AddressType.IPv6
                    DNS_Lookupipv6 = False
                    DNS_IP_Forwardipv6 = target
                Case AddressType.Host
                    DNS_Lookupipv6 = True
                    DNS_IP_Forwardipv6 = ResolveHost(target, nsoftware.IPWorks.DnsQueryTypes.qtAAAA)
                    If DNS_IP_Forwardipv6 = "" Then
                        MessageBox.Show("The host name " & target & " could not be resolved to an IPv6 address.", "Unknown Host", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End If
                Case Else
                    MessageBox.Show("Please enter a valid IPv6 address or domain name.", "Invalid Address", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
            End Select

            LoggingForm.LogData("Querying IPv6 BlackList Servers for " & target)
            ClearResults(UltraGrid_IPV6)
            ListBox1.Items.Clear()
            totalblacklistedipv6 = 0
            lbltotalblipv6.Text = "Number of Servers BlackListed: 0"
            lbltotalqueryipv6.Text = "Total Number of Servers Queried: " & UltraGrid_IPV6.Rows.Count
            Dns3.DNSServer = My.Settings.DNSServer
            Dns3.Timeout = My.Settings.RequestTimeout
            queringipv6 = True
            coolspin2 = True
            setbtnquerytextIpv6("Stop Query")
            DNS_BL_Lookupipv6()
            updatechart2(blipv6.number_of_sites, totalblacklistedipv6)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
        queringipv6 = False
        setbtnquerytextIpv6("Query BlackList Servers")
    End Sub

    ''' <summary>
    ''' Sends one query per unique active IPv6 list: the address's 32 hex nibbles, last first,
    ''' under the list's zone.
    ''' </summary>
    Public Sub DNS_BL_Lookupipv6()
        Try
            lbladdipv6.Text = "Blacklist For: " & DNS_IP_Forwardipv6
            Dim nibbles As New List(Of String)
            For Each b As Byte In Net.IPAddress.Parse(DNS_IP_Forwardipv6).GetAddressBytes()
                nibbles.Add((b >> 4).ToString("x"))
                nibbles.Add((b And 15).ToString("x"))
            Next
            nibbles.Reverse()
            DNS_IP_Reverseipv6 = String.Join(".", nibbles)
            LoggingForm.LogData(DNS_IP_Forwardipv6 & " Reversed : " & DNS_IP_Reverseipv6)
            For I = 0 To blipv6.number_of_sites - 1
                If blacklistipv6(indexesipv6(I), 1) = True Then
                    If queringipv6 = False Then Return
                    Dim rowindex As Integer = getIndexIPv6(blacklistipv6(indexesipv6(I), 0))
                    If rowindex = -1 Then Continue For
                    UltraGrid_IPV6.Rows(rowindex).Cells("Status").Value = "Waiting..."
                    UltraGrid_IPV6.Rows(rowindex).Cells("Printer").Value = "Waiting..."
                    LoggingForm.LogData("Starting Query for " & blacklistipv6(indexesipv6(I), 0))
                    Dns3.Query(DNS_IP_Reverseipv6 & "." & blacklistipv6(indexesipv6(I), 0))
                End If
            Next
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' An IPv6 list's answer, handled on the form's thread: a return code marks the row listed,
    ''' with the code's description from the list; no answer marks it good.
    ''' </summary>
    Private Sub Dns3_OnResponse(ByVal sender As Object, ByVal e As nsoftware.IPWorks.DnsResponseEventArgs) Handles Dns3.OnResponse
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Sub() Dns3_OnResponse(sender, e)))
            Return
        End If
        Try
            If queringipv6 = False Then Return
            Dim sitename As String = Replace(e.Domain, DNS_IP_Reverseipv6 & ".", "")
            LoggingForm.LogData(sitename & " Responded at " & Now.ToShortTimeString & " Description: " & e.Description)
            Dim rowindex As Integer = getIndexIPv6(sitename)
            If rowindex = -1 Then Return
            Dim row As UltraGridRow = UltraGrid_IPV6.Rows(rowindex)
            row.Cells("Status").Value = "Done"
            row.Cells("Printer").Value = "Done"
            Dim output As String = ""
            If e.StatusCode = 0 AndAlso Dns3.Records.Count > 0 Then
                Dns3.Records(0).FieldIndex = 0
                output = Dns3.Records(0).FieldValue
            End If
            If output = "" Then
                row.Cells("Return Value").Value = "{null}"
                row.Cells("Description").Value = "Good"
                Return
            End If
            Dim desc As String = ""
            For tx = 0 To blipv6.number_of_records - 1
                If sitename = blacklistipv6(tx, 0) AndAlso output = blacklistipv6(tx, 5) Then desc = blacklistipv6(tx, 6)
            Next
            row.Cells("Black Listed").Value = "YES"
            row.Cells("Return Value").Value = output
            row.Cells("Description").Value = desc
            row.Appearance.ForeColor = Color.Red
            row.Cells("Black Listed").Appearance.ForeColor = Color.Red
            row.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            If Not ListBox1.Items.Contains(row.Cells("URL").Text) Then ListBox1.Items.Add(row.Cells("URL").Text)
            totalblacklistedipv6 = totalblacklistedipv6 + 1
            lbltotalblipv6.Text = "Number of Servers BlackListed: " & totalblacklistedipv6
            updatechart2(blipv6.number_of_sites, totalblacklistedipv6)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click, btnHelp2.Click
        Try
            BlackList_guide.ShowDialog()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a list's removal-request page in the browser.
    ''' </summary>
    Private Sub OpenRemovalPage(ByVal url As String)
        Try
            If url = "" Then Return
            LoggingForm.LogData("Opening " & url)
            Process.Start(url)
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub lstServerhelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstServerhelp.Click, ListBox1.Click
        Dim list As ListBox = CType(sender, ListBox)
        If list.SelectedItem IsNot Nothing Then OpenRemovalPage(list.SelectedItem.ToString)
    End Sub

    Private Sub UltraGrid_ClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ClickCellEventArgs) Handles UltraGrid_IPV4.ClickCell, UltraGrid_IPV6.ClickCell
        If e.Cell.Column.Key = "URL" Then OpenRemovalPage(e.Cell.Text)
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Dim v6 As Boolean = UltraTabControl1.SelectedIndex = 1
            Select Case e.Tool.Key
                Case "settings"
                    Settings.ShowDialog()
                    Settings.Dispose()
                Case "Show Log Window"
                    LoggingForm.Show()
                Case "Text File"
                    If SaveFileDialog2.ShowDialog() = DialogResult.OK Then ExportResults(SaveFileDialog2.FileName, "txt", v6)
                Case "Excel (CSV) File"
                    If SaveFileDialog3.ShowDialog() = DialogResult.OK Then ExportResults(SaveFileDialog3.FileName, "csv", v6)
                Case "HTML FiLe"
                    If SaveFileDialog1.ShowDialog() = DialogResult.OK Then ExportResults(SaveFileDialog1.FileName, "html", v6)
                Case "IPv4 Print", "IPv6 Print", "Print"
                    Dim doc As PrintDocument = If(e.Tool.Key = "IPv6 Print" OrElse (e.Tool.Key = "Print" AndAlso v6), document6, document)
                    printrow = 0
                    If e.Tool.Key = "Print" AndAlso Not My.Settings.showprint Then
                        doc.Print()
                    Else
                        PrintPreviewDialog1.Document = doc
                        PrintPreviewDialog1.ShowDialog()
                    End If
                Case "About"
                    About.ShowDialog()
                Case "Content"
                    LoadHelpFile()
                Case "Exit"
                    Me.Close()
            End Select
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the IPv4 (or IPv6) results as tab-separated text, CSV or an HTML table.
    ''' </summary>
    Public Sub ExportResults(ByVal fileName As String, ByVal kind As String, ByVal ipv6 As Boolean)
        Dim grid As Infragistics.Win.UltraWinGrid.UltraGrid = If(ipv6, UltraGrid_IPV6, UltraGrid_IPV4)
        Dim title As String = If(ipv6, lbladdipv6.Text, lblIPADD.Text)
        Dim keys As String() = {"Black List Server", "Black Listed", "Return Value", "Description", "URL"}
        Using w As New StreamWriter(fileName)
            Dim lines As New List(Of String())
            lines.Add(keys)
            For Each row As UltraGridRow In grid.Rows
                lines.Add(keys.Select(Function(k) row.Cells(k).Text).ToArray())
            Next
            Select Case kind
                Case "txt"
                    w.WriteLine(title)
                    For Each l In lines
                        w.WriteLine(String.Join(vbTab, l))
                    Next
                Case "csv"
                    For Each l In lines
                        w.WriteLine(String.Join(",", l.Select(Function(s) """" & s.Replace("""", """""") & """")))
                    Next
                Case "html"
                    w.WriteLine("<html><head><title>" & Net.WebUtility.HtmlEncode(title) & "</title></head><body>")
                    w.WriteLine("<h3>" & Net.WebUtility.HtmlEncode(title) & "</h3><table border=""1"">")
                    For Each l In lines
                        w.WriteLine("<tr>" & String.Concat(l.Select(Function(s) "<td>" & Net.WebUtility.HtmlEncode(s) & "</td>")) & "</tr>")
                    Next
                    w.WriteLine("</table></body></html>")
            End Select
        End Using
        LoggingForm.LogData("Results exported to " & fileName)
    End Sub

    Private Sub document_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles document.PrintPage
        PrintResults(e, UltraGrid_IPV4, lblIPADD.Text)
    End Sub

    Private Sub document6_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles document6.PrintPage
        PrintResults(e, UltraGrid_IPV6, lbladdipv6.Text)
    End Sub

    ''' <summary>
    ''' Prints a results grid a page at a time: title, then per server its listing, return value,
    ''' description and query status (the hidden Printer column).
    ''' </summary>
    Private Sub PrintResults(ByVal e As PrintPageEventArgs, ByVal grid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal title As String)
        Dim keys As String() = {"Black List Server", "Black Listed", "Return Value", "Description", "Printer"}
        Dim widths As Integer() = {0, 200, 280, 380, 560}
        Dim font As New Font("Arial", 9)
        Dim y As Single = e.MarginBounds.Top
        Dim x As Integer = e.MarginBounds.Left
        e.Graphics.DrawString(Me.Text & " - " & title, New Font("Arial", 12, FontStyle.Bold), Brushes.Black, x, y)
        y += 30
        For c As Integer = 0 To keys.Length - 1
            e.Graphics.DrawString(If(keys(c) = "Printer", "Status", keys(c)), New Font(font, FontStyle.Bold), Brushes.Black, x + widths(c), y)
        Next
        y += 20
        Do While printrow < grid.Rows.Count AndAlso y < e.MarginBounds.Bottom
            Dim row As UltraGridRow = grid.Rows(printrow)
            For c As Integer = 0 To keys.Length - 1
                e.Graphics.DrawString(row.Cells(keys(c)).Text, font, If(row.Cells("Black Listed").Text = "YES", Brushes.Red, Brushes.Black), x + widths(c), y)
            Next
            y += 18
            printrow += 1
        Loop
        e.HasMorePages = printrow < grid.Rows.Count
        If Not e.HasMorePages Then printrow = 0
    End Sub

    ''' <summary>
    ''' Turns a pie once round after its numbers changed (spincount counts the steps; 0 is still).
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If spincount > 0 Then
            UltraChart1.Transform3D.YRotation = spincount * 10 Mod 360
            UltraChart1.Invalidate()
            spincount = If(spincount >= 36, 0, spincount + 1)
        End If
        If spincount2 > 0 Then
            UltraChart2.Transform3D.YRotation = spincount2 * 10 Mod 360
            UltraChart2.Invalidate()
            spincount2 = If(spincount2 >= 36, 0, spincount2 + 1)
        End If
    End Sub

    ''' <summary>
    ''' The IPv6 check at start: the Ipv6_Error dialog tells the user when IPv6 is missing.
    ''' </summary>
    Private Sub mainForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Try
            My.Settings.IPV6Installed = DetectIPv6.detect()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

End Class
