' Handles the main form's startup, refresh and shutdown. On load it restores the IPv4 and IPv6
' target text from application settings, fills four datasets through their table adapters, and
' hides the "More" column in both grids. It also adds a read-only "Status" column to each grid,
' then reads the blacklist server files and configures the chart. On close it saves the target
' text back to settings. The helper methods route button text changes onto the form's thread when
' called from another thread. Exceptions are passed to WriteToErrorLog instead of being rethrown.
Imports System
Imports System.Drawing.Printing
Imports System.Data.SQLite
Imports System.Runtime.InteropServices
Imports Infragistics.Win.UltraWinGrid
Imports System.Threading


Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    Private WithEvents UltraChart1 As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents UltraChart2 As Infragistics.Win.UltraWinChart.UltraChart

    ''' <summary>
    ''' Settings are saved before FormClosingCode runs, so the targets persist even if
    ''' FormClosingCode throws. If Save throws, FormClosingCode is skipped and the error is only
    ''' logged; e.Cancel is never set, so the form still closes.
    ''' </summary>
    Private Sub mainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            My.Settings.IPv4add = txTarget.Text
            My.Settings.IPv6add = txtarget2.Text
            My.Settings.Save()
            FormClosingCode()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Delegate Sub setbtntextcallaback(ByVal btn As Infragistics.Win.Misc.UltraButton, ByVal value As String)
    ''' <summary>
    ''' Off the UI thread InvokeRequired is true, and Me.Invoke blocks the caller while this same
    ''' method runs again on the form's thread, where the Else branch sets the text.
    ''' </summary>
    Private Sub setbtntext(ByVal btn As Infragistics.Win.Misc.UltraButton, ByVal value As String)
        If btn.InvokeRequired Then
            'Implement invocation
            Dim d As New setbtntextcallaback(AddressOf setbtntext)
            Me.Invoke(d, New Object() {btn, value})
        Else
            btn.Text = value
        End If

    End Sub

    Delegate Sub setbtnquerytextcall(ByVal text As String)
    Private Sub setbtnquerytext(ByVal text As String)
        ' Same marshalling pattern as setbtntext, fixed to the IPv4 query button.
        If btnQuery.InvokeRequired Then
            'Implement invocation
            Dim d As New setbtnquerytextcall(AddressOf setbtnquerytext)
            Me.Invoke(d, New Object() {text})
        Else
            btnQuery.Text = text
        End If
    End Sub

    Delegate Sub setbtnquerytextIpv6call(ByVal text As String)
    ''' <summary>
    ''' Same marshalling pattern, fixed to the IPv6 query button.
    ''' </summary>
    Private Sub setbtnquerytextIpv6(ByVal text As String)
        If btnQueryIPV6.InvokeRequired Then
            'Implement invocation
            Dim d As New setbtnquerytextIpv6call(AddressOf setbtnquerytextIpv6)
            Me.Invoke(d, New Object() {text})
        Else
            btnQueryIPV6.Text = text
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, _
                           ByVal e As System.EventArgs) Handles MyBase.Load
        Try


            ' Restores the values stored by mainForm_FormClosing.
            txTarget.Text = My.Settings.IPv4add
            txtarget2.Text = My.Settings.IPv6add

            Try
                ' Each Fill has its own catch, so one failing table does not stop the
                ' others. A failed table leaves its grid bound to an empty table and the
                ' error is logged.
                Try
                    Me.DnsblfileIPV6TableAdapter.Fill(Me.DNSblFileIPV6DataSet.dnsblfileIPV6)
                Catch ex As Exception
                    WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
                End Try
                Try
                    Me.DnsblfileTableAdapter.Fill(Me.DNSBLFileDataSet.dnsblfile)
                Catch ex As Exception
                    WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
                End Try
                Try
                    Me.Dnsbl_Ipv6TableAdapter.Fill(Me.NR4Blacklist_IPV6.dnsbl_Ipv6)
                Catch ex As Exception
                    WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
                End Try
                Try
                    Me.DnsblTableAdapter.Fill(Me.NR4DataSet.dnsbl)
                Catch ex As Exception
                    WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
                End Try
            Catch ex As Exception
                WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            End Try

            ' An exception from here on reaches the outer catch, which skips every remaining
            ' column, file and chart step of the load.
            UltraGrid_IPV4.DisplayLayout.Bands(0).Columns("More").Hidden = True
            UltraGrid_IPV6.DisplayLayout.Bands(0).Columns("More").Hidden = True

            ' Inserts an unbound Status column at index 1, just after the first column.
            ' ActivateOnly lets a user select its cells but not edit them.
            UltraGrid_IPV4.DisplayLayout.Bands(0).Columns.Insert(1, "Status")
            UltraGrid_IPV4.DisplayLayout.Bands(0).Columns("Status").Header.Caption = "Status"
            UltraGrid_IPV4.DisplayLayout.Bands(0).Columns("Status").CellActivation = Activation.ActivateOnly


            UltraGrid_IPV6.DisplayLayout.Bands(0).Columns.Insert(1, "Status")
            UltraGrid_IPV6.DisplayLayout.Bands(0).Columns("Status").Header.Caption = "Status"
            UltraGrid_IPV6.DisplayLayout.Bands(0).Columns("Status").CellActivation = Activation.ActivateOnly


            ' Runs after the Status columns exist, so the file readers can work with grids that
            ' already have them.
            Read_Blackist_Server_File()
            Read_Blackist_Server_FileIPv6()
            ConfigureChart()

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    ''' <summary>
    ''' Unlike Form1_Load, all four fills share one Try, so the first failing fill skips the
    ''' remaining fills, the column hiding and both file reads. It neither inserts Status again nor
    ''' reconfigures the chart.
    ''' </summary>
    Public Sub reload()
        Try
            Me.DnsblfileIPV6TableAdapter.Fill(Me.DNSblFileIPV6DataSet.dnsblfileIPV6)
            Me.DnsblfileTableAdapter.Fill(Me.DNSBLFileDataSet.dnsblfile)
            Me.Dnsbl_Ipv6TableAdapter.Fill(Me.NR4Blacklist_IPV6.dnsbl_Ipv6)
            Me.DnsblTableAdapter.Fill(Me.NR4DataSet.dnsbl)

            UltraGrid_IPV4.DisplayLayout.Bands(0).Columns("More").Hidden = True
            UltraGrid_IPV6.DisplayLayout.Bands(0).Columns("More").Hidden = True

            Read_Blackist_Server_File()

            Read_Blackist_Server_FileIPv6()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub



End Class
