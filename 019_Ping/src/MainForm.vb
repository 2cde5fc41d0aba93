' Holds the state and the child controls of a Windows Forms window built around pinging: run flags
' and counters, settings kept in the zz fields, Infragistics editors, gauges, scroll bars and
' toolbars, an IPWorks Ping component, a print document with a preview dialog, two rich text boxes
' and a timer. No field here has an initializer, so each starts at its type's default of False, 0
' or Nothing until assigned. Importing the DateTime type brings its shared members, such as Now,
' into scope unqualified.
Imports System.DateTime
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Net
Imports System.Net.NetworkInformation
Imports System.Net.Sockets
Imports System.Resources
Imports System.Threading
Imports Infragistics.Win
Imports Infragistics.Win.Printing
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dim at class scope declares Private fields, so only code inside MainForm can read or change
    ''' these.
    ''' </summary>
    Dim is_pinging As Boolean
    Dim real_ip As String
    Dim packet_count As Integer
    Dim packet_loss As Integer

    Dim zzFormLoaded As Boolean
    Dim zzplaysounds As Boolean
    Dim zzplaysuccess As Boolean
    Dim zzplayfailure As Boolean
    Dim zzpacketsize As Integer
    Dim zzpacketfreq As Integer

    Dim zzsong As String
    Dim zzttl As Integer
    Dim zzipv6 As Boolean
    Dim zzdontfragment As Boolean
    Dim zzRandomData As Boolean
    Dim zzIPVersion As Integer
    Dim zzTimeOut As Integer
    ''' <summary>
    ''' Declared without bounds, so this stays Nothing until an array is assigned, and reading its
    ''' Length or looping over it before then throws.
    ''' </summary>
    Dim zzHOSTS() As String
    ''' <summary>
    ''' IPHostEntry is the type Dns.GetHostEntry returns, and its AddressList can hold IPv4 and IPv6
    ''' addresses together.
    ''' </summary>
    Dim true_ip As System.Net.IPHostEntry
    Dim zzhostcount As Integer
    Dim zzAVGtime As Integer
    Dim zzTOTtime As Integer
    Dim zzNUMpacket As Integer

    'main print section
    Private WithEvents document As PrintDocument

    ''' <summary>
    ''' WithEvents lets methods attach to these controls' events through Handles clauses, and
    ''' assigning a new instance to one of these fields moves those handlers to it.
    ''' </summary>
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents chkDF As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents radIPVersion As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents chkSNDFailure As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkSndSuccess As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkRandomData As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents ttlGuage As Infragistics.Win.UltraWinGauge.UltraGauge
    Private WithEvents gaugedash As Infragistics.Win.UltraWinGauge.UltraGauge
    Private WithEvents Gaugepktfreq As Infragistics.Win.UltraWinGauge.UltraGauge
    Private WithEvents psGuage As Infragistics.Win.UltraWinGauge.UltraGauge
    Friend WithEvents pfText As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents pfScroll As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ttlText As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ttlScroll As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents psText As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents psScroll As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents UltraStatusBar1 As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents UltraFlowLayoutManager1 As Infragistics.Win.Misc.UltraFlowLayoutManager
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents tiText As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents tiScroll As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Private WithEvents tiGauge As Infragistics.Win.UltraWinGauge.UltraGauge
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cboHOST As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents btnPing As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Ping1 As nsoftware.IPWorks.Ping
    Friend WithEvents UltraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents grpbxTimeStamp As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lbltimeformat As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkInputtime As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents RichLogger As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' This is a separate field from zzplaysuccess, so setting one leaves the other unchanged.
    ''' </summary>
    Private playsoundsuccess As Boolean


    ''' <summary>
    ''' Disposing this container also disposes every component that was added to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so Tick handlers can update controls
    ''' directly without marshalling.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    ' The ping threads hand their text and status to the UI thread through these.
    Delegate Sub Outputcaller(ByVal text As String)
    ''' <summary>
    ''' Both delegates have the same single-String signature, so either one can wrap any Sub that
    ''' takes one String, and passing it to a control's Invoke runs that Sub on the control's owning
    ''' thread.
    ''' </summary>
    Delegate Sub set_statusCaller(ByVal text As String)

End Class
