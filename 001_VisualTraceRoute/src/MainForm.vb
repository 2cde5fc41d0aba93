' Declares the main trace-route window's controls and working state: grids, toolbars, tab pages, a
' web browser, progress bars, timers and network lookup components, each held in a WithEvents
' field. Beside them sit fixed-size arrays and lists for per-hop results, plus flags for the
' form's state. The constructor builds the controls through InitializeComponent before any field
' is used. Dispose releases the components container first and then the base form.
Imports System.Threading.Thread
Imports Abstractions
Imports System.Data.SQLite
Imports System.Net.NetworkInformation
Imports Visual_Trace_Route.DB
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports System.IO.Ports
Imports Infragistics.Win.UltraWinGauge
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and assigning a new instance to one
    ''' of these fields moves its attached handlers from the old object to the new one.
    ''' </summary>
    Friend WithEvents UltraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents UltraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer_to_Update_Pushpins As System.Windows.Forms.Timer
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Web_MVE As System.Windows.Forms.WebBrowser
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btnSettings As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lblStatus As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CRTProgress As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents PackLossProgress As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents txtHostname As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraOptionSet1 As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents btntrace As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents TraceTime As System.Windows.Forms.Timer
    Friend WithEvents hostname As System.Windows.Forms.Label
    Friend WithEvents ARTProgress As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    ''' <summary>
    ''' These network components are also WithEvents fields, so their request-complete and lookup
    ''' events can be bound with Handles like the UI controls.
    ''' </summary>
    Friend WithEvents Dns1 As nsoftware.IPWorks.Dns
    Friend WithEvents Ipinfo1 As nsoftware.IPWorks.Ipinfo
    Friend WithEvents Ipinfo2 As nsoftware.IPWorks.Ipinfo
    Friend WithEvents Http1 As nsoftware.IPWorks.Http
    Friend WithEvents Webform1 As nsoftware.IPWorks.Webform
    Friend WithEvents UltraGridDocumentExporter1 As Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter

#Region "Variables"
    ''' <summary>
    ''' Starts True when the form is created; nothing shown here clears it.
    ''' </summary>
    Private zzformload As Boolean = True
    Private xdoc As XDocument
    ''' <summary>
    ''' A VB bound of 32 gives 33 slots, indices 0 to 32, and every slot starts as Nothing.
    ''' </summary>
    Public ip_infos(32) As nsoftware.IPWorks.Dns
    Public Total_Hops As Integer
    ''' <summary>
    ''' A bound of 64 gives 65 slots, 0 to 64, more than the 33-slot arrays below. An index such as
    ''' 40 fits here but throws IndexOutOfRangeException on DNS_Controls, HopLocations or
    ''' City_Was_It_Found.
    ''' </summary>
    Public IP_Hop_address(64) As String
    Public IP_Hop_name(64) As String
    ''' <summary>
    ''' RaiseEvent on these events does nothing when no handler is attached, so raising them needs
    ''' no null check.
    ''' </summary>
    Public Event PingCompleted As PingCompletedEventHandler
    Public Event EventDon As nsoftware.IPWorks.Ipinfo.OnRequestCompleteHandler
    ''' <summary>
    ''' Has no initializer, so it is Nothing until assigned, unlike zzMasterlatlong, which starts as
    ''' an empty list.
    ''' </summary>
    Private MasterThreadList As ArrayList
    Private TraceRtControl As nsoftware.IPWorks.Traceroute
    Private DNS_Controls_Running As Integer
    Private DNS_Controls(32) As dordevan_dns
    ''' <summary>
    ''' Starts False.
    ''' </summary>
    Private isRunning As Boolean = False
    Private HopLocations(32) As Hop_Loca
    Private Thread_Vars As Thread_Pass
    ''' <summary>
    ''' Boolean elements default to False, so each of the 33 entries reads False until it is set.
    ''' </summary>
    Private City_Was_It_Found(32) As Boolean
    Private zzMasterlatlong As ArrayList = New ArrayList
#End Region

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents field above is Nothing until it
    ''' creates the controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes MyBase.Dispose run even if disposing the container throws.
        Try
            ' The container is disposed only on an explicit Dispose call (disposing True), not on
            ' the finalizer path, and only if it was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
