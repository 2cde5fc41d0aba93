' Declares the main window's own state and the references to its Infragistics controls, as one
' part of a designer-generated partial class. The constructor calls InitializeComponent, which
' creates the controls that the WithEvents fields below point to, so those fields are Nothing
' until it has run. A handful of fields hold calculation state: a DataTable, a SubnetCalc
' reference and several IPv6 settings. The two Shared members are held once for the class rather
' than once per window. Dispose releases the components container before handing off to the base
' Form.
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.Misc
Imports Infragistics.Win.FormattedLinkLabel
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGauge
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win
Imports System.Diagnostics.FileVersionInfo

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' With no As clause, dt is typed Object, because type inference never applies to fields. It
    ''' holds a DataTable, but every member call on it is late bound, which compiles only with
    ''' Option Strict Off.
    ''' </summary>
    Public dt = New System.Data.DataTable
    ''' <summary>
    ''' Shared, so one value is seen by every MainForm instance and by any code in the program that
    ''' reads it; it starts as Nothing.
    ''' </summary>
    Public Shared HostCheckout As String
    ''' <summary>
    ''' Stays Nothing until some code assigns a SubnetCalc, so using it before that raises a
    ''' NullReferenceException.
    ''' </summary>
    Public zzIPADD As SubnetCalc
    ''' <summary>
    ''' Shared Boolean common to all instances of the form; it starts False and nothing in this file
    ''' sets it.
    ''' </summary>
    Public Shared zzCurrently_Doing_A_Calculation As Boolean

    'IP6 variables
    Dim z6_subnetbits As Integer 'this holds the increased subnets bits to add to the originating ip6 prefix length.
    ''' <summary>
    ''' Dim at class level makes a private field; with no As clause it is an Object holding the
    ''' boxed Integer 65536, which is 2 to the 16th power.
    ''' </summary>
    Dim z6_Maximum_Numbers_Of_Items_To_Display = 65536
    Dim z6_ISP_Mask As Integer 'this holds the ip6 default mask assigned to a given ISP. For those ISP that only provide one
    'mask to the customer it is the determining maximum ip6 length that can be advertised to the world for that ISP.
    Dim z6_Save_Areas_To_Disk As Boolean = False
    Dim z6_Save_Subnets_To_Disk As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first so that every control field below exists; any code added
    ''' here that touches a control has to come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form still disposes itself even if disposing the
        ' component container throws.
        Try
            ' disposing is False when this runs from the finalizer, where other managed objects
            ' must not be touched. The Nothing check covers a form whose designer code created no
            ' container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field lets Handles clauses attach event handlers, and assigning a new object
    ''' to the field moves those handlers to it. Friend makes the controls reachable from other code
    ''' in the same assembly, not only from this form.
    ''' </summary>
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents Form1_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    ''' <summary>
    ''' Each UltraTabPageControl holds the contents of one tab inside UltraTabControl1, while the
    ''' shared controls page holds controls shown on every tab.
    ''' </summary>
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtClassfuladdress As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents UltraLabel16 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel21 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel20 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel19 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel18 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnClassfulGenerate As Infragistics.Win.Misc.UltraButton
    ''' <summary>
    ''' DataSourceSubnetAdd, UltraDatasource1 and dsIpv6 are three separate UltraDataSource
    ''' components, each keeping its own schema and rows.
    ''' </summary>
    Friend WithEvents DataSourceSubnetAdd As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents cmbClassfulSubnetMask As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cmbClassfulHostBits As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cmbClassfulSubnetBits As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lbldecimadd As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtgaugemask As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Scrollgaugemask As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents lblWarnSubnetType As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents txtnumsubnets As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtnumhosts As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraDatasource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents zlblBinIPAddOctets As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents zlblBinSubnetMAskOctets As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' The Excel exporter, print document and preview dialog are components rather than controls,
    ''' so none of them is drawn on a tab page.
    ''' </summary>
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents UltraGridPrintDocument1 As Infragistics.Win.UltraWinGrid.UltraGridPrintDocument
    Friend WithEvents UltraPrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbladdinfo As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnSubnetIpv6 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtIPv6GlobaladdPrefix As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents zgridIpv6 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents dsIpv6 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents txtIPv6SubnetBits As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents txtIPv6Prefixlength As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents lblIPv6Prefixlen As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblIPv6numfixedbits As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblIPv6addprefix As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblIPv6increment As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblIPv6newprefix As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblIPv6subnetbits As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel22 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGrid2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraLabel26 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTextEditor3 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel30 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel31 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraScrollBar1 As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtResponsev4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnHostLkUp As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnAdressLkup As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtHostnamev4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents label33 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' The subnet address and mask boxes are masked editors, which restrict typed input to the
    ''' pattern set in their InputMask property.
    ''' </summary>
    Friend WithEvents txtSubnetMask As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents UltraGrid3 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnSubnetGenerate As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel33 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSubnetAddress As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents UltraLabel34 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lbl_pie_grid_chart As Infragistics.Win.Misc.UltraLabel

End Class
