' Runs the main form's startup sequence and declares shared per-row arrays for trace results. On
' load it checks network and internet availability and hides the Map tab if either is missing. It
' then restores the saved host, shows a one-time notice, loads settings and opens a local map
' page. It prepares 32 hop slots, each with its own DNS resolver wired to one shared handler, and
' adds 32 placeholder grid rows.
Imports System.Net
Imports System.Net.NetworkInformation
Imports System.IO
Imports System.Data
Imports EnhancedProgressBar.ProgressBarEx
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinProgressBar
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.ValueListItem
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.UltraChart.Core
Imports Infragistics.UltraChart.Data.Series
Imports Infragistics.UltraChart.Data
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Shared
Imports Infragistics.UltraChart.Resources.Appearance
Imports System.Drawing.Printing  'to include the printdocument object
Imports System.Math

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region "global variables"

    ''' <summary>
    ''' Upper bound 100 gives 101 slots (0 to 100), shared by every MainForm instance and indexed
    ''' per row alongside tracereplied.
    ''' </summary>
    Public Shared tracecompleted(100) As Integer
    ''' <summary>Per row, how many of those pings got a reply (continoustrace).</summary>
    Public Shared tracereplied(100) As Integer
    Public Shared Traccing As Boolean = False

#End Region

#Region "Default new form code"
    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The internet check runs only when a network is present, and both failure paths hide
            ' the Map tab.
            If My.Computer.Network.IsAvailable = False Then
                MessageBox.Show("You do not appear to have an active network or internet connection? Some features of 3d Visual Trace Route may not work properly.", "No network connection detected", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Me.UltraTabControl1.Tabs("Map").Visible = False
            Else
                Dim c As New Connection
                If c.IsConnectedToInternet() = False Then
                    Me.UltraTabControl1.Tabs("Map").Visible = False
                    MessageBox.Show("You do not appear to have an active internet connection? Some features of 3d Visual Trace Route may not work properly.", "No internet connection detected", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End If
            Me.txtHostname.Text = My.Settings.TraceHost

            MasterThreadList = New ArrayList

            Ipinfo1.Reset()


            ' FirsLoad is cleared and saved right after this check, so the notice appears only on
            ' the first launch whose save succeeds.
            If My.Settings.FirsLoad = True Then
                MessageBox.Show("The visual trace portion of this tool submits queries for estimated geographic location based on IP address.", "3d Visual Trace Route Perodically Naivgates to The Internet", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            My.Settings.FirsLoad = False
            My.Settings.Save()

            hid_show_columns()

            zzloadsettings()


            'set the output directory
            Main_AppPath()
            ' AppPath must be set by Main_AppPath before this line, so the map path depends on
            ' that call coming first.
            Dim fullPathName As String = AppPath.ToString & "\traceroutemap.htm"
            Web_MVE.Navigate(fullPathName.ToString)

            'create new DNS threading arrays
            Dim i As Integer
            ' Hop slots use indices 1 to 32; index 0 is left untouched here.
            For i = 1 To 32
                HopLocations(i).found = False
                IP_Hop_address(i) = ""
            Next
            For i = 1 To 32
                ' Every resolver raises OnResponse into the same DNS_Control_Complete handler.
                DNS_Controls(i) = New dordevan_dns
                AddHandler DNS_Controls(i).OnResponse, AddressOf DNS_Control_Complete
            Next

            Me.UltraGrid1.Select()

            Dim a As UltraGridRow
            Dim x As Integer
            For x = 1 To 32
                ' Adds 32 rows, one per hop slot, with Reverse DNS set to a single space.
                a = Me.UltraGrid1.DisplayLayout.Bands(0).AddNew
                a.Cells("Reverse DNS").Value = " "
                a.Update()
            Next

            'let app know that the form has been loaded...it's the only way to get addressof to play friendly with loaded and (form_timer) timers in form load
            zzformload = False

        Catch ex As Exception
            ' An exception stops the rest of the sequence, so later steps such as adding grid rows
            ' are skipped.
            WriteToErrorLog(ex, True)
        End Try

    End Sub
#End Region

End Class
