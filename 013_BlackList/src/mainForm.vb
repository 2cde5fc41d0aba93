' Holds the declarations for the main blacklist-lookup form, along with its constructor and
' disposal. It declares IPWorks DNS components, typed datasets with binding sources and table
' adapters, Infragistics tabs, grids, toolbars and buttons, and print and save dialogs. Most state
' comes in IPv4/IPv6 pairs of matching shape: result arrays, unique-entry lists, index lists,
' thread-info tables, lookup flags and counters. These fields are Public or Friend, so any code in
' the form or its project can read and write them. Disposal releases the component container
' before handing off to the base Form.
Imports System.Data.OleDb
Imports nsoftware.IPWorks
Imports System.Net
Imports System.IO              'Refer to System.IO namespace for file manipulation
Imports System.Runtime.InteropServices
Imports System.Threading
Imports BlackList.dbclass
Imports Infragistics.Win.Misc                           'Used for Toolbar Handling
Imports Infragistics.Win
Imports Infragistics.Win.Chart
Imports System.Data.SQLite

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These fields are declared WithEvents, so a method whose Handles clause names one of them is
    ''' attached when the field is assigned and detached when the field is replaced or set to
    ''' Nothing.
    ''' </summary>
    Friend WithEvents Dns1 As nsoftware.IPWorks.Dns
    Friend WithEvents NR4DataSet As BlackList.NR4DataSet
    Friend WithEvents DnsblBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DnsblTableAdapter As BlackList.NR4DataSetTableAdapters.dnsblTableAdapter
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGrid_IPV4 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lbltotalbl As System.Windows.Forms.Label
    Friend WithEvents lblIPADD As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Form1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnHelp As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lstServerhelp As System.Windows.Forms.ListBox
    Friend WithEvents BlackListChart1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents SaveFileDialog3 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents txTarget As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtarget2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents btnHelp2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbltotalqueryipv6 As System.Windows.Forms.Label
    Friend WithEvents UltraGrid_IPV6 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lbltotalblipv6 As System.Windows.Forms.Label
    Friend WithEvents lbladdipv6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents NR4Blacklist_IPV6 As BlackList.NR4Blacklist_IPV6
    Friend WithEvents DnsblIpv6BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Dnsbl_Ipv6TableAdapter As BlackList.NR4Blacklist_IPV6TableAdapters.dnsbl_Ipv6TableAdapter
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents DNSBLfileBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents btnQuery As Infragistics.Win.Misc.UltraButton
    Friend WithEvents DnsblfileTableAdapter As BlackList.DNSBLFileDataSetTableAdapters.dnsblfileTableAdapter
    Friend WithEvents DNSBLFileDataSource As System.Windows.Forms.BindingSource
    Friend WithEvents DNSBLFileDataSet As BlackList.DNSBLFileDataSet
    Friend WithEvents DNSblfileipv6BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DNSblFileIPV6DataSet As BlackList.DNSblFileIPV6DataSet
    Friend WithEvents DnsblfileIPV6TableAdapter As BlackList.DNSblFileIPV6DataSetTableAdapters.dnsblfileIPV6TableAdapter
    Friend WithEvents Dns2 As nsoftware.IPWorks.Dns
    Friend WithEvents btnQueryIPV6 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Dns3 As nsoftware.IPWorks.Dns

    ''' <summary>
    ''' VB array bounds are inclusive, so blacklist(1000, 8) has rows 0 to 1000 and columns 0 to 8,
    ''' which is 1001 rows of 9 strings. The ipv6 arrays use the same shapes, so an index valid for
    ''' one family is valid for the other.
    ''' </summary>
    Public blacklist(1000, 8) As String
    Public blacklist_unique(1000) As String
    Public blacklist_uniqueipv6(1000) As String
    Public blacklistipv6(1000, 8) As String
    Public DNS_Lookup, DNS_Lookupipv6 As Boolean
    Public DNS_IP_Forward, DNS_IP_Reverse As String
    Public DNS_IP_Forwardipv6, DNS_IP_Reverseipv6 As String
    ''' <summary>
    ''' These counters have no initializer, so they start at 0 and the Booleans start at False until
    ''' code assigns them.
    ''' </summary>
    Public totalblacklisted, blacklistuniquecount As Integer
    Public totalblacklistedipv6, blacklistuniquecountipv6 As Integer
    Public indexes(1000) As String
    Public indexesipv6(1000) As String
    ''' <summary>
    ''' Thread counts are stored as Strings, so any arithmetic on them needs a conversion first.
    ''' </summary>
    Public threadcount As String
    Public threadcountipv6 As String
    ''' <summary>
    ''' threadinfo(500, 3) gives 501 rows of 4 strings each.
    ''' </summary>
    Public threadinfo(500, 3) As String
    Public threadinfoipv6(500, 3) As String
    Public blacklisted, nonblacklisted As Integer
    Public blacklistedipv6, nonblacklistedipv6 As Integer


#Region "Backup/Restore  Code"


    ''' <summary>
    ''' The As New initializers create both PrintDocument objects when the form instance is built,
    ''' before the constructor body runs, and WithEvents binds their handlers at that moment.
    ''' </summary>
    WithEvents document As New System.Drawing.Printing.PrintDocument
    WithEvents document6 As New System.Drawing.Printing.PrintDocument

#End Region

    Public coolspin, coolspin2 As Boolean
    Public spincount, spincount2 As Integer

    ''' <summary>
    ''' MasterThreadList has no initializer and stays Nothing until it is assigned, so calling Add
    ''' on it before that throws a NullReferenceException.
    ''' </summary>
    Private quering As Boolean = False
    Private count As Integer
    Private MasterThreadList As ArrayList


    Public bl As BlacklistStruct
    Public blipv6 As BlacklistStructipv6
    Private ResponseWorking As Integer

    ''' <summary>
    ''' Constructor work belongs after InitializeComponent, because the control fields above are
    ''' read only through what that call sets up.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure base Form disposal still runs even when disposing the
        ' component container throws.
        Try
            ' When disposing is False, the call comes from finalization, and other managed objects
            ' must not be touched. The components container may also be Nothing, so it is released
            ' only when both checks pass.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
