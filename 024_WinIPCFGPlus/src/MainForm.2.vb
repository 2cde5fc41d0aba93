Imports Microsoft.Win32
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win
Imports Infragistics.Win.Printing
Imports System.Data.SqlClient
Imports System.IO
Imports nsoftware.IPWorks

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim OptionSet1 As Infragistics.Win.UltraWinToolbars.OptionSet = New Infragistics.Win.UltraWinToolbars.OptionSet("Info")
        Dim ToolbarsManager1_UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Settings")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Export_Pop")
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Print_Pop")
        Dim ButtonTool86 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim ButtonTool87 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
        Dim ButtonTool123 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Contents")
        Dim ButtonTool124 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Submit Feedback")
        Dim ButtonTool88 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim ButtonTool89 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
        Dim ButtonTool90 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool91 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Set Default")
        Dim ButtonTool92 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim PopupMenuTool13 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Export_Pop")
        Dim PopupMenuTool10 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("IPv4_Pop")
        Dim PopupMenuTool11 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("IPv6_Pop")
        Dim PopupMenuTool12 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Both_Pop")
        Dim PopupMenuTool14 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Print_Pop")
        Dim ButtonTool93 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IPv4_Print")
        Dim ButtonTool94 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IPv6_Print")
        Dim ButtonTool95 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Both_Print")
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Set Default_Pop")
        Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("More Info", "")
        Dim StateButtonTool4 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Less Info", "")
        Dim ButtonTool99 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IPv4")
        Dim ButtonTool100 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IPv6")
        Dim ButtonTool101 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Both")
        Dim PopupMenuTool9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("IPv4_Pop")
        Dim ButtonTool102 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Text File")
        Dim ButtonTool103 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("HTML File")
        Dim ButtonTool104 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Excel (CSV) File")
        Dim PopupMenuTool15 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("IPv6_Pop")
        Dim ButtonTool105 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Text File_IPv6")
        Dim ButtonTool106 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("HTML File_IPv6")
        Dim ButtonTool107 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Excel (CSV) File_IPv6")
        Dim PopupMenuTool16 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Both_Pop")
        Dim ButtonTool108 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Text File_Both")
        Dim ButtonTool109 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("HTML File_Both")
        Dim ButtonTool110 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Excel (CSV) File_Both")
        Dim ButtonTool131 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Text File")
        Dim ButtonTool132 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("HTML File")
        Dim ButtonTool133 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Excel (CSV) File")
        Dim ButtonTool134 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Text File_IPv6")
        Dim ButtonTool135 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("HTML File_IPv6")
        Dim ButtonTool136 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Excel (CSV) File_IPv6")
        Dim ButtonTool137 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Text File_Both")
        Dim ButtonTool138 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("HTML File_Both")
        Dim ButtonTool139 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Excel (CSV) File_Both")
        Dim ButtonTool125 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IPv4_Print")
        Dim ButtonTool126 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IPv6_Print")
        Dim ButtonTool127 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Both_Print")
        Dim StateButtonTool7 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("More Info", "")
        Dim StateButtonTool8 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Less Info", "")
        Dim PopupMenuTool18 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Settings")
        Dim StateButtonTool13 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("MoreInfo", "Info")
        Dim StateButtonTool14 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("LessInfo", "Info")
        Dim StateButtonTool9 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("MoreInfo", "Info")
        Dim StateButtonTool10 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("LessInfo", "Info")
        Dim ButtonTool143 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Contents")
        Dim ButtonTool144 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Submit Feedback")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.gpbxButtons = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnLInfo = New Infragistics.Win.Misc.UltraButton
        Me.btnMInfo = New Infragistics.Win.Misc.UltraButton
        Me.btnReleaseA = New Infragistics.Win.Misc.UltraButton
        Me.btnRelease = New Infragistics.Win.Misc.UltraButton
        Me.btnRenewA = New Infragistics.Win.Misc.UltraButton
        Me.btnRenew = New Infragistics.Win.Misc.UltraButton
        Me.gpbxHost = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtIpv4MTU = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel31 = New Infragistics.Win.Misc.UltraLabel
        Me.lblScopeID = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblNode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblHost = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cmbDNS = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkBIOS = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chkWINS = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chkRouting = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel25 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel24 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel23 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel
        Me.gpbxEthernet = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblLExpires = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblLObtained = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblSWINS = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblPWINS = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblDHCP = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.gpbxMainInfo = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblGateway = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblSubnet = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblIP = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblAdapter = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cmbNIC = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.gpbxExternal = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblReverseDNS = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblExternalIP = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.gpbxIPV6 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtDHCPserver = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel
        Me.chkTCPIP = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel28 = New Infragistics.Win.Misc.UltraLabel
        Me.txtDNSSuffix = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cmbDefaultgateway = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkDHCP = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel27 = New Infragistics.Win.Misc.UltraLabel
        Me.cmbDNSIPv6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel
        Me.txtPhysicalAdd = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.lblMTU6 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblMTU4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblNICtype = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblNICDescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtIPAddINFo = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel29 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel30 = New Infragistics.Win.Misc.UltraLabel
        Me.cmbNICv6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel26 = New Infragistics.Win.Misc.UltraLabel
        Me.Tabs = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.IPv4ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.IPv6ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.BothToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog
        Me.SaveFileDialog3 = New System.Windows.Forms.SaveFileDialog
        Me.PrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.MainForm_Fill_Panel = New System.Windows.Forms.Panel
        Me._MainForm_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._MainForm_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._MainForm_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._MainForm_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Ipinfo2 = New nsoftware.IPWorks.Ipinfo(Me.components)
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.gpbxButtons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbxButtons.SuspendLayout()
        CType(Me.gpbxHost, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbxHost.SuspendLayout()
        CType(Me.txtIpv4MTU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblScopeID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDNS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbxEthernet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbxEthernet.SuspendLayout()
        CType(Me.lblLExpires, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLObtained, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSWINS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPWINS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDHCP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbxMainInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbxMainInfo.SuspendLayout()
        CType(Me.lblGateway, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSubnet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblIP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAdapter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gpbxExternal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbxExternal.SuspendLayout()
        CType(Me.lblReverseDNS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblExternalIP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.gpbxIPV6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbxIPV6.SuspendLayout()
        CType(Me.txtDHCPserver, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDNSSuffix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDefaultgateway, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbDNSIPv6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPhysicalAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMTU6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMTU4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNICtype, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblNICDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIPAddINFo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNICv6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tabs.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.MainForm_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.gpbxButtons)
        Me.UltraTabPageControl1.Controls.Add(Me.gpbxHost)
        Me.UltraTabPageControl1.Controls.Add(Me.gpbxEthernet)
        Me.UltraTabPageControl1.Controls.Add(Me.gpbxMainInfo)
        Me.UltraTabPageControl1.Controls.Add(Me.gpbxExternal)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 22)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(454, 635)
        '
        'gpbxButtons
        '
        Me.gpbxButtons.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.FlatNoneCaptionCenterParentStyle
        Me.gpbxButtons.Controls.Add(Me.btnLInfo)
        Me.gpbxButtons.Controls.Add(Me.btnMInfo)
        Me.gpbxButtons.Controls.Add(Me.btnReleaseA)
        Me.gpbxButtons.Controls.Add(Me.btnRelease)
        Me.gpbxButtons.Controls.Add(Me.btnRenewA)
        Me.gpbxButtons.Controls.Add(Me.btnRenew)
        Me.gpbxButtons.Location = New System.Drawing.Point(13, 590)
        Me.gpbxButtons.Name = "gpbxButtons"
        Me.gpbxButtons.Size = New System.Drawing.Size(428, 43)
        Me.gpbxButtons.TabIndex = 4
        Me.gpbxButtons.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.OfficeXP
        '
        'btnLInfo
        '
        Me.btnLInfo.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnLInfo.Location = New System.Drawing.Point(362, 4)
        Me.btnLInfo.Name = "btnLInfo"
        Me.btnLInfo.Size = New System.Drawing.Size(59, 34)
        Me.btnLInfo.TabIndex = 5
        Me.btnLInfo.Text = "&Less Info <<"
        Me.btnLInfo.Visible = False
        '
        'btnMInfo
        '
        Me.btnMInfo.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnMInfo.Location = New System.Drawing.Point(361, 4)
        Me.btnMInfo.Name = "btnMInfo"
        Me.btnMInfo.Size = New System.Drawing.Size(61, 34)
        Me.btnMInfo.TabIndex = 5
        Me.btnMInfo.Text = "&More Info >>"
        '
        'btnReleaseA
        '
        Me.btnReleaseA.Location = New System.Drawing.Point(138, 4)
        Me.btnReleaseA.Name = "btnReleaseA"
        Me.btnReleaseA.Size = New System.Drawing.Size(61, 34)
        Me.btnReleaseA.TabIndex = 3
        Me.btnReleaseA.Text = "Release All"
        '
        'btnRelease
        '
        Me.btnRelease.Location = New System.Drawing.Point(4, 4)
        Me.btnRelease.Name = "btnRelease"
        Me.btnRelease.Size = New System.Drawing.Size(61, 34)
        Me.btnRelease.TabIndex = 1
        Me.btnRelease.Text = "Release"
        '
        'btnRenewA
        '
        Me.btnRenewA.Location = New System.Drawing.Point(205, 4)
        Me.btnRenewA.Name = "btnRenewA"
        Me.btnRenewA.Size = New System.Drawing.Size(61, 34)
        Me.btnRenewA.TabIndex = 4
        Me.btnRenewA.Text = "Renew All"
        '
        'btnRenew
        '
        Me.btnRenew.Location = New System.Drawing.Point(71, 4)
        Me.btnRenew.Name = "btnRenew"
        Me.btnRenew.Size = New System.Drawing.Size(61, 34)
        Me.btnRenew.TabIndex = 2
        Me.btnRenew.Text = "Renew"
        '
        'gpbxHost
        '
        Me.gpbxHost.AllowDrop = True
        Me.gpbxHost.Controls.Add(Me.txtIpv4MTU)
        Me.gpbxHost.Controls.Add(Me.UltraLabel31)
        Me.gpbxHost.Controls.Add(Me.lblScopeID)
        Me.gpbxHost.Controls.Add(Me.lblNode)
        Me.gpbxHost.Controls.Add(Me.lblHost)
        Me.gpbxHost.Controls.Add(Me.cmbDNS)
        Me.gpbxHost.Controls.Add(Me.chkBIOS)
        Me.gpbxHost.Controls.Add(Me.chkWINS)
        Me.gpbxHost.Controls.Add(Me.chkRouting)
        Me.gpbxHost.Controls.Add(Me.UltraLabel25)
        Me.gpbxHost.Controls.Add(Me.UltraLabel24)
        Me.gpbxHost.Controls.Add(Me.UltraLabel23)
        Me.gpbxHost.Controls.Add(Me.UltraLabel22)
        Me.gpbxHost.Controls.Add(Me.UltraLabel21)
        Me.gpbxHost.Controls.Add(Me.UltraLabel20)
        Me.gpbxHost.Controls.Add(Me.UltraLabel19)
        Me.gpbxHost.Location = New System.Drawing.Point(12, 416)
        Me.gpbxHost.Name = "gpbxHost"
        Me.gpbxHost.Size = New System.Drawing.Size(428, 172)
        Me.gpbxHost.TabIndex = 3
        Me.gpbxHost.Text = "Host Information"
        Me.gpbxHost.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.OfficeXP
        Me.gpbxHost.Visible = False
        '
        'txtIpv4MTU
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.TextHAlignAsString = "Center"
        Me.txtIpv4MTU.Appearance = Appearance1
        Me.txtIpv4MTU.BackColor = System.Drawing.Color.Transparent
        Me.txtIpv4MTU.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtIpv4MTU.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtIpv4MTU.Location = New System.Drawing.Point(176, 119)
        Me.txtIpv4MTU.Name = "txtIpv4MTU"
        Me.txtIpv4MTU.ReadOnly = True
        Me.txtIpv4MTU.Size = New System.Drawing.Size(235, 19)
        Me.txtIpv4MTU.TabIndex = 32
        '
        'UltraLabel31
        '
        Appearance91.BackColor = System.Drawing.Color.Transparent
        Appearance91.TextHAlignAsString = "Right"
        Me.UltraLabel31.Appearance = Appearance91
        Me.UltraLabel31.Location = New System.Drawing.Point(72, 121)
        Me.UltraLabel31.Name = "UltraLabel31"
        Me.UltraLabel31.Size = New System.Drawing.Size(92, 13)
        Me.UltraLabel31.TabIndex = 31
        Me.UltraLabel31.Text = "MTU"
        '
        'lblScopeID
        '
        Appearance93.BackColor = System.Drawing.Color.Transparent
        Appearance93.TextHAlignAsString = "Center"
        Me.lblScopeID.Appearance = Appearance93
        Me.lblScopeID.BackColor = System.Drawing.Color.Transparent
        Me.lblScopeID.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblScopeID.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.lblScopeID.Location = New System.Drawing.Point(177, 94)
        Me.lblScopeID.Name = "lblScopeID"
        Me.lblScopeID.ReadOnly = True
        Me.lblScopeID.Size = New System.Drawing.Size(233, 19)
        Me.lblScopeID.TabIndex = 7
        '
        'lblNode
        '
        Appearance94.BackColor = System.Drawing.Color.Transparent
        Appearance94.TextHAlignAsString = "Center"
        Me.lblNode.Appearance = Appearance94
        Me.lblNode.BackColor = System.Drawing.Color.Transparent
        Me.lblNode.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblNode.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.lblNode.Location = New System.Drawing.Point(177, 69)
        Me.lblNode.Name = "lblNode"
        Me.lblNode.ReadOnly = True
        Me.lblNode.Size = New System.Drawing.Size(233, 19)
        Me.lblNode.TabIndex = 5
        '
        'lblHost
        '
        Appearance95.BackColor = System.Drawing.Color.Transparent
        Appearance95.TextHAlignAsString = "Center"
        Me.lblHost.Appearance = Appearance95
        Me.lblHost.BackColor = System.Drawing.Color.Transparent
        Me.lblHost.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblHost.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.lblHost.Location = New System.Drawing.Point(177, 19)
        Me.lblHost.Name = "lblHost"
        Me.lblHost.ReadOnly = True
        Me.lblHost.Size = New System.Drawing.Size(233, 19)
        Me.lblHost.TabIndex = 1
        '
        'cmbDNS
        '
        Appearance62.BackColor = System.Drawing.Color.Transparent
        Appearance62.TextHAlignAsString = "Center"
        Me.cmbDNS.Appearance = Appearance62
        Me.cmbDNS.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.cmbDNS.BackColor = System.Drawing.Color.Transparent
        Me.cmbDNS.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance87.TextHAlignAsString = "Center"
        Me.cmbDNS.ButtonAppearance = Appearance87
        Me.cmbDNS.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cmbDNS.DropDownListAlignment = Infragistics.Win.DropDownListAlignment.Right
        Me.cmbDNS.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Appearance96.TextHAlignAsString = "Center"
        Me.cmbDNS.ItemAppearance = Appearance96
        Me.cmbDNS.Location = New System.Drawing.Point(177, 44)
        Me.cmbDNS.Name = "cmbDNS"
        Me.cmbDNS.Size = New System.Drawing.Size(234, 19)
        Me.cmbDNS.TabIndex = 3
        '
        'chkBIOS
        '
        Appearance97.BackColor = System.Drawing.Color.Transparent
        Me.chkBIOS.Appearance = Appearance97
        Me.chkBIOS.BackColor = System.Drawing.Color.Transparent
        Me.chkBIOS.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkBIOS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.chkBIOS.Enabled = False
        Me.chkBIOS.Location = New System.Drawing.Point(159, 150)
        Me.chkBIOS.Name = "chkBIOS"
        Me.chkBIOS.Size = New System.Drawing.Size(15, 15)
        Me.chkBIOS.TabIndex = 13
        '
        'chkWINS
        '
        Appearance98.BackColor = System.Drawing.Color.Transparent
        Me.chkWINS.Appearance = Appearance98
        Me.chkWINS.BackColor = System.Drawing.Color.Transparent
        Me.chkWINS.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkWINS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.chkWINS.Enabled = False
        Me.chkWINS.Location = New System.Drawing.Point(405, 148)
        Me.chkWINS.Name = "chkWINS"
        Me.chkWINS.Size = New System.Drawing.Size(15, 15)
        Me.chkWINS.TabIndex = 11
        '
        'chkRouting
        '
        Appearance99.BackColor = System.Drawing.Color.Transparent
        Appearance99.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Me.chkRouting.Appearance = Appearance99
        Me.chkRouting.BackColor = System.Drawing.Color.Transparent
        Me.chkRouting.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkRouting.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.chkRouting.Enabled = False
        Me.chkRouting.Location = New System.Drawing.Point(277, 148)
        Me.chkRouting.Name = "chkRouting"
        Me.chkRouting.Size = New System.Drawing.Size(15, 15)
        Me.chkRouting.TabIndex = 9
        '
        'UltraLabel25
        '
        Appearance101.BackColor = System.Drawing.Color.Transparent
        Appearance101.TextHAlignAsString = "Right"
        Me.UltraLabel25.Appearance = Appearance101
        Me.UltraLabel25.Location = New System.Drawing.Point(292, 150)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.Size = New System.Drawing.Size(111, 13)
        Me.UltraLabel25.TabIndex = 10
        Me.UltraLabel25.Text = "WINS Proxy Enabled"
        '
        'UltraLabel24
        '
        Appearance100.BackColor = System.Drawing.Color.Transparent
        Appearance100.TextHAlignAsString = "Right"
        Me.UltraLabel24.Appearance = Appearance100
        Me.UltraLabel24.Location = New System.Drawing.Point(174, 150)
        Me.UltraLabel24.Name = "UltraLabel24"
        Me.UltraLabel24.Size = New System.Drawing.Size(100, 13)
        Me.UltraLabel24.TabIndex = 8
        Me.UltraLabel24.Text = "IP Routing Enabled"
        '
        'UltraLabel23
        '
        Appearance103.BackColor = System.Drawing.Color.Transparent
        Appearance103.TextHAlignAsString = "Right"
        Me.UltraLabel23.Appearance = Appearance103
        Me.UltraLabel23.Location = New System.Drawing.Point(-9, 150)
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.Size = New System.Drawing.Size(164, 13)
        Me.UltraLabel23.TabIndex = 12
        Me.UltraLabel23.Text = "NetBIOS Resolution Uses DNS"
        '
        'UltraLabel22
        '
        Appearance102.BackColor = System.Drawing.Color.Transparent
        Appearance102.TextHAlignAsString = "Right"
        Me.UltraLabel22.Appearance = Appearance102
        Me.UltraLabel22.Location = New System.Drawing.Point(64, 98)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(100, 15)
        Me.UltraLabel22.TabIndex = 6
        Me.UltraLabel22.Text = "NetBIOS Scope ID"
        '
        'UltraLabel21
        '
        Appearance104.BackColor = System.Drawing.Color.Transparent
        Appearance104.TextHAlignAsString = "Right"
        Me.UltraLabel21.Appearance = Appearance104
        Me.UltraLabel21.Location = New System.Drawing.Point(64, 73)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(100, 15)
        Me.UltraLabel21.TabIndex = 4
        Me.UltraLabel21.Text = "Node Type"
        '
        'UltraLabel20
        '
        Appearance105.BackColor = System.Drawing.Color.Transparent
        Appearance105.TextHAlignAsString = "Right"
        Me.UltraLabel20.Appearance = Appearance105
        Me.UltraLabel20.Location = New System.Drawing.Point(66, 49)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Size = New System.Drawing.Size(100, 14)
        Me.UltraLabel20.TabIndex = 2
        Me.UltraLabel20.Text = "DNS Servers"
        '
        'UltraLabel19
        '
        Appearance112.BackColor = System.Drawing.Color.Transparent
        Appearance112.TextHAlignAsString = "Right"
        Me.UltraLabel19.Appearance = Appearance112
        Me.UltraLabel19.Location = New System.Drawing.Point(66, 25)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Size = New System.Drawing.Size(100, 13)
        Me.UltraLabel19.TabIndex = 0
        Me.UltraLabel19.Text = "Host Name"
        '
        'gpbxEthernet
        '
        Me.gpbxEthernet.AllowDrop = True
        Me.gpbxEthernet.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.FlatNoneCaptionCenterParentStyle
        Me.gpbxEthernet.Controls.Add(Me.lblLExpires)
        Me.gpbxEthernet.Controls.Add(Me.lblLObtained)
        Me.gpbxEthernet.Controls.Add(Me.lblSWINS)
        Me.gpbxEthernet.Controls.Add(Me.lblPWINS)
        Me.gpbxEthernet.Controls.Add(Me.lblDHCP)
        Me.gpbxEthernet.Controls.Add(Me.UltraLabel13)
        Me.gpbxEthernet.Controls.Add(Me.UltraLabel12)
        Me.gpbxEthernet.Controls.Add(Me.UltraLabel11)
        Me.gpbxEthernet.Controls.Add(Me.UltraLabel10)
        Me.gpbxEthernet.Controls.Add(Me.UltraLabel9)
        Me.gpbxEthernet.Location = New System.Drawing.Point(13, 242)
        Me.gpbxEthernet.Name = "gpbxEthernet"
        Me.gpbxEthernet.Size = New System.Drawing.Size(428, 169)
        Me.gpbxEthernet.TabIndex = 2
        Me.gpbxEthernet.Text = "Ethernet Adapter Information (Cont.)"
        Me.gpbxEthernet.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.OfficeXP
        Me.gpbxEthernet.Visible = False
        '
        'lblLExpires
        '
        Appearance113.BackColor = System.Drawing.Color.Transparent
        Appearance113.TextHAlignAsString = "Center"
        Me.lblLExpires.Appearance = Appearance113
        Me.lblLExpires.BackColor = System.Drawing.Color.Transparent
        Me.lblLExpires.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblLExpires.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.lblLExpires.Location = New System.Drawing.Point(177, 141)
        Me.lblLExpires.Name = "lblLExpires"
        Me.lblLExpires.ReadOnly = True
        Me.lblLExpires.Size = New System.Drawing.Size(233, 19)
        Me.lblLExpires.TabIndex = 9
        '
        'lblLObtained
        '
        Appearance114.BackColor = System.Drawing.Color.Transparent
        Appearance114.TextHAlignAsString = "Center"
        Me.lblLObtained.Appearance = Appearance114
        Me.lblLObtained.BackColor = System.Drawing.Color.Transparent
        Me.lblLObtained.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblLObtained.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.lblLObtained.Location = New System.Drawing.Point(177, 113)
        Me.lblLObtained.Name = "lblLObtained"
        Me.lblLObtained.ReadOnly = True
        Me.lblLObtained.Size = New System.Drawing.Size(233, 19)
        Me.lblLObtained.TabIndex = 7
        '
        'lblSWINS
        '
        Appearance119.BackColor = System.Drawing.Color.Transparent
        Appearance119.TextHAlignAsString = "Center"
        Me.lblSWINS.Appearance = Appearance119
        Me.lblSWINS.BackColor = System.Drawing.Color.Transparent
        Me.lblSWINS.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblSWINS.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.lblSWINS.Location = New System.Drawing.Point(177, 85)
        Me.lblSWINS.Name = "lblSWINS"
        Me.lblSWINS.ReadOnly = True
        Me.lblSWINS.Size = New System.Drawing.Size(233, 19)
        Me.lblSWINS.TabIndex = 5
        '
        'lblPWINS
        '
        Appearance120.BackColor = System.Drawing.Color.Transparent
        Appearance120.TextHAlignAsString = "Center"
        Me.lblPWINS.Appearance = Appearance120
        Me.lblPWINS.BackColor = System.Drawing.Color.Transparent
        Me.lblPWINS.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblPWINS.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.lblPWINS.Location = New System.Drawing.Point(177, 57)
        Me.lblPWINS.Name = "lblPWINS"
        Me.lblPWINS.ReadOnly = True
        Me.lblPWINS.Size = New System.Drawing.Size(233, 19)
        Me.lblPWINS.TabIndex = 3
        '
        'lblDHCP
        '
        Appearance90.BackColor = System.Drawing.Color.Transparent
        Appearance90.TextHAlignAsString = "Center"
        Me.lblDHCP.Appearance = Appearance90
        Me.lblDHCP.BackColor = System.Drawing.Color.Transparent
        Me.lblDHCP.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblDHCP.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.lblDHCP.Location = New System.Drawing.Point(177, 29)
        Me.lblDHCP.Name = "lblDHCP"
        Me.lblDHCP.ReadOnly = True
        Me.lblDHCP.Size = New System.Drawing.Size(233, 19)
        Me.lblDHCP.TabIndex = 1
        '
        'UltraLabel13
        '
        Appearance92.BackColor = System.Drawing.Color.Transparent
        Appearance92.TextHAlignAsString = "Right"
        Me.UltraLabel13.Appearance = Appearance92
        Me.UltraLabel13.Location = New System.Drawing.Point(64, 145)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(100, 13)
        Me.UltraLabel13.TabIndex = 8
        Me.UltraLabel13.Text = "Lease Expires"
        '
        'UltraLabel12
        '
        Appearance116.BackColor = System.Drawing.Color.Transparent
        Appearance116.TextHAlignAsString = "Right"
        Me.UltraLabel12.Appearance = Appearance116
        Me.UltraLabel12.Location = New System.Drawing.Point(64, 117)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(100, 13)
        Me.UltraLabel12.TabIndex = 6
        Me.UltraLabel12.Text = "Lease Obtained"
        '
        'UltraLabel11
        '
        Appearance137.BackColor = System.Drawing.Color.Transparent
        Appearance137.TextHAlignAsString = "Right"
        Me.UltraLabel11.Appearance = Appearance137
        Me.UltraLabel11.Location = New System.Drawing.Point(27, 87)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(137, 15)
        Me.UltraLabel11.TabIndex = 4
        Me.UltraLabel11.Text = "Secondary WINS Server"
        '
        'UltraLabel10
        '
        Appearance115.BackColor = System.Drawing.Color.Transparent
        Appearance115.TextHAlignAsString = "Right"
        Me.UltraLabel10.Appearance = Appearance115
        Me.UltraLabel10.Location = New System.Drawing.Point(47, 61)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(117, 20)
        Me.UltraLabel10.TabIndex = 2
        Me.UltraLabel10.Text = "Primary WINS Server"
        '
        'UltraLabel9
        '
        Appearance136.BackColor = System.Drawing.Color.Transparent
        Appearance136.TextHAlignAsString = "Right"
        Me.UltraLabel9.Appearance = Appearance136
        Me.UltraLabel9.Location = New System.Drawing.Point(64, 33)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(100, 13)
        Me.UltraLabel9.TabIndex = 0
        Me.UltraLabel9.Text = "DHCP Server"
        '
        'gpbxMainInfo
        '
        Me.gpbxMainInfo.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.FlatNoneCaptionCenterParentStyle
        Me.gpbxMainInfo.Controls.Add(Me.lblGateway)
        Me.gpbxMainInfo.Controls.Add(Me.lblSubnet)
        Me.gpbxMainInfo.Controls.Add(Me.lblIP)
        Me.gpbxMainInfo.Controls.Add(Me.lblAdapter)
        Me.gpbxMainInfo.Controls.Add(Me.cmbNIC)
        Me.gpbxMainInfo.Controls.Add(Me.UltraLabel4)
        Me.gpbxMainInfo.Controls.Add(Me.UltraLabel3)
        Me.gpbxMainInfo.Controls.Add(Me.UltraLabel2)
        Me.gpbxMainInfo.Controls.Add(Me.UltraLabel1)
        Me.gpbxMainInfo.Location = New System.Drawing.Point(13, 1)
        Me.gpbxMainInfo.Name = "gpbxMainInfo"
        Me.gpbxMainInfo.Size = New System.Drawing.Size(428, 171)
        Me.gpbxMainInfo.TabIndex = 0
        Me.gpbxMainInfo.Text = "Ethernet Adapter Information"
        Me.gpbxMainInfo.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.OfficeXP
        '
        'lblGateway
        '
        Appearance64.BackColor = System.Drawing.Color.Transparent
        Appearance64.TextHAlignAsString = "Center"
        Me.lblGateway.Appearance = Appearance64
        Me.lblGateway.BackColor = System.Drawing.Color.Transparent
        Me.lblGateway.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblGateway.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.lblGateway.Location = New System.Drawing.Point(177, 138)
        Me.lblGateway.Name = "lblGateway"
        Me.lblGateway.ReadOnly = True
        Me.lblGateway.Size = New System.Drawing.Size(233, 19)
        Me.lblGateway.TabIndex = 8
        '
        'lblSubnet
        '
        Appearance63.BackColor = System.Drawing.Color.Transparent
        Appearance63.TextHAlignAsString = "Center"
        Me.lblSubnet.Appearance = Appearance63
        Me.lblSubnet.BackColor = System.Drawing.Color.Transparent
        Me.lblSubnet.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblSubnet.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.lblSubnet.Location = New System.Drawing.Point(177, 111)
        Me.lblSubnet.Name = "lblSubnet"
        Me.lblSubnet.ReadOnly = True
        Me.lblSubnet.Size = New System.Drawing.Size(233, 19)
        Me.lblSubnet.TabIndex = 6
        '
        'lblIP
        '
        Appearance65.BackColor = System.Drawing.Color.Transparent
        Appearance65.TextHAlignAsString = "Center"
        Me.lblIP.Appearance = Appearance65
        Me.lblIP.BackColor = System.Drawing.Color.Transparent
        Me.lblIP.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblIP.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.lblIP.Location = New System.Drawing.Point(177, 83)
        Me.lblIP.Name = "lblIP"
        Me.lblIP.ReadOnly = True
        Me.lblIP.Size = New System.Drawing.Size(233, 19)
        Me.lblIP.TabIndex = 4
        '
        'lblAdapter
        '
        Appearance132.BackColor = System.Drawing.Color.Transparent
        Appearance132.BackColor2 = System.Drawing.Color.Transparent
        Appearance132.TextHAlignAsString = "Center"
        Me.lblAdapter.Appearance = Appearance132
        Me.lblAdapter.BackColor = System.Drawing.Color.Transparent
        Me.lblAdapter.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblAdapter.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.lblAdapter.Location = New System.Drawing.Point(177, 55)
        Me.lblAdapter.Name = "lblAdapter"
        Me.lblAdapter.ReadOnly = True
        Me.lblAdapter.Size = New System.Drawing.Size(233, 19)
        Me.lblAdapter.TabIndex = 2
        '
        'cmbNIC
        '
        Appearance135.BackColor = System.Drawing.Color.Transparent
        Me.cmbNIC.Appearance = Appearance135
        Me.cmbNIC.BackColor = System.Drawing.Color.Transparent
        Me.cmbNIC.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cmbNIC.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cmbNIC.Location = New System.Drawing.Point(177, 23)
        Me.cmbNIC.Name = "cmbNIC"
        Me.cmbNIC.Size = New System.Drawing.Size(233, 21)
        Me.cmbNIC.TabIndex = 0
        '
        'UltraLabel4
        '
        Appearance66.BackColor = System.Drawing.Color.Transparent
        Appearance66.TextHAlignAsString = "Right"
        Me.UltraLabel4.Appearance = Appearance66
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.UltraLabel4.Location = New System.Drawing.Point(65, 141)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(100, 16)
        Me.UltraLabel4.TabIndex = 7
        Me.UltraLabel4.Text = "Default Gateway"
        '
        'UltraLabel3
        '
        Appearance67.BackColor = System.Drawing.Color.Transparent
        Appearance67.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance67
        Me.UltraLabel3.Location = New System.Drawing.Point(65, 115)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(100, 13)
        Me.UltraLabel3.TabIndex = 5
        Me.UltraLabel3.Text = "Subnet Mask"
        '
        'UltraLabel2
        '
        Appearance126.BackColor = System.Drawing.Color.Transparent
        Appearance126.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance126
        Me.UltraLabel2.Location = New System.Drawing.Point(65, 87)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(100, 15)
        Me.UltraLabel2.TabIndex = 3
        Me.UltraLabel2.Text = "IP Address"
        '
        'UltraLabel1
        '
        Appearance106.BackColor = System.Drawing.Color.Transparent
        Appearance106.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance106
        Me.UltraLabel1.Location = New System.Drawing.Point(65, 59)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(100, 14)
        Me.UltraLabel1.TabIndex = 1
        Me.UltraLabel1.Text = "Adapter Address"
        '
        'gpbxExternal
        '
        Me.gpbxExternal.AllowDrop = True
        Me.gpbxExternal.Controls.Add(Me.lblReverseDNS)
        Me.gpbxExternal.Controls.Add(Me.lblExternalIP)
        Me.gpbxExternal.Controls.Add(Me.WebBrowser1)
        Me.gpbxExternal.Controls.Add(Me.UltraLabel6)
        Me.gpbxExternal.Controls.Add(Me.UltraLabel5)
        Me.gpbxExternal.Location = New System.Drawing.Point(13, 176)
        Me.gpbxExternal.Name = "gpbxExternal"
        Me.gpbxExternal.Size = New System.Drawing.Size(428, 69)
        Me.gpbxExternal.TabIndex = 1
        Me.gpbxExternal.Text = "External Information"
        Me.gpbxExternal.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.OfficeXP
        Me.gpbxExternal.Visible = False
        '
        'lblReverseDNS
        '
        Appearance117.BackColor = System.Drawing.Color.Transparent
        Appearance117.TextHAlignAsString = "Center"
        Me.lblReverseDNS.Appearance = Appearance117
        Me.lblReverseDNS.BackColor = System.Drawing.Color.Transparent
        Me.lblReverseDNS.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblReverseDNS.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.lblReverseDNS.Location = New System.Drawing.Point(177, 42)
        Me.lblReverseDNS.Name = "lblReverseDNS"
        Me.lblReverseDNS.ReadOnly = True
        Me.lblReverseDNS.Size = New System.Drawing.Size(233, 19)
        Me.lblReverseDNS.TabIndex = 3
        '
        'lblExternalIP
        '
        Appearance134.BackColor = System.Drawing.Color.Transparent
        Appearance134.TextHAlignAsString = "Center"
        Me.lblExternalIP.Appearance = Appearance134
        Me.lblExternalIP.BackColor = System.Drawing.Color.Transparent
        Me.lblExternalIP.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblExternalIP.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.lblExternalIP.Location = New System.Drawing.Point(177, 17)
        Me.lblExternalIP.Name = "lblExternalIP"
        Me.lblExternalIP.ReadOnly = True
        Me.lblExternalIP.Size = New System.Drawing.Size(233, 19)
        Me.lblExternalIP.TabIndex = 1
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(6, 21)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(52, 33)
        Me.WebBrowser1.TabIndex = 4
        Me.WebBrowser1.Visible = False
        '
        'UltraLabel6
        '
        Appearance121.BackColor = System.Drawing.Color.Transparent
        Appearance121.TextHAlignAsString = "Right"
        Me.UltraLabel6.Appearance = Appearance121
        Me.UltraLabel6.Location = New System.Drawing.Point(64, 46)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(100, 15)
        Me.UltraLabel6.TabIndex = 2
        Me.UltraLabel6.Text = "Reverse DNS"
        '
        'UltraLabel5
        '
        Appearance133.BackColor = System.Drawing.Color.Transparent
        Appearance133.TextHAlignAsString = "Right"
        Me.UltraLabel5.Appearance = Appearance133
        Me.UltraLabel5.Location = New System.Drawing.Point(47, 21)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(117, 15)
        Me.UltraLabel5.TabIndex = 0
        Me.UltraLabel5.Text = "External IP Address"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.gpbxIPV6)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(454, 635)
        '
        'gpbxIPV6
        '
        Me.gpbxIPV6.Controls.Add(Me.txtDHCPserver)
        Me.gpbxIPV6.Controls.Add(Me.UltraLabel17)
        Me.gpbxIPV6.Controls.Add(Me.chkTCPIP)
        Me.gpbxIPV6.Controls.Add(Me.UltraLabel28)
        Me.gpbxIPV6.Controls.Add(Me.txtDNSSuffix)
        Me.gpbxIPV6.Controls.Add(Me.cmbDefaultgateway)
        Me.gpbxIPV6.Controls.Add(Me.chkDHCP)
        Me.gpbxIPV6.Controls.Add(Me.UltraLabel27)
        Me.gpbxIPV6.Controls.Add(Me.cmbDNSIPv6)
        Me.gpbxIPV6.Controls.Add(Me.UltraLabel16)
        Me.gpbxIPV6.Controls.Add(Me.UltraLabel15)
        Me.gpbxIPV6.Controls.Add(Me.txtPhysicalAdd)
        Me.gpbxIPV6.Controls.Add(Me.UltraLabel14)
        Me.gpbxIPV6.Controls.Add(Me.UltraLabel8)
        Me.gpbxIPV6.Controls.Add(Me.lblMTU6)
        Me.gpbxIPV6.Controls.Add(Me.lblMTU4)
        Me.gpbxIPV6.Controls.Add(Me.lblNICtype)
        Me.gpbxIPV6.Controls.Add(Me.lblNICDescription)
        Me.gpbxIPV6.Controls.Add(Me.txtIPAddINFo)
        Me.gpbxIPV6.Controls.Add(Me.UltraLabel7)
        Me.gpbxIPV6.Controls.Add(Me.UltraLabel29)
        Me.gpbxIPV6.Controls.Add(Me.UltraLabel30)
        Me.gpbxIPV6.Controls.Add(Me.cmbNICv6)
        Me.gpbxIPV6.Controls.Add(Me.UltraLabel18)
        Me.gpbxIPV6.Controls.Add(Me.UltraLabel26)
        Me.gpbxIPV6.Location = New System.Drawing.Point(11, 6)
        Me.gpbxIPV6.Name = "gpbxIPV6"
        Me.gpbxIPV6.Size = New System.Drawing.Size(431, 397)
        Me.gpbxIPV6.TabIndex = 0
        Me.gpbxIPV6.Text = "Internet Protocol  Version 6"
        Me.gpbxIPV6.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.OfficeXP
        '
        'txtDHCPserver
        '
        Appearance124.BackColor = System.Drawing.Color.Transparent
        Appearance124.TextHAlignAsString = "Center"
        Me.txtDHCPserver.Appearance = Appearance124
        Me.txtDHCPserver.BackColor = System.Drawing.Color.Transparent
        Me.txtDHCPserver.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtDHCPserver.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtDHCPserver.Location = New System.Drawing.Point(112, 342)
        Me.txtDHCPserver.Name = "txtDHCPserver"
        Me.txtDHCPserver.ReadOnly = True
        Me.txtDHCPserver.Size = New System.Drawing.Size(294, 19)
        Me.txtDHCPserver.TabIndex = 49
        '
        'UltraLabel17
        '
        Appearance125.BackColor = System.Drawing.Color.Transparent
        Appearance125.TextHAlignAsString = "Right"
        Me.UltraLabel17.Appearance = Appearance125
        Me.UltraLabel17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.UltraLabel17.Location = New System.Drawing.Point(6, 342)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(100, 16)
        Me.UltraLabel17.TabIndex = 48
        Me.UltraLabel17.Text = "DHCP Server"
        '
        'chkTCPIP
        '
        Appearance107.BackColor = System.Drawing.Color.Transparent
        Me.chkTCPIP.Appearance = Appearance107
        Me.chkTCPIP.BackColor = System.Drawing.Color.Transparent
        Me.chkTCPIP.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkTCPIP.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.chkTCPIP.Enabled = False
        Me.chkTCPIP.Location = New System.Drawing.Point(344, 367)
        Me.chkTCPIP.Name = "chkTCPIP"
        Me.chkTCPIP.Size = New System.Drawing.Size(15, 15)
        Me.chkTCPIP.TabIndex = 47
        '
        'UltraLabel28
        '
        Appearance108.BackColor = System.Drawing.Color.Transparent
        Appearance108.TextHAlignAsString = "Right"
        Me.UltraLabel28.Appearance = Appearance108
        Me.UltraLabel28.Location = New System.Drawing.Point(197, 367)
        Me.UltraLabel28.Name = "UltraLabel28"
        Me.UltraLabel28.Size = New System.Drawing.Size(132, 15)
        Me.UltraLabel28.TabIndex = 46
        Me.UltraLabel28.Text = "NetBIOS Over TCPIP"
        '
        'txtDNSSuffix
        '
        Appearance109.BackColor = System.Drawing.Color.Transparent
        Appearance109.TextHAlignAsString = "Center"
        Me.txtDNSSuffix.Appearance = Appearance109
        Me.txtDNSSuffix.BackColor = System.Drawing.Color.Transparent
        Me.txtDNSSuffix.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtDNSSuffix.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtDNSSuffix.Location = New System.Drawing.Point(112, 240)
        Me.txtDNSSuffix.Name = "txtDNSSuffix"
        Me.txtDNSSuffix.ReadOnly = True
        Me.txtDNSSuffix.Size = New System.Drawing.Size(294, 19)
        Me.txtDNSSuffix.TabIndex = 45
        '
        'cmbDefaultgateway
        '
        Appearance110.BackColor = System.Drawing.Color.Transparent
        Appearance110.TextHAlignAsString = "Center"
        Me.cmbDefaultgateway.Appearance = Appearance110
        Me.cmbDefaultgateway.BackColor = System.Drawing.Color.Transparent
        Me.cmbDefaultgateway.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cmbDefaultgateway.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cmbDefaultgateway.Location = New System.Drawing.Point(112, 290)
        Me.cmbDefaultgateway.Name = "cmbDefaultgateway"
        Me.cmbDefaultgateway.Size = New System.Drawing.Size(294, 21)
        Me.cmbDefaultgateway.TabIndex = 44
        '
        'chkDHCP
        '
        Appearance111.BackColor = System.Drawing.Color.Transparent
        Me.chkDHCP.Appearance = Appearance111
        Me.chkDHCP.BackColor = System.Drawing.Color.Transparent
        Me.chkDHCP.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkDHCP.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.chkDHCP.Enabled = False
        Me.chkDHCP.Location = New System.Drawing.Point(164, 367)
        Me.chkDHCP.Name = "chkDHCP"
        Me.chkDHCP.Size = New System.Drawing.Size(15, 15)
        Me.chkDHCP.TabIndex = 43
        '
        'UltraLabel27
        '
        Appearance128.BackColor = System.Drawing.Color.Transparent
        Appearance128.TextHAlignAsString = "Right"
        Me.UltraLabel27.Appearance = Appearance128
        Me.UltraLabel27.Location = New System.Drawing.Point(64, 367)
        Me.UltraLabel27.Name = "UltraLabel27"
        Me.UltraLabel27.Size = New System.Drawing.Size(84, 15)
        Me.UltraLabel27.TabIndex = 42
        Me.UltraLabel27.Text = "DHCP Enabled"
        '
        'cmbDNSIPv6
        '
        Appearance139.BackColor = System.Drawing.Color.Transparent
        Appearance139.TextHAlignAsString = "Center"
        Me.cmbDNSIPv6.Appearance = Appearance139
        Me.cmbDNSIPv6.BackColor = System.Drawing.Color.Transparent
        Me.cmbDNSIPv6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cmbDNSIPv6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cmbDNSIPv6.Location = New System.Drawing.Point(112, 315)
        Me.cmbDNSIPv6.Name = "cmbDNSIPv6"
        Me.cmbDNSIPv6.Size = New System.Drawing.Size(294, 21)
        Me.cmbDNSIPv6.TabIndex = 39
        '
        'UltraLabel16
        '
        Appearance140.BackColor = System.Drawing.Color.Transparent
        Appearance140.TextHAlignAsString = "Right"
        Me.UltraLabel16.Appearance = Appearance140
        Me.UltraLabel16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.UltraLabel16.Location = New System.Drawing.Point(6, 315)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(100, 16)
        Me.UltraLabel16.TabIndex = 38
        Me.UltraLabel16.Text = "DNS Servers"
        '
        'UltraLabel15
        '
        Appearance141.BackColor = System.Drawing.Color.Transparent
        Appearance141.TextHAlignAsString = "Right"
        Me.UltraLabel15.Appearance = Appearance141
        Me.UltraLabel15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.UltraLabel15.Location = New System.Drawing.Point(6, 290)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(100, 16)
        Me.UltraLabel15.TabIndex = 36
        Me.UltraLabel15.Text = "Default Gateway"
        '
        'txtPhysicalAdd
        '
        Appearance88.BackColor = System.Drawing.Color.Transparent
        Appearance88.TextHAlignAsString = "Center"
        Me.txtPhysicalAdd.Appearance = Appearance88
        Me.txtPhysicalAdd.BackColor = System.Drawing.Color.Transparent
        Me.txtPhysicalAdd.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtPhysicalAdd.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtPhysicalAdd.Location = New System.Drawing.Point(112, 265)
        Me.txtPhysicalAdd.Name = "txtPhysicalAdd"
        Me.txtPhysicalAdd.ReadOnly = True
        Me.txtPhysicalAdd.Size = New System.Drawing.Size(294, 19)
        Me.txtPhysicalAdd.TabIndex = 35
        '
        'UltraLabel14
        '
        Appearance138.BackColor = System.Drawing.Color.Transparent
        Appearance138.TextHAlignAsString = "Right"
        Me.UltraLabel14.Appearance = Appearance138
        Me.UltraLabel14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.UltraLabel14.Location = New System.Drawing.Point(6, 265)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(100, 16)
        Me.UltraLabel14.TabIndex = 34
        Me.UltraLabel14.Text = "Physical Address"
        '
        'UltraLabel8
        '
        Appearance89.BackColor = System.Drawing.Color.Transparent
        Appearance89.TextHAlignAsString = "Right"
        Me.UltraLabel8.Appearance = Appearance89
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.UltraLabel8.Location = New System.Drawing.Point(6, 240)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(100, 16)
        Me.UltraLabel8.TabIndex = 32
        Me.UltraLabel8.Text = "DNS Suffix"
        '
        'lblMTU6
        '
        Appearance122.BackColor = System.Drawing.Color.Transparent
        Appearance122.TextHAlignAsString = "Center"
        Me.lblMTU6.Appearance = Appearance122
        Me.lblMTU6.BackColor = System.Drawing.Color.Transparent
        Me.lblMTU6.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblMTU6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.lblMTU6.Location = New System.Drawing.Point(112, 160)
        Me.lblMTU6.Name = "lblMTU6"
        Me.lblMTU6.ReadOnly = True
        Me.lblMTU6.Size = New System.Drawing.Size(294, 19)
        Me.lblMTU6.TabIndex = 31
        '
        'lblMTU4
        '
        Appearance127.BackColor = System.Drawing.Color.Transparent
        Appearance127.TextHAlignAsString = "Center"
        Me.lblMTU4.Appearance = Appearance127
        Me.lblMTU4.BackColor = System.Drawing.Color.Transparent
        Me.lblMTU4.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblMTU4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.lblMTU4.Location = New System.Drawing.Point(112, 133)
        Me.lblMTU4.Name = "lblMTU4"
        Me.lblMTU4.ReadOnly = True
        Me.lblMTU4.Size = New System.Drawing.Size(294, 19)
        Me.lblMTU4.TabIndex = 30
        '
        'lblNICtype
        '
        Appearance118.BackColor = System.Drawing.Color.Transparent
        Appearance118.TextHAlignAsString = "Center"
        Me.lblNICtype.Appearance = Appearance118
        Me.lblNICtype.BackColor = System.Drawing.Color.Transparent
        Me.lblNICtype.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblNICtype.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.lblNICtype.Location = New System.Drawing.Point(112, 106)
        Me.lblNICtype.Name = "lblNICtype"
        Me.lblNICtype.ReadOnly = True
        Me.lblNICtype.Size = New System.Drawing.Size(294, 19)
        Me.lblNICtype.TabIndex = 29
        '
        'lblNICDescription
        '
        Appearance131.BackColor = System.Drawing.Color.Transparent
        Appearance131.TextHAlignAsString = "Center"
        Me.lblNICDescription.Appearance = Appearance131
        Me.lblNICDescription.BackColor = System.Drawing.Color.Transparent
        Me.lblNICDescription.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lblNICDescription.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.lblNICDescription.Location = New System.Drawing.Point(112, 59)
        Me.lblNICDescription.Multiline = True
        Me.lblNICDescription.Name = "lblNICDescription"
        Me.lblNICDescription.ReadOnly = True
        Me.lblNICDescription.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.lblNICDescription.Size = New System.Drawing.Size(294, 39)
        Me.lblNICDescription.TabIndex = 28
        '
        'txtIPAddINFo
        '
        Appearance129.BackColor = System.Drawing.Color.Transparent
        Appearance129.BackColor2 = System.Drawing.Color.Transparent
        Appearance129.TextHAlignAsString = "Left"
        Me.txtIPAddINFo.Appearance = Appearance129
        Me.txtIPAddINFo.BackColor = System.Drawing.Color.Transparent
        Me.txtIPAddINFo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtIPAddINFo.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtIPAddINFo.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIPAddINFo.Location = New System.Drawing.Point(112, 185)
        Me.txtIPAddINFo.Multiline = True
        Me.txtIPAddINFo.Name = "txtIPAddINFo"
        Me.txtIPAddINFo.ReadOnly = True
        Me.txtIPAddINFo.Scrollbars = System.Windows.Forms.ScrollBars.Both
        Me.txtIPAddINFo.Size = New System.Drawing.Size(294, 49)
        Me.txtIPAddINFo.TabIndex = 27
        '
        'UltraLabel7
        '
        Appearance130.BackColor = System.Drawing.Color.Transparent
        Appearance130.TextHAlignAsString = "Right"
        Me.UltraLabel7.Appearance = Appearance130
        Me.UltraLabel7.Location = New System.Drawing.Point(3, 200)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(103, 13)
        Me.UltraLabel7.TabIndex = 26
        Me.UltraLabel7.Text = "IPv6 Address"
        '
        'UltraLabel29
        '
        Appearance123.BackColor = System.Drawing.Color.Transparent
        Appearance123.TextHAlignAsString = "Right"
        Me.UltraLabel29.Appearance = Appearance123
        Me.UltraLabel29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.UltraLabel29.Location = New System.Drawing.Point(6, 160)
        Me.UltraLabel29.Name = "UltraLabel29"
        Me.UltraLabel29.Size = New System.Drawing.Size(100, 16)
        Me.UltraLabel29.TabIndex = 20
        Me.UltraLabel29.Text = "IPv6 MTU"
        '
        'UltraLabel30
        '
        Appearance142.BackColor = System.Drawing.Color.Transparent
        Appearance142.TextHAlignAsString = "Right"
        Me.UltraLabel30.Appearance = Appearance142
        Me.UltraLabel30.Location = New System.Drawing.Point(6, 134)
        Me.UltraLabel30.Name = "UltraLabel30"
        Me.UltraLabel30.Size = New System.Drawing.Size(100, 13)
        Me.UltraLabel30.TabIndex = 19
        Me.UltraLabel30.Text = "IPv4 MTU"
        '
        'cmbNICv6
        '
        Appearance143.BackColor = System.Drawing.Color.Transparent
        Me.cmbNICv6.Appearance = Appearance143
        Me.cmbNICv6.BackColor = System.Drawing.Color.Transparent
        Me.cmbNICv6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cmbNICv6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cmbNICv6.Location = New System.Drawing.Point(112, 28)
        Me.cmbNICv6.Name = "cmbNICv6"
        Me.cmbNICv6.Size = New System.Drawing.Size(294, 21)
        Me.cmbNICv6.TabIndex = 14
        '
        'UltraLabel18
        '
        Appearance144.BackColor = System.Drawing.Color.Transparent
        Appearance144.TextHAlignAsString = "Right"
        Me.UltraLabel18.Appearance = Appearance144
        Me.UltraLabel18.Location = New System.Drawing.Point(6, 103)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(100, 15)
        Me.UltraLabel18.TabIndex = 11
        Me.UltraLabel18.Text = "NIC Type"
        '
        'UltraLabel26
        '
        Appearance145.BackColor = System.Drawing.Color.Transparent
        Appearance145.TextHAlignAsString = "Right"
        Me.UltraLabel26.Appearance = Appearance145
        Me.UltraLabel26.Location = New System.Drawing.Point(6, 59)
        Me.UltraLabel26.Name = "UltraLabel26"
        Me.UltraLabel26.Size = New System.Drawing.Size(100, 14)
        Me.UltraLabel26.TabIndex = 10
        Me.UltraLabel26.Text = "NIC Description"
        '
        'Tabs
        '
        Me.Tabs.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.Tabs.Controls.Add(Me.UltraTabPageControl1)
        Me.Tabs.Controls.Add(Me.UltraTabPageControl2)
        Me.Tabs.Location = New System.Drawing.Point(6, 4)
        Me.Tabs.Name = "Tabs"
        Me.Tabs.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.Tabs.Size = New System.Drawing.Size(456, 658)
        Me.Tabs.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.OneNoteTab
        Me.Tabs.TabIndex = 1
        UltraTab2.FixedWidth = 220
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "IPv&4"
        UltraTab3.FixedWidth = 220
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Text = "IPv&6"
        Me.Tabs.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2, UltraTab3})
        Me.Tabs.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(454, 635)
        '
        'IPv4ToolStripMenuItem2
        '
        Me.IPv4ToolStripMenuItem2.Name = "IPv4ToolStripMenuItem2"
        Me.IPv4ToolStripMenuItem2.Size = New System.Drawing.Size(107, 22)
        Me.IPv4ToolStripMenuItem2.Text = "IPv4"
        '
        'IPv6ToolStripMenuItem2
        '
        Me.IPv6ToolStripMenuItem2.Name = "IPv6ToolStripMenuItem2"
        Me.IPv6ToolStripMenuItem2.Size = New System.Drawing.Size(107, 22)
        Me.IPv6ToolStripMenuItem2.Text = "IPv6"
        '
        'BothToolStripMenuItem2
        '
        Me.BothToolStripMenuItem2.Name = "BothToolStripMenuItem2"
        Me.BothToolStripMenuItem2.Size = New System.Drawing.Size(107, 22)
        Me.BothToolStripMenuItem2.Text = "Both"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "*.HTML"
        Me.SaveFileDialog1.Filter = "HTML Files | *.HTML"
        '
        'SaveFileDialog2
        '
        Me.SaveFileDialog2.DefaultExt = "*.TXT"
        Me.SaveFileDialog2.Filter = "Text Files | *.TXT"
        '
        'SaveFileDialog3
        '
        Me.SaveFileDialog3.DefaultExt = "*.CSV"
        Me.SaveFileDialog3.Filter = "Excel (CSV) File | *.CSV"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.Tabs)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(-1, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(468, 700)
        Me.UltraGroupBox1.TabIndex = 2
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.OfficeXP
        '
        'MainForm_Fill_Panel
        '
        Me.MainForm_Fill_Panel.Controls.Add(Me.UltraGroupBox1)
        Me.MainForm_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.MainForm_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainForm_Fill_Panel.Location = New System.Drawing.Point(0, 22)
        Me.MainForm_Fill_Panel.Name = "MainForm_Fill_Panel"
        Me.MainForm_Fill_Panel.Size = New System.Drawing.Size(467, 699)
        Me.MainForm_Fill_Panel.TabIndex = 0
        '
        '_MainForm_Toolbars_Dock_Area_Left
        '
        Me._MainForm_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._MainForm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 22)
        Me._MainForm_Toolbars_Dock_Area_Left.Name = "_MainForm_Toolbars_Dock_Area_Left"
        Me._MainForm_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 699)
        Me._MainForm_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.LockToolbars = True
        OptionSet1.AllowAllUp = False
        Me.UltraToolbarsManager1.OptionSets.Add(OptionSet1)
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        ToolbarsManager1_UltraToolbar1.DockedColumn = 0
        ToolbarsManager1_UltraToolbar1.DockedRow = 0
        ToolbarsManager1_UltraToolbar1.IsMainMenuBar = True
        ToolbarsManager1_UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2})
        ToolbarsManager1_UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {ToolbarsManager1_UltraToolbar1})
        PopupMenuTool3.SharedProps.Caption = "&File"
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool5, PopupMenuTool6, PopupMenuTool7, ButtonTool86})
        PopupMenuTool4.SharedProps.Caption = "&Help"
        PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool87, ButtonTool123, ButtonTool124})
        ButtonTool88.SharedProps.Caption = "E&xit"
        ButtonTool89.SharedProps.Caption = "&About"
        ButtonTool90.SharedProps.Caption = "Export"
        ButtonTool91.SharedProps.Caption = "Set Default"
        ButtonTool92.SharedProps.Caption = "Print"
        PopupMenuTool13.SharedProps.Caption = "Export"
        PopupMenuTool13.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool10, PopupMenuTool11, PopupMenuTool12})
        PopupMenuTool14.SharedProps.Caption = "Print"
        PopupMenuTool14.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool93, ButtonTool94, ButtonTool95})
        PopupMenuTool8.SharedProps.Caption = "Set Default"
        PopupMenuTool8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool3, StateButtonTool4})
        ButtonTool99.SharedProps.Caption = "IPv4"
        ButtonTool100.SharedProps.Caption = "IPv6"
        ButtonTool101.SharedProps.Caption = "Both"
        PopupMenuTool9.SharedProps.Caption = "IPv4"
        PopupMenuTool9.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool102, ButtonTool103, ButtonTool104})
        PopupMenuTool15.SharedProps.Caption = "IPv6"
        PopupMenuTool15.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool105, ButtonTool106, ButtonTool107})
        PopupMenuTool16.SharedProps.Caption = "Both"
        PopupMenuTool16.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool108, ButtonTool109, ButtonTool110})
        ButtonTool131.SharedProps.Caption = "Text File"
        ButtonTool132.SharedProps.Caption = "HTML File"
        ButtonTool133.SharedProps.Caption = "Excel (CSV) File"
        ButtonTool134.SharedProps.Caption = "Text File"
        ButtonTool135.SharedProps.Caption = "HTML File"
        ButtonTool136.SharedProps.Caption = "Excel (CSV) File"
        ButtonTool137.SharedProps.Caption = "Text File"
        ButtonTool138.SharedProps.Caption = "HTML File"
        ButtonTool139.SharedProps.Caption = "Excel (CSV) File"
        ButtonTool125.SharedProps.Caption = "IPv4"
        ButtonTool126.SharedProps.Caption = "IPv6"
        ButtonTool127.SharedProps.Caption = "Both"
        StateButtonTool7.SharedProps.Caption = "More Info"
        StateButtonTool7.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        StateButtonTool8.SharedProps.Caption = "Less Info"
        PopupMenuTool18.SharedProps.Caption = "&Settings"
        StateButtonTool13.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.AsPushButton
        StateButtonTool14.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.AsPushButton
        PopupMenuTool18.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool13, StateButtonTool14})
        StateButtonTool9.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.AsPushButton
        StateButtonTool9.OptionSetKey = "Info"
        StateButtonTool9.SharedProps.Caption = "&More Info"
        StateButtonTool10.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.AsPushButton
        StateButtonTool10.OptionSetKey = "Info"
        StateButtonTool10.SharedProps.Caption = "&Less Info"
        ButtonTool143.SharedProps.Caption = "&Contents"
        ButtonTool144.SharedProps.Caption = "Submit Feedback"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool3, PopupMenuTool4, ButtonTool88, ButtonTool89, ButtonTool90, ButtonTool91, ButtonTool92, PopupMenuTool13, PopupMenuTool14, PopupMenuTool8, ButtonTool99, ButtonTool100, ButtonTool101, PopupMenuTool9, PopupMenuTool15, PopupMenuTool16, ButtonTool131, ButtonTool132, ButtonTool133, ButtonTool134, ButtonTool135, ButtonTool136, ButtonTool137, ButtonTool138, ButtonTool139, ButtonTool125, ButtonTool126, ButtonTool127, StateButtonTool7, StateButtonTool8, PopupMenuTool18, StateButtonTool9, StateButtonTool10, ButtonTool143, ButtonTool144})
        '
        '_MainForm_Toolbars_Dock_Area_Right
        '
        Me._MainForm_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._MainForm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(467, 22)
        Me._MainForm_Toolbars_Dock_Area_Right.Name = "_MainForm_Toolbars_Dock_Area_Right"
        Me._MainForm_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 699)
        Me._MainForm_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_MainForm_Toolbars_Dock_Area_Top
        '
        Me._MainForm_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._MainForm_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._MainForm_Toolbars_Dock_Area_Top.Name = "_MainForm_Toolbars_Dock_Area_Top"
        Me._MainForm_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(467, 22)
        Me._MainForm_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_MainForm_Toolbars_Dock_Area_Bottom
        '
        Me._MainForm_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._MainForm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 721)
        Me._MainForm_Toolbars_Dock_Area_Bottom.Name = "_MainForm_Toolbars_Dock_Area_Bottom"
        Me._MainForm_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(467, 0)
        Me._MainForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Ipinfo2
        '
        Me.Ipinfo2.About = "IP*Works! V8 [Build 3132]"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ClientSize = New System.Drawing.Size(467, 721)
        Me.Controls.Add(Me.MainForm_Fill_Panel)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WinIPCFG Plus"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.gpbxButtons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbxButtons.ResumeLayout(False)
        CType(Me.gpbxHost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbxHost.ResumeLayout(False)
        Me.gpbxHost.PerformLayout()
        CType(Me.txtIpv4MTU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblScopeID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDNS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbxEthernet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbxEthernet.ResumeLayout(False)
        Me.gpbxEthernet.PerformLayout()
        CType(Me.lblLExpires, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLObtained, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSWINS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPWINS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDHCP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbxMainInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbxMainInfo.ResumeLayout(False)
        Me.gpbxMainInfo.PerformLayout()
        CType(Me.lblGateway, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSubnet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblIP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAdapter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gpbxExternal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbxExternal.ResumeLayout(False)
        Me.gpbxExternal.PerformLayout()
        CType(Me.lblReverseDNS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblExternalIP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.gpbxIPV6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbxIPV6.ResumeLayout(False)
        Me.gpbxIPV6.PerformLayout()
        CType(Me.txtDHCPserver, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDNSSuffix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDefaultgateway, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbDNSIPv6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPhysicalAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMTU6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMTU4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNICtype, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblNICDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIPAddINFo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNICv6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tabs.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.MainForm_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
