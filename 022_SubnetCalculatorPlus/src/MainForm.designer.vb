Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents UltraLabel32 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel35 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel36 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraMaskedEdit1 As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents UltraLabel39 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTextEditor4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel24 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraScrollBar2 As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Private WithEvents UltraGauge2 As Infragistics.Win.UltraWinGauge.UltraGauge
    Friend WithEvents UltraDataSource2 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents UltraTextEditor5 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager2 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Ipinfo1 As nsoftware.IPWorks.Ipinfo
    Friend WithEvents Ipinfo2 As nsoftware.IPWorks.Ipinfo
    Friend WithEvents Whois1 As nsoftware.IPWorks.Whois
    Friend WithEvents UltraButton3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents UltraGauge1 As Infragistics.Win.UltraWinGauge.UltraGauge
    Friend WithEvents IP6_ISP_Scroll As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents IP6_ISP_TEXT As System.Windows.Forms.MaskedTextBox
    Friend WithEvents UltraLabel23 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents IP6_assigned_network_address_txt As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents IP6_Num_subnets As System.Windows.Forms.Label
    Friend WithEvents IP6_Num_Areas As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents UltraLabel25 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents IP6_Num_subnet_bits As System.Windows.Forms.MaskedTextBox
    Friend WithEvents IP6_Scroll_SubnetBits As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents IP6_Actual_Mask_Label As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ip6_limit_output As System.Windows.Forms.CheckBox
    Friend WithEvents IP6_Display_areas_btn As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents IP6_Subnets_list As System.Windows.Forms.ListBox
    Friend WithEvents IP6_areas As System.Windows.Forms.ListBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents IP6_what_to_type As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents IP6_rtr_cfg_help As System.Windows.Forms.TextBox
    Private WithEvents UltraGauge5 As Infragistics.Win.UltraWinGauge.UltraGauge
    Private WithEvents UltraGauge3 As Infragistics.Win.UltraWinGauge.UltraGauge
    Friend WithEvents Subnet_PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents ip6_lbl_calculating As System.Windows.Forms.Label
    Friend WithEvents ip6_calc_status As System.Windows.Forms.GroupBox
    Friend WithEvents ip6_save_subnets_button As System.Windows.Forms.Button
    Friend WithEvents ip6_save_areas_button As System.Windows.Forms.Button
    Friend WithEvents ip6_cancel_calculation_button As System.Windows.Forms.Button
    Friend WithEvents UltraTabControl2 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtOwnerInfov4 As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Friend WithEvents txtAddressv4 As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents UltraLabel15 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtClassinfov4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtBinaryv4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtHexv4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel

    'Required by the Windows Form Designer: builds the form's controls and components.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraDataColumn1 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Subnet Address")
        Dim UltraDataColumn2 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Subnet Mask")
        Dim UltraDataColumn3 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Wildcard Mask")
        Dim UltraDataColumn4 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Subnet Size")
        Dim UltraDataColumn5 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Host Range")
        Dim UltraDataColumn6 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Broadcast Address")
        Dim UltraDataColumn7 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("IP Address")
        Dim UltraDataColumn8 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Subnet Mask")
        Dim UltraDataColumn9 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Description")
        Dim UltraDataColumn10 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Address Prefix")
        Dim UltraDataColumn11 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Subnetted Address Prefix")
        Dim LinearGauge1 As Infragistics.UltraGauge.Resources.LinearGauge = New Infragistics.UltraGauge.Resources.LinearGauge()
        Dim LinearGauge2 As Infragistics.UltraGauge.Resources.LinearGauge = New Infragistics.UltraGauge.Resources.LinearGauge()
        Dim LinearGaugeScale1 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale()
        Dim LinearGaugeScale2 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale()
        Dim LinearGaugeScale3 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale()
        Dim LinearGaugeScale4 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale()
        Dim LinearGaugeScale5 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale()
        Dim LinearGaugeScale6 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale()
        Dim LinearGaugeScale7 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale()
        Dim LinearGaugeScale8 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale()
        Dim LinearGaugeScale9 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale()
        Dim NumericAxis1 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis()
        Dim NumericAxis2 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis()
        Dim LinearGaugeRange1 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange()
        Dim LinearGaugeRange2 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange()
        Dim LinearGaugeRange3 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange()
        Dim LinearGaugeBarMarker1 As Infragistics.UltraGauge.Resources.LinearGaugeBarMarker = New Infragistics.UltraGauge.Resources.LinearGaugeBarMarker()
        Dim LinearGaugeNeedle1 As Infragistics.UltraGauge.Resources.LinearGaugeNeedle = New Infragistics.UltraGauge.Resources.LinearGaugeNeedle()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("MainMenu")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IPv4 Subnet CalculatorExport")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IPv6 Area List")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IPv6 Subnets in Selected Area")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Contents")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Submit Feedback")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IPv4 Subnet CalculatorExport")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IPv6 Area List")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IPv6 Subnets in Selected Area")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Contents")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Submit Feedback")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.UltraToolbarsManager2 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._MainForm_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._MainForm_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._MainForm_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._MainForm_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Form1_Fill_Panel = New System.Windows.Forms.Panel()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtClassfuladdress = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit()
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbClassfulSubnetMask = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbClassfulHostBits = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbClassfulSubnetBits = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtnumhosts = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtnumsubnets = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtgaugemask = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Scrollgaugemask = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.GaugeMaskBits = New Infragistics.Win.UltraWinGauge.UltraGauge()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbladdinfo = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.zlblBinIPAddOctets = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.zlblBinSubnetMAskOctets = New Infragistics.Win.Misc.UltraLabel()
        Me.lbldecimadd = New Infragistics.Win.Misc.UltraLabel()
        Me.lblWarnSubnetType = New Infragistics.Win.Misc.UltraLabel()
        Me.btnClassfulGenerate = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton3 = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_pie_grid_chart = New Infragistics.Win.Misc.UltraLabel()
        Me.Subnet_PictureBox = New System.Windows.Forms.PictureBox()
        Me.uc1 = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.UltraTabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraDatasource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraLabel33 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSubnetAddress = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit()
        Me.UltraLabel34 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSubnetMask = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit()
        Me.btnSubnetGenerate = New Infragistics.Win.Misc.UltraButton()
        Me.label33 = New Infragistics.Win.Misc.UltraLabel()
        Me.DataSourceSubnetAdd = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.UltraGrid3 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtHostnamev4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtAddressv4 = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtHexv4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtBinaryv4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtResponsev4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.btnAdressLkup = New Infragistics.Win.Misc.UltraButton()
        Me.btnHostLkUp = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtClassinfov4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtOwnerInfov4 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor()
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtIPv6GlobaladdPrefix = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtIPv6Prefixlength = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit()
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtIPv6SubnetBits = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit()
        Me.btnSubnetIpv6 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblIPv6subnetbits = New Infragistics.Win.Misc.UltraLabel()
        Me.lblIPv6Prefixlen = New Infragistics.Win.Misc.UltraLabel()
        Me.lblIPv6numfixedbits = New Infragistics.Win.Misc.UltraLabel()
        Me.lblIPv6addprefix = New Infragistics.Win.Misc.UltraLabel()
        Me.lblIPv6increment = New Infragistics.Win.Misc.UltraLabel()
        Me.lblIPv6newprefix = New Infragistics.Win.Misc.UltraLabel()
        Me.dsIpv6 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.zgridIpv6 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.IP6_ISP_TEXT = New System.Windows.Forms.MaskedTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.IP6_ISP_Scroll = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.UltraLabel23 = New Infragistics.Win.Misc.UltraLabel()
        Me.IP6_assigned_network_address_txt = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.UltraLabel25 = New Infragistics.Win.Misc.UltraLabel()
        Me.IP6_Num_subnet_bits = New System.Windows.Forms.MaskedTextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.IP6_Actual_Mask_Label = New System.Windows.Forms.Label()
        Me.IP6_Scroll_SubnetBits = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.IP6_Num_Areas = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.IP6_Num_subnets = New System.Windows.Forms.Label()
        Me.UltraGauge1 = New Infragistics.Win.UltraWinGauge.UltraGauge()
        Me.IP6_what_to_type = New Infragistics.Win.Misc.UltraLabel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.IP6_Display_areas_btn = New System.Windows.Forms.Button()
        Me.ip6_limit_output = New System.Windows.Forms.CheckBox()
        Me.ip6_save_areas_button = New System.Windows.Forms.Button()
        Me.ip6_save_subnets_button = New System.Windows.Forms.Button()
        Me.ip6_calc_status = New System.Windows.Forms.GroupBox()
        Me.ip6_lbl_calculating = New System.Windows.Forms.Label()
        Me.ip6_cancel_calculation_button = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.IP6_areas = New System.Windows.Forms.ListBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.IP6_Subnets_list = New System.Windows.Forms.ListBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.IP6_rtr_cfg_help = New System.Windows.Forms.TextBox()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel26 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel30 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel31 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel24 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel32 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel35 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel36 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel39 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTextEditor2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTextEditor3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTextEditor4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTextEditor5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraMaskedEdit1 = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit()
        Me.UltraScrollBar1 = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.UltraScrollBar2 = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraDataSource2 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.UltraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraGauge2 = New Infragistics.Win.UltraWinGauge.UltraGauge()
        Me.UltraGauge3 = New Infragistics.Win.UltraWinGauge.UltraGauge()
        Me.UltraGauge5 = New Infragistics.Win.UltraWinGauge.UltraGauge()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.UltraChart1 = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.Ipinfo1 = New nsoftware.IPWorks.Ipinfo(Me.components)
        Me.Ipinfo2 = New nsoftware.IPWorks.Ipinfo(Me.components)
        Me.Whois1 = New nsoftware.IPWorks.Whois(Me.components)
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.UltraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.UltraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.Form1_Fill_Panel.SuspendLayout()
        Me.UltraTabControl1.SuspendLayout()
        Me.UltraTabSharedControlsPage1.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.UltraTabControl2.SuspendLayout()
        Me.UltraTabSharedControlsPage2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.ip6_calc_status.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.UltraTabPageControl9.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbClassfulSubnetMask, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbClassfulHostBits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbClassfulSubnetBits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumhosts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtnumsubnets, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtgaugemask, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Scrollgaugemask, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uc1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDatasource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataSourceSubnetAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHostnamev4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHexv4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBinaryv4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtResponsev4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClassinfov4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIPv6GlobaladdPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dsIpv6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zgridIpv6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IP6_ISP_Scroll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IP6_assigned_network_address_txt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IP6_Scroll_SubnetBits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraScrollBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraScrollBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraChart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        '
        'UltraToolbarsManager1
        '
        '
        'UltraToolbarsManager2
        '
        Me.UltraToolbarsManager2.DesignerFlags = 1
        Me.UltraToolbarsManager2.DockWithinContainer = Me
        Me.UltraToolbarsManager2.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager2.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2})
        UltraToolbar1.Text = "Main Menu"
        Me.UltraToolbarsManager2.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        PopupMenuTool3.SharedProps.Caption = "&File"
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4})
        PopupMenuTool4.SharedProps.Caption = "&Help"
        PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7})
        ButtonTool8.SharedProps.Caption = "Export IPv4 Subnets..."
        ButtonTool9.SharedProps.Caption = "Save IPv6 Area List..."
        ButtonTool10.SharedProps.Caption = "Save IPv6 Subnets in Selected Area..."
        ButtonTool11.SharedProps.Caption = "E&xit"
        ButtonTool12.SharedProps.Caption = "&Contents"
        ButtonTool13.SharedProps.Caption = "Submit &Feedback"
        ButtonTool14.SharedProps.Caption = "&About"
        Me.UltraToolbarsManager2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool3, PopupMenuTool4, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14})
        '
        '_MainForm_Toolbars_Dock_Area_Left
        '
        Me._MainForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._MainForm_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 678)
        Me._MainForm_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager2
        Me._MainForm_Toolbars_Dock_Area_Left.Name = "_MainForm_Toolbars_Dock_Area_Left"
        '
        '_MainForm_Toolbars_Dock_Area_Right
        '
        Me._MainForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._MainForm_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 678)
        Me._MainForm_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager2
        Me._MainForm_Toolbars_Dock_Area_Right.Name = "_MainForm_Toolbars_Dock_Area_Right"
        '
        '_MainForm_Toolbars_Dock_Area_Top
        '
        Me._MainForm_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._MainForm_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(975, 22)
        Me._MainForm_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager2
        Me._MainForm_Toolbars_Dock_Area_Top.Name = "_MainForm_Toolbars_Dock_Area_Top"
        '
        '_MainForm_Toolbars_Dock_Area_Bottom
        '
        Me._MainForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._MainForm_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(975, 0)
        Me._MainForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager2
        Me._MainForm_Toolbars_Dock_Area_Bottom.Name = "_MainForm_Toolbars_Dock_Area_Bottom"
        '
        'Form1_Fill_Panel
        '
        Me.Form1_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.Form1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Form1_Fill_Panel.Name = "Form1_Fill_Panel"
        Me.Form1_Fill_Panel.TabIndex = 0
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl8)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.TabIndex = 0
        UltraTab1.Key = "IPv4"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "IPv4 Subnet Calculator"
        UltraTab2.Key = "IPv6"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "IPv6 Subnet Calculator"
        UltraTab3.Key = "IPv6Areas"
        UltraTab3.TabPage = Me.UltraTabPageControl8
        UltraTab3.Text = "IPv6 Area Planner"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel17)
        Me.UltraTabPageControl1.Controls.Add(Me.txtClassfuladdress)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel16)
        Me.UltraTabPageControl1.Controls.Add(Me.cmbClassfulSubnetMask)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel21)
        Me.UltraTabPageControl1.Controls.Add(Me.cmbClassfulHostBits)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel20)
        Me.UltraTabPageControl1.Controls.Add(Me.cmbClassfulSubnetBits)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel19)
        Me.UltraTabPageControl1.Controls.Add(Me.txtnumhosts)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel18)
        Me.UltraTabPageControl1.Controls.Add(Me.txtnumsubnets)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl1.Controls.Add(Me.txtgaugemask)
        Me.UltraTabPageControl1.Controls.Add(Me.Scrollgaugemask)
        Me.UltraTabPageControl1.Controls.Add(Me.GaugeMaskBits)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl1.Controls.Add(Me.lbladdinfo)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel12)
        Me.UltraTabPageControl1.Controls.Add(Me.zlblBinIPAddOctets)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel11)
        Me.UltraTabPageControl1.Controls.Add(Me.zlblBinSubnetMAskOctets)
        Me.UltraTabPageControl1.Controls.Add(Me.lbldecimadd)
        Me.UltraTabPageControl1.Controls.Add(Me.lblWarnSubnetType)
        Me.UltraTabPageControl1.Controls.Add(Me.btnClassfulGenerate)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraButton3)
        Me.UltraTabPageControl1.Controls.Add(Me.lbl_pie_grid_chart)
        Me.UltraTabPageControl1.Controls.Add(Me.Subnet_PictureBox)
        Me.UltraTabPageControl1.Controls.Add(Me.uc1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraTabControl2)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel13)
        Me.UltraTabPageControl2.Controls.Add(Me.txtIPv6GlobaladdPrefix)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl2.Controls.Add(Me.txtIPv6Prefixlength)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel14)
        Me.UltraTabPageControl2.Controls.Add(Me.txtIPv6SubnetBits)
        Me.UltraTabPageControl2.Controls.Add(Me.btnSubnetIpv6)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel22)
        Me.UltraTabPageControl2.Controls.Add(Me.lblIPv6subnetbits)
        Me.UltraTabPageControl2.Controls.Add(Me.lblIPv6Prefixlen)
        Me.UltraTabPageControl2.Controls.Add(Me.lblIPv6numfixedbits)
        Me.UltraTabPageControl2.Controls.Add(Me.lblIPv6addprefix)
        Me.UltraTabPageControl2.Controls.Add(Me.lblIPv6increment)
        Me.UltraTabPageControl2.Controls.Add(Me.lblIPv6newprefix)
        Me.UltraTabPageControl2.Controls.Add(Me.zgridIpv6)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.GroupBox1)
        Me.UltraTabPageControl8.Controls.Add(Me.GroupBox2)
        Me.UltraTabPageControl8.Controls.Add(Me.UltraGauge1)
        Me.UltraTabPageControl8.Controls.Add(Me.IP6_what_to_type)
        Me.UltraTabPageControl8.Controls.Add(Me.GroupBox3)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        '
        'UltraLabel17
        '
        Me.UltraLabel17.Location = New System.Drawing.Point(10, 12)
        Me.UltraLabel17.Size = New System.Drawing.Size(110, 20)
        Me.UltraLabel17.Text = "IP Address:"
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.TabIndex = 0
        '
        'txtClassfuladdress
        '
        Me.txtClassfuladdress.Location = New System.Drawing.Point(125, 10)
        Me.txtClassfuladdress.Size = New System.Drawing.Size(140, 22)
        Me.txtClassfuladdress.Name = "txtClassfuladdress"
        Me.txtClassfuladdress.TabIndex = 1
        '
        'UltraLabel16
        '
        Me.UltraLabel16.Location = New System.Drawing.Point(10, 42)
        Me.UltraLabel16.Size = New System.Drawing.Size(110, 20)
        Me.UltraLabel16.Text = "Subnet Mask:"
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.TabIndex = 2
        '
        'cmbClassfulSubnetMask
        '
        Me.cmbClassfulSubnetMask.Location = New System.Drawing.Point(125, 40)
        Me.cmbClassfulSubnetMask.Size = New System.Drawing.Size(140, 22)
        Me.cmbClassfulSubnetMask.Name = "cmbClassfulSubnetMask"
        Me.cmbClassfulSubnetMask.TabIndex = 3
        '
        'UltraLabel21
        '
        Me.UltraLabel21.Location = New System.Drawing.Point(10, 72)
        Me.UltraLabel21.Size = New System.Drawing.Size(110, 20)
        Me.UltraLabel21.Text = "Host Bits:"
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.TabIndex = 4
        '
        'cmbClassfulHostBits
        '
        Me.cmbClassfulHostBits.Location = New System.Drawing.Point(125, 70)
        Me.cmbClassfulHostBits.Size = New System.Drawing.Size(70, 22)
        Me.cmbClassfulHostBits.Name = "cmbClassfulHostBits"
        Me.cmbClassfulHostBits.TabIndex = 5
        '
        'UltraLabel20
        '
        Me.UltraLabel20.Location = New System.Drawing.Point(10, 102)
        Me.UltraLabel20.Size = New System.Drawing.Size(110, 20)
        Me.UltraLabel20.Text = "Subnet Bits:"
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.TabIndex = 6
        '
        'cmbClassfulSubnetBits
        '
        Me.cmbClassfulSubnetBits.Location = New System.Drawing.Point(125, 100)
        Me.cmbClassfulSubnetBits.Size = New System.Drawing.Size(70, 22)
        Me.cmbClassfulSubnetBits.Name = "cmbClassfulSubnetBits"
        Me.cmbClassfulSubnetBits.TabIndex = 7
        '
        'UltraLabel19
        '
        Me.UltraLabel19.Location = New System.Drawing.Point(10, 132)
        Me.UltraLabel19.Size = New System.Drawing.Size(110, 20)
        Me.UltraLabel19.Text = "Number of Hosts:"
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.TabIndex = 8
        '
        'txtnumhosts
        '
        Me.txtnumhosts.Location = New System.Drawing.Point(125, 130)
        Me.txtnumhosts.Size = New System.Drawing.Size(140, 22)
        Me.txtnumhosts.Name = "txtnumhosts"
        Me.txtnumhosts.TabIndex = 9
        '
        'UltraLabel18
        '
        Me.UltraLabel18.Location = New System.Drawing.Point(10, 162)
        Me.UltraLabel18.Size = New System.Drawing.Size(110, 20)
        Me.UltraLabel18.Text = "Number of Subnets:"
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.TabIndex = 10
        '
        'txtnumsubnets
        '
        Me.txtnumsubnets.Location = New System.Drawing.Point(125, 160)
        Me.txtnumsubnets.Size = New System.Drawing.Size(140, 22)
        Me.txtnumsubnets.Name = "txtnumsubnets"
        Me.txtnumsubnets.TabIndex = 11
        '
        'UltraLabel8
        '
        Me.UltraLabel8.Location = New System.Drawing.Point(10, 192)
        Me.UltraLabel8.Size = New System.Drawing.Size(110, 20)
        Me.UltraLabel8.Text = "Mask Bits:"
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.TabIndex = 12
        '
        'txtgaugemask
        '
        Me.txtgaugemask.Location = New System.Drawing.Point(125, 190)
        Me.txtgaugemask.Size = New System.Drawing.Size(50, 22)
        Me.txtgaugemask.Name = "txtgaugemask"
        Me.txtgaugemask.TabIndex = 13
        '
        'Scrollgaugemask
        '
        Me.Scrollgaugemask.Location = New System.Drawing.Point(185, 191)
        Me.Scrollgaugemask.Size = New System.Drawing.Size(285, 20)
        Me.Scrollgaugemask.LargeChange = 1
        Me.Scrollgaugemask.Name = "Scrollgaugemask"
        Me.Scrollgaugemask.TabIndex = 14
        '
        'GaugeMaskBits
        '
        NumericAxis1.EndValue = 32.0R
        NumericAxis1.TickmarkInterval = 8.0R
        LinearGaugeScale5.Axes.Add(NumericAxis1)
        LinearGaugeBarMarker1.Value = 24.0R
        LinearGaugeScale5.Markers.Add(LinearGaugeBarMarker1)
        LinearGauge1.Scales.AddRange(New Infragistics.UltraGauge.Resources.LinearGaugeScale() {LinearGaugeScale1, LinearGaugeScale2, LinearGaugeScale3, LinearGaugeScale4, LinearGaugeScale5})
        Me.GaugeMaskBits.Gauges.Add(LinearGauge1)
        Me.GaugeMaskBits.Location = New System.Drawing.Point(10, 218)
        Me.GaugeMaskBits.Size = New System.Drawing.Size(460, 70)
        Me.GaugeMaskBits.Name = "GaugeMaskBits"
        Me.GaugeMaskBits.TabIndex = 15
        '
        'UltraLabel10
        '
        Me.UltraLabel10.Location = New System.Drawing.Point(285, 12)
        Me.UltraLabel10.Size = New System.Drawing.Size(100, 20)
        Me.UltraLabel10.Text = "Address Class:"
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.TabIndex = 16
        '
        'lbladdinfo
        '
        Me.lbladdinfo.Location = New System.Drawing.Point(390, 12)
        Me.lbladdinfo.Size = New System.Drawing.Size(300, 20)
        Me.lbladdinfo.Name = "lbladdinfo"
        Me.lbladdinfo.TabIndex = 17
        '
        'UltraLabel12
        '
        Me.UltraLabel12.Location = New System.Drawing.Point(285, 42)
        Me.UltraLabel12.Size = New System.Drawing.Size(100, 20)
        Me.UltraLabel12.Text = "Binary Address:"
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.TabIndex = 18
        '
        'zlblBinIPAddOctets
        '
        Me.zlblBinIPAddOctets.Location = New System.Drawing.Point(390, 42)
        Me.zlblBinIPAddOctets.Size = New System.Drawing.Size(300, 20)
        Me.zlblBinIPAddOctets.Name = "zlblBinIPAddOctets"
        Me.zlblBinIPAddOctets.TabIndex = 19
        '
        'UltraLabel11
        '
        Me.UltraLabel11.Location = New System.Drawing.Point(285, 72)
        Me.UltraLabel11.Size = New System.Drawing.Size(100, 20)
        Me.UltraLabel11.Text = "Binary Mask:"
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.TabIndex = 20
        '
        'zlblBinSubnetMAskOctets
        '
        Me.zlblBinSubnetMAskOctets.Location = New System.Drawing.Point(390, 72)
        Me.zlblBinSubnetMAskOctets.Size = New System.Drawing.Size(300, 20)
        Me.zlblBinSubnetMAskOctets.Name = "zlblBinSubnetMAskOctets"
        Me.zlblBinSubnetMAskOctets.TabIndex = 21
        '
        'lbldecimadd
        '
        Me.lbldecimadd.Location = New System.Drawing.Point(285, 102)
        Me.lbldecimadd.Size = New System.Drawing.Size(400, 20)
        Me.lbldecimadd.Name = "lbldecimadd"
        Me.lbldecimadd.TabIndex = 22
        '
        'lblWarnSubnetType
        '
        Me.lblWarnSubnetType.Location = New System.Drawing.Point(285, 132)
        Me.lblWarnSubnetType.Size = New System.Drawing.Size(250, 20)
        Me.lblWarnSubnetType.Appearance = Appearance1
        Me.lblWarnSubnetType.Name = "lblWarnSubnetType"
        Me.lblWarnSubnetType.TabIndex = 23
        '
        'btnClassfulGenerate
        '
        Me.btnClassfulGenerate.Location = New System.Drawing.Point(285, 160)
        Me.btnClassfulGenerate.Size = New System.Drawing.Size(140, 26)
        Me.btnClassfulGenerate.Text = "Generate Subnets"
        Me.btnClassfulGenerate.Name = "btnClassfulGenerate"
        Me.btnClassfulGenerate.TabIndex = 24
        '
        'UltraButton3
        '
        Me.UltraButton3.Location = New System.Drawing.Point(285, 160)
        Me.UltraButton3.Size = New System.Drawing.Size(140, 26)
        Me.UltraButton3.Text = "Stop"
        Me.UltraButton3.Visible = False
        Me.UltraButton3.Name = "UltraButton3"
        Me.UltraButton3.TabIndex = 25
        '
        'lbl_pie_grid_chart
        '
        Me.lbl_pie_grid_chart.Location = New System.Drawing.Point(700, 6)
        Me.lbl_pie_grid_chart.Size = New System.Drawing.Size(257, 20)
        Me.lbl_pie_grid_chart.Text = "Pie Chart View"
        Me.lbl_pie_grid_chart.Name = "lbl_pie_grid_chart"
        Me.lbl_pie_grid_chart.TabIndex = 26
        '
        'Subnet_PictureBox
        '
        Me.Subnet_PictureBox.Location = New System.Drawing.Point(700, 28)
        Me.Subnet_PictureBox.Size = New System.Drawing.Size(257, 257)
        Me.Subnet_PictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.Subnet_PictureBox.Name = "Subnet_PictureBox"
        Me.Subnet_PictureBox.TabIndex = 27
        '
        'uc1
        '
        Me.uc1.Location = New System.Drawing.Point(700, 28)
        Me.uc1.Size = New System.Drawing.Size(257, 257)
        Me.uc1.Visible = False
        Me.uc1.Name = "uc1"
        Me.uc1.TabIndex = 28
        '
        'UltraTabControl2
        '
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl6)
        Me.UltraTabControl2.Location = New System.Drawing.Point(5, 295)
        Me.UltraTabControl2.Size = New System.Drawing.Size(955, 345)
        Me.UltraTabControl2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.TabIndex = 29
        UltraTab4.Key = "Subnets"
        UltraTab4.TabPage = Me.UltraTabPageControl3
        UltraTab4.Text = "Subnet List"
        UltraTab5.Key = "QuickSub"
        UltraTab5.TabPage = Me.UltraTabPageControl4
        UltraTab5.Text = "Quick Subnet Address Generator"
        UltraTab6.Key = "AddressInfo"
        UltraTab6.TabPage = Me.UltraTabPageControl6
        UltraTab6.Text = "IPv4 Address Information"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4, UltraTab5, UltraTab6})
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGrid1)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel33)
        Me.UltraTabPageControl4.Controls.Add(Me.txtSubnetAddress)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel34)
        Me.UltraTabPageControl4.Controls.Add(Me.txtSubnetMask)
        Me.UltraTabPageControl4.Controls.Add(Me.btnSubnetGenerate)
        Me.UltraTabPageControl4.Controls.Add(Me.label33)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraGrid3)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl6.Controls.Add(Me.txtHostnamev4)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl6.Controls.Add(Me.txtAddressv4)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl6.Controls.Add(Me.txtHexv4)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl6.Controls.Add(Me.txtBinaryv4)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl6.Controls.Add(Me.txtResponsev4)
        Me.UltraTabPageControl6.Controls.Add(Me.btnAdressLkup)
        Me.UltraTabPageControl6.Controls.Add(Me.btnHostLkUp)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl6.Controls.Add(Me.txtClassinfov4)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel15)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl6.Controls.Add(Me.txtOwnerInfov4)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        '
        'UltraDatasource1
        '
        Me.UltraDatasource1.Band.Columns.AddRange(New Object() {UltraDataColumn1, UltraDataColumn2, UltraDataColumn3, UltraDataColumn4, UltraDataColumn5, UltraDataColumn6})
        '
        'UltraGrid1
        '
        Me.UltraGrid1.DataSource = Me.UltraDatasource1
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.TabIndex = 0
        '
        'UltraLabel33
        '
        Me.UltraLabel33.Location = New System.Drawing.Point(10, 12)
        Me.UltraLabel33.Size = New System.Drawing.Size(100, 20)
        Me.UltraLabel33.Text = "Subnet Address:"
        Me.UltraLabel33.Name = "UltraLabel33"
        Me.UltraLabel33.TabIndex = 0
        '
        'txtSubnetAddress
        '
        Me.txtSubnetAddress.Location = New System.Drawing.Point(115, 10)
        Me.txtSubnetAddress.Size = New System.Drawing.Size(140, 22)
        Me.txtSubnetAddress.Name = "txtSubnetAddress"
        Me.txtSubnetAddress.TabIndex = 1
        '
        'UltraLabel34
        '
        Me.UltraLabel34.Location = New System.Drawing.Point(275, 12)
        Me.UltraLabel34.Size = New System.Drawing.Size(90, 20)
        Me.UltraLabel34.Text = "Subnet Mask:"
        Me.UltraLabel34.Name = "UltraLabel34"
        Me.UltraLabel34.TabIndex = 2
        '
        'txtSubnetMask
        '
        Me.txtSubnetMask.Location = New System.Drawing.Point(370, 10)
        Me.txtSubnetMask.Size = New System.Drawing.Size(140, 22)
        Me.txtSubnetMask.Name = "txtSubnetMask"
        Me.txtSubnetMask.TabIndex = 3
        '
        'btnSubnetGenerate
        '
        Me.btnSubnetGenerate.Location = New System.Drawing.Point(530, 8)
        Me.btnSubnetGenerate.Size = New System.Drawing.Size(110, 26)
        Me.btnSubnetGenerate.Text = "Generate"
        Me.btnSubnetGenerate.Name = "btnSubnetGenerate"
        Me.btnSubnetGenerate.TabIndex = 4
        '
        'label33
        '
        Me.label33.Location = New System.Drawing.Point(10, 42)
        Me.label33.Size = New System.Drawing.Size(930, 20)
        Me.label33.Name = "label33"
        Me.label33.TabIndex = 5
        '
        'DataSourceSubnetAdd
        '
        Me.DataSourceSubnetAdd.Band.Columns.AddRange(New Object() {UltraDataColumn7, UltraDataColumn8, UltraDataColumn9})
        '
        'UltraGrid3
        '
        Me.UltraGrid3.Location = New System.Drawing.Point(10, 68)
        Me.UltraGrid3.Size = New System.Drawing.Size(930, 240)
        Me.UltraGrid3.DataSource = Me.DataSourceSubnetAdd
        Me.UltraGrid3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid3.Name = "UltraGrid3"
        Me.UltraGrid3.TabIndex = 6
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(10, 12)
        Me.UltraLabel2.Size = New System.Drawing.Size(100, 20)
        Me.UltraLabel2.Text = "Host Name:"
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.TabIndex = 0
        '
        'txtHostnamev4
        '
        Me.txtHostnamev4.Location = New System.Drawing.Point(115, 10)
        Me.txtHostnamev4.Size = New System.Drawing.Size(260, 22)
        Me.txtHostnamev4.Name = "txtHostnamev4"
        Me.txtHostnamev4.TabIndex = 1
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(10, 42)
        Me.UltraLabel1.Size = New System.Drawing.Size(100, 20)
        Me.UltraLabel1.Text = "IP Address:"
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.TabIndex = 2
        '
        'txtAddressv4
        '
        Me.txtAddressv4.Location = New System.Drawing.Point(115, 40)
        Me.txtAddressv4.Size = New System.Drawing.Size(260, 22)
        Me.txtAddressv4.Name = "txtAddressv4"
        Me.txtAddressv4.TabIndex = 3
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Location = New System.Drawing.Point(10, 72)
        Me.UltraLabel3.Size = New System.Drawing.Size(100, 20)
        Me.UltraLabel3.Text = "Hex:"
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.TabIndex = 4
        '
        'txtHexv4
        '
        Me.txtHexv4.Location = New System.Drawing.Point(115, 70)
        Me.txtHexv4.Size = New System.Drawing.Size(260, 22)
        Me.txtHexv4.Name = "txtHexv4"
        Me.txtHexv4.TabIndex = 5
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Location = New System.Drawing.Point(10, 102)
        Me.UltraLabel4.Size = New System.Drawing.Size(100, 20)
        Me.UltraLabel4.Text = "Binary:"
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.TabIndex = 6
        '
        'txtBinaryv4
        '
        Me.txtBinaryv4.Location = New System.Drawing.Point(115, 100)
        Me.txtBinaryv4.Size = New System.Drawing.Size(260, 22)
        Me.txtBinaryv4.Name = "txtBinaryv4"
        Me.txtBinaryv4.TabIndex = 7
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Location = New System.Drawing.Point(10, 132)
        Me.UltraLabel6.Size = New System.Drawing.Size(100, 20)
        Me.UltraLabel6.Text = "Response Time:"
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.TabIndex = 8
        '
        'txtResponsev4
        '
        Me.txtResponsev4.Location = New System.Drawing.Point(115, 130)
        Me.txtResponsev4.Size = New System.Drawing.Size(260, 22)
        Me.txtResponsev4.Name = "txtResponsev4"
        Me.txtResponsev4.TabIndex = 9
        '
        'btnAdressLkup
        '
        Me.btnAdressLkup.Location = New System.Drawing.Point(385, 8)
        Me.btnAdressLkup.Size = New System.Drawing.Size(120, 26)
        Me.btnAdressLkup.Text = "Lookup Address"
        Me.btnAdressLkup.Name = "btnAdressLkup"
        Me.btnAdressLkup.TabIndex = 10
        '
        'btnHostLkUp
        '
        Me.btnHostLkUp.Location = New System.Drawing.Point(385, 38)
        Me.btnHostLkUp.Size = New System.Drawing.Size(120, 26)
        Me.btnHostLkUp.Text = "Lookup Host"
        Me.btnHostLkUp.Name = "btnHostLkUp"
        Me.btnHostLkUp.TabIndex = 11
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Location = New System.Drawing.Point(10, 162)
        Me.UltraLabel5.Size = New System.Drawing.Size(100, 20)
        Me.UltraLabel5.Text = "Class Info:"
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.TabIndex = 12
        '
        'txtClassinfov4
        '
        Me.txtClassinfov4.Location = New System.Drawing.Point(115, 160)
        Me.txtClassinfov4.Size = New System.Drawing.Size(390, 120)
        Me.txtClassinfov4.Multiline = True
        Me.txtClassinfov4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtClassinfov4.Name = "txtClassinfov4"
        Me.txtClassinfov4.TabIndex = 13
        '
        'UltraLabel15
        '
        Me.UltraLabel15.Location = New System.Drawing.Point(115, 285)
        Me.UltraLabel15.Size = New System.Drawing.Size(390, 20)
        Me.UltraLabel15.Text = "Sources of the class information (click)"
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.TabIndex = 14
        '
        'UltraLabel7
        '
        Me.UltraLabel7.Location = New System.Drawing.Point(520, 12)
        Me.UltraLabel7.Size = New System.Drawing.Size(300, 20)
        Me.UltraLabel7.Text = "Owner Information (ARIN whois):"
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.TabIndex = 15
        '
        'txtOwnerInfov4
        '
        Me.txtOwnerInfov4.Location = New System.Drawing.Point(520, 35)
        Me.txtOwnerInfov4.Size = New System.Drawing.Size(420, 270)
        Me.txtOwnerInfov4.ReadOnly = True
        Me.txtOwnerInfov4.Name = "txtOwnerInfov4"
        Me.txtOwnerInfov4.TabIndex = 16
        '
        'UltraLabel13
        '
        Me.UltraLabel13.Location = New System.Drawing.Point(10, 12)
        Me.UltraLabel13.Size = New System.Drawing.Size(170, 20)
        Me.UltraLabel13.Text = "IPv6 Global Address Prefix:"
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.TabIndex = 0
        '
        'txtIPv6GlobaladdPrefix
        '
        Me.txtIPv6GlobaladdPrefix.Location = New System.Drawing.Point(185, 10)
        Me.txtIPv6GlobaladdPrefix.Size = New System.Drawing.Size(250, 22)
        Me.txtIPv6GlobaladdPrefix.Name = "txtIPv6GlobaladdPrefix"
        Me.txtIPv6GlobaladdPrefix.TabIndex = 1
        '
        'UltraLabel9
        '
        Me.UltraLabel9.Location = New System.Drawing.Point(10, 42)
        Me.UltraLabel9.Size = New System.Drawing.Size(170, 20)
        Me.UltraLabel9.Text = "Prefix Length:"
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.TabIndex = 2
        '
        'txtIPv6Prefixlength
        '
        Me.txtIPv6Prefixlength.Location = New System.Drawing.Point(185, 40)
        Me.txtIPv6Prefixlength.Size = New System.Drawing.Size(60, 22)
        Me.txtIPv6Prefixlength.Name = "txtIPv6Prefixlength"
        Me.txtIPv6Prefixlength.TabIndex = 3
        '
        'UltraLabel14
        '
        Me.UltraLabel14.Location = New System.Drawing.Point(10, 72)
        Me.UltraLabel14.Size = New System.Drawing.Size(170, 20)
        Me.UltraLabel14.Text = "Subnet Bits:"
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.TabIndex = 4
        '
        'txtIPv6SubnetBits
        '
        Me.txtIPv6SubnetBits.Location = New System.Drawing.Point(185, 70)
        Me.txtIPv6SubnetBits.Size = New System.Drawing.Size(60, 22)
        Me.txtIPv6SubnetBits.Name = "txtIPv6SubnetBits"
        Me.txtIPv6SubnetBits.TabIndex = 5
        '
        'btnSubnetIpv6
        '
        Me.btnSubnetIpv6.Location = New System.Drawing.Point(265, 68)
        Me.btnSubnetIpv6.Size = New System.Drawing.Size(120, 26)
        Me.btnSubnetIpv6.Text = "Subnet"
        Me.btnSubnetIpv6.Name = "btnSubnetIpv6"
        Me.btnSubnetIpv6.TabIndex = 6
        '
        'UltraLabel22
        '
        Me.UltraLabel22.Location = New System.Drawing.Point(460, 12)
        Me.UltraLabel22.Size = New System.Drawing.Size(480, 20)
        Me.UltraLabel22.Text = "Subnetting explained:"
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.TabIndex = 7
        '
        'lblIPv6subnetbits
        '
        Me.lblIPv6subnetbits.Location = New System.Drawing.Point(460, 35)
        Me.lblIPv6subnetbits.Size = New System.Drawing.Size(490, 20)
        Me.lblIPv6subnetbits.Name = "lblIPv6subnetbits"
        Me.lblIPv6subnetbits.TabIndex = 8
        '
        'lblIPv6Prefixlen
        '
        Me.lblIPv6Prefixlen.Location = New System.Drawing.Point(460, 58)
        Me.lblIPv6Prefixlen.Size = New System.Drawing.Size(490, 20)
        Me.lblIPv6Prefixlen.Name = "lblIPv6Prefixlen"
        Me.lblIPv6Prefixlen.TabIndex = 9
        '
        'lblIPv6numfixedbits
        '
        Me.lblIPv6numfixedbits.Location = New System.Drawing.Point(460, 81)
        Me.lblIPv6numfixedbits.Size = New System.Drawing.Size(490, 20)
        Me.lblIPv6numfixedbits.Name = "lblIPv6numfixedbits"
        Me.lblIPv6numfixedbits.TabIndex = 10
        '
        'lblIPv6addprefix
        '
        Me.lblIPv6addprefix.Location = New System.Drawing.Point(460, 104)
        Me.lblIPv6addprefix.Size = New System.Drawing.Size(490, 20)
        Me.lblIPv6addprefix.Name = "lblIPv6addprefix"
        Me.lblIPv6addprefix.TabIndex = 11
        '
        'lblIPv6increment
        '
        Me.lblIPv6increment.Location = New System.Drawing.Point(460, 127)
        Me.lblIPv6increment.Size = New System.Drawing.Size(490, 20)
        Me.lblIPv6increment.Name = "lblIPv6increment"
        Me.lblIPv6increment.TabIndex = 12
        '
        'lblIPv6newprefix
        '
        Me.lblIPv6newprefix.Location = New System.Drawing.Point(460, 150)
        Me.lblIPv6newprefix.Size = New System.Drawing.Size(490, 20)
        Me.lblIPv6newprefix.Name = "lblIPv6newprefix"
        Me.lblIPv6newprefix.TabIndex = 13
        '
        'dsIpv6
        '
        Me.dsIpv6.Band.Columns.AddRange(New Object() {UltraDataColumn10, UltraDataColumn11})
        '
        'zgridIpv6
        '
        Me.zgridIpv6.Location = New System.Drawing.Point(10, 180)
        Me.zgridIpv6.Size = New System.Drawing.Size(945, 450)
        Me.zgridIpv6.DataSource = Me.dsIpv6
        Me.zgridIpv6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.zgridIpv6.Name = "zgridIpv6"
        Me.zgridIpv6.TabIndex = 14
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.IP6_ISP_TEXT)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.IP6_ISP_Scroll)
        Me.GroupBox1.Controls.Add(Me.UltraLabel23)
        Me.GroupBox1.Controls.Add(Me.IP6_assigned_network_address_txt)
        Me.GroupBox1.Location = New System.Drawing.Point(10, 8)
        Me.GroupBox1.Size = New System.Drawing.Size(460, 112)
        Me.GroupBox1.Text = "ISP Assignment"
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 24)
        Me.Label1.Size = New System.Drawing.Size(230, 20)
        Me.Label1.Text = "Prefix length assigned by the ISP:"
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        '
        'IP6_ISP_TEXT
        '
        Me.IP6_ISP_TEXT.Location = New System.Drawing.Point(245, 21)
        Me.IP6_ISP_TEXT.Size = New System.Drawing.Size(40, 22)
        Me.IP6_ISP_TEXT.Name = "IP6_ISP_TEXT"
        Me.IP6_ISP_TEXT.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(295, 24)
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.Text = "(0 - 64)"
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 2
        '
        'IP6_ISP_Scroll
        '
        Me.IP6_ISP_Scroll.Location = New System.Drawing.Point(10, 52)
        Me.IP6_ISP_Scroll.Size = New System.Drawing.Size(440, 20)
        Me.IP6_ISP_Scroll.Maximum = 64
        Me.IP6_ISP_Scroll.LargeChange = 1
        Me.IP6_ISP_Scroll.Name = "IP6_ISP_Scroll"
        Me.IP6_ISP_Scroll.TabIndex = 3
        '
        'UltraLabel23
        '
        Me.UltraLabel23.Location = New System.Drawing.Point(10, 84)
        Me.UltraLabel23.Size = New System.Drawing.Size(170, 20)
        Me.UltraLabel23.Text = "Assigned network address:"
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.TabIndex = 4
        '
        'IP6_assigned_network_address_txt
        '
        Me.IP6_assigned_network_address_txt.Location = New System.Drawing.Point(185, 81)
        Me.IP6_assigned_network_address_txt.Size = New System.Drawing.Size(265, 22)
        Me.IP6_assigned_network_address_txt.Name = "IP6_assigned_network_address_txt"
        Me.IP6_assigned_network_address_txt.TabIndex = 5
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.UltraLabel25)
        Me.GroupBox2.Controls.Add(Me.IP6_Num_subnet_bits)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.IP6_Actual_Mask_Label)
        Me.GroupBox2.Controls.Add(Me.IP6_Scroll_SubnetBits)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.IP6_Num_Areas)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.IP6_Num_subnets)
        Me.GroupBox2.Location = New System.Drawing.Point(480, 8)
        Me.GroupBox2.Size = New System.Drawing.Size(475, 112)
        Me.GroupBox2.Text = "Areas"
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabIndex = 1
        '
        'UltraLabel25
        '
        Me.UltraLabel25.Location = New System.Drawing.Point(10, 24)
        Me.UltraLabel25.Size = New System.Drawing.Size(150, 20)
        Me.UltraLabel25.Text = "Subnet bits for areas:"
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.TabIndex = 0
        '
        'IP6_Num_subnet_bits
        '
        Me.IP6_Num_subnet_bits.Location = New System.Drawing.Point(165, 21)
        Me.IP6_Num_subnet_bits.Size = New System.Drawing.Size(40, 22)
        Me.IP6_Num_subnet_bits.Name = "IP6_Num_subnet_bits"
        Me.IP6_Num_subnet_bits.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(230, 24)
        Me.Label5.Size = New System.Drawing.Size(50, 20)
        Me.Label5.Text = "Mask:"
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 2
        '
        'IP6_Actual_Mask_Label
        '
        Me.IP6_Actual_Mask_Label.Location = New System.Drawing.Point(285, 24)
        Me.IP6_Actual_Mask_Label.Size = New System.Drawing.Size(60, 20)
        Me.IP6_Actual_Mask_Label.Name = "IP6_Actual_Mask_Label"
        Me.IP6_Actual_Mask_Label.TabIndex = 3
        '
        'IP6_Scroll_SubnetBits
        '
        Me.IP6_Scroll_SubnetBits.Location = New System.Drawing.Point(10, 52)
        Me.IP6_Scroll_SubnetBits.Size = New System.Drawing.Size(450, 20)
        Me.IP6_Scroll_SubnetBits.Maximum = 64
        Me.IP6_Scroll_SubnetBits.LargeChange = 1
        Me.IP6_Scroll_SubnetBits.Name = "IP6_Scroll_SubnetBits"
        Me.IP6_Scroll_SubnetBits.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(10, 84)
        Me.Label3.Size = New System.Drawing.Size(110, 20)
        Me.Label3.Text = "Number of areas:"
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 5
        '
        'IP6_Num_Areas
        '
        Me.IP6_Num_Areas.Location = New System.Drawing.Point(125, 84)
        Me.IP6_Num_Areas.Size = New System.Drawing.Size(110, 20)
        Me.IP6_Num_Areas.Name = "IP6_Num_Areas"
        Me.IP6_Num_Areas.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(240, 84)
        Me.Label4.Size = New System.Drawing.Size(140, 20)
        Me.Label4.Text = "/64 subnets per area:"
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 7
        '
        'IP6_Num_subnets
        '
        Me.IP6_Num_subnets.Location = New System.Drawing.Point(385, 84)
        Me.IP6_Num_subnets.Size = New System.Drawing.Size(85, 20)
        Me.IP6_Num_subnets.Name = "IP6_Num_subnets"
        Me.IP6_Num_subnets.TabIndex = 8
        '
        'UltraGauge1
        '
        LinearGaugeRange1.EndValue = 64.0R
        LinearGaugeRange1.BrushElements.Add(New Infragistics.UltraGauge.Resources.SolidFillBrushElement() With {.Color = System.Drawing.Color.SteelBlue})
        LinearGaugeScale6.Axes.Add(New Infragistics.UltraGauge.Resources.NumericAxis() With {.EndValue = 64.0R})
        LinearGaugeScale6.Ranges.Add(LinearGaugeRange1)
        LinearGaugeScale6.StartExtent = 8.0!
        LinearGaugeScale6.EndExtent = 39.5!
        LinearGaugeRange2.EndValue = 64.0R
        LinearGaugeRange2.BrushElements.Add(New Infragistics.UltraGauge.Resources.SolidFillBrushElement() With {.Color = System.Drawing.Color.Orange})
        LinearGaugeScale7.Axes.Add(New Infragistics.UltraGauge.Resources.NumericAxis() With {.EndValue = 64.0R})
        LinearGaugeScale7.Ranges.Add(LinearGaugeRange2)
        LinearGaugeScale7.StartExtent = 39.5!
        LinearGaugeScale7.EndExtent = 50.0!
        NumericAxis2.EndValue = 64.0R
        NumericAxis2.TickmarkInterval = 16.0R
        LinearGaugeScale9.Axes.Add(NumericAxis2)
        LinearGaugeScale9.StartExtent = 8.0!
        LinearGaugeScale9.EndExtent = 50.0!
        LinearGaugeNeedle1.Value = 48.0R
        LinearGaugeScale9.Markers.Add(LinearGaugeNeedle1)
        LinearGauge2.Scales.AddRange(New Infragistics.UltraGauge.Resources.LinearGaugeScale() {LinearGaugeScale6, LinearGaugeScale7, LinearGaugeScale8, LinearGaugeScale9})
        Me.UltraGauge1.Gauges.Add(LinearGauge2)
        Me.UltraGauge1.Location = New System.Drawing.Point(10, 125)
        Me.UltraGauge1.Size = New System.Drawing.Size(945, 60)
        Me.UltraGauge1.Name = "UltraGauge1"
        Me.UltraGauge1.TabIndex = 2
        '
        'IP6_what_to_type
        '
        Me.IP6_what_to_type.Location = New System.Drawing.Point(10, 190)
        Me.IP6_what_to_type.Size = New System.Drawing.Size(945, 20)
        Me.IP6_what_to_type.Text = "Enter the ISP prefix length, the assigned network address and the subnet bits, then press Display Areas and pick an area and a subnet."
        Me.IP6_what_to_type.Name = "IP6_what_to_type"
        Me.IP6_what_to_type.TabIndex = 3
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.IP6_Display_areas_btn)
        Me.GroupBox3.Controls.Add(Me.ip6_limit_output)
        Me.GroupBox3.Controls.Add(Me.ip6_save_areas_button)
        Me.GroupBox3.Controls.Add(Me.ip6_save_subnets_button)
        Me.GroupBox3.Controls.Add(Me.ip6_calc_status)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.IP6_areas)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.IP6_Subnets_list)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.IP6_rtr_cfg_help)
        Me.GroupBox3.Location = New System.Drawing.Point(10, 212)
        Me.GroupBox3.Size = New System.Drawing.Size(945, 420)
        Me.GroupBox3.Text = "Areas and Subnets"
        Me.GroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabIndex = 4
        '
        'IP6_Display_areas_btn
        '
        Me.IP6_Display_areas_btn.Location = New System.Drawing.Point(10, 20)
        Me.IP6_Display_areas_btn.Size = New System.Drawing.Size(120, 26)
        Me.IP6_Display_areas_btn.Text = "Display Areas"
        Me.IP6_Display_areas_btn.Name = "IP6_Display_areas_btn"
        Me.IP6_Display_areas_btn.TabIndex = 0
        '
        'ip6_limit_output
        '
        Me.ip6_limit_output.Location = New System.Drawing.Point(140, 23)
        Me.ip6_limit_output.Size = New System.Drawing.Size(200, 20)
        Me.ip6_limit_output.Text = "Limit output to 1024"
        Me.ip6_limit_output.Checked = True
        Me.ip6_limit_output.Name = "ip6_limit_output"
        Me.ip6_limit_output.TabIndex = 1
        '
        'ip6_save_areas_button
        '
        Me.ip6_save_areas_button.Location = New System.Drawing.Point(350, 20)
        Me.ip6_save_areas_button.Size = New System.Drawing.Size(120, 26)
        Me.ip6_save_areas_button.Text = "Save Areas"
        Me.ip6_save_areas_button.Name = "ip6_save_areas_button"
        Me.ip6_save_areas_button.TabIndex = 2
        '
        'ip6_save_subnets_button
        '
        Me.ip6_save_subnets_button.Location = New System.Drawing.Point(480, 20)
        Me.ip6_save_subnets_button.Size = New System.Drawing.Size(130, 26)
        Me.ip6_save_subnets_button.Text = "Save Subnets"
        Me.ip6_save_subnets_button.Name = "ip6_save_subnets_button"
        Me.ip6_save_subnets_button.TabIndex = 3
        '
        'ip6_calc_status
        '
        Me.ip6_calc_status.Controls.Add(Me.ip6_lbl_calculating)
        Me.ip6_calc_status.Controls.Add(Me.ip6_cancel_calculation_button)
        Me.ip6_calc_status.Location = New System.Drawing.Point(620, 8)
        Me.ip6_calc_status.Size = New System.Drawing.Size(310, 44)
        Me.ip6_calc_status.Name = "ip6_calc_status"
        Me.ip6_calc_status.TabIndex = 4
        '
        'ip6_lbl_calculating
        '
        Me.ip6_lbl_calculating.Location = New System.Drawing.Point(10, 18)
        Me.ip6_lbl_calculating.Size = New System.Drawing.Size(120, 20)
        Me.ip6_lbl_calculating.Text = "Calculating..."
        Me.ip6_lbl_calculating.Visible = False
        Me.ip6_lbl_calculating.Name = "ip6_lbl_calculating"
        Me.ip6_lbl_calculating.TabIndex = 0
        '
        'ip6_cancel_calculation_button
        '
        Me.ip6_cancel_calculation_button.Location = New System.Drawing.Point(140, 12)
        Me.ip6_cancel_calculation_button.Size = New System.Drawing.Size(100, 26)
        Me.ip6_cancel_calculation_button.Text = "Cancel"
        Me.ip6_cancel_calculation_button.Visible = False
        Me.ip6_cancel_calculation_button.Name = "ip6_cancel_calculation_button"
        Me.ip6_cancel_calculation_button.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(10, 56)
        Me.Label6.Size = New System.Drawing.Size(300, 20)
        Me.Label6.Text = "Areas"
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 5
        '
        'IP6_areas
        '
        Me.IP6_areas.Location = New System.Drawing.Point(10, 78)
        Me.IP6_areas.Size = New System.Drawing.Size(300, 330)
        Me.IP6_areas.Name = "IP6_areas"
        Me.IP6_areas.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(320, 56)
        Me.Label7.Size = New System.Drawing.Size(300, 20)
        Me.Label7.Text = "/64 subnets in the selected area"
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 7
        '
        'IP6_Subnets_list
        '
        Me.IP6_Subnets_list.Location = New System.Drawing.Point(320, 78)
        Me.IP6_Subnets_list.Size = New System.Drawing.Size(300, 330)
        Me.IP6_Subnets_list.Name = "IP6_Subnets_list"
        Me.IP6_Subnets_list.TabIndex = 8
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(630, 56)
        Me.Label8.Size = New System.Drawing.Size(300, 20)
        Me.Label8.Text = "Router configuration"
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 9
        '
        'IP6_rtr_cfg_help
        '
        Me.IP6_rtr_cfg_help.Location = New System.Drawing.Point(630, 78)
        Me.IP6_rtr_cfg_help.Size = New System.Drawing.Size(305, 330)
        Me.IP6_rtr_cfg_help.Multiline = True
        Me.IP6_rtr_cfg_help.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.IP6_rtr_cfg_help.Name = "IP6_rtr_cfg_help"
        Me.IP6_rtr_cfg_help.TabIndex = 10
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel26)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel30)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel31)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel24)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel32)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel35)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel36)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel39)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraTextEditor1)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraTextEditor2)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraTextEditor3)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraTextEditor4)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraTextEditor5)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraMaskedEdit1)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraScrollBar1)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraScrollBar2)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraButton1)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraGrid2)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.UltraGauge2)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraGauge3)
        Me.UltraTabPageControl7.Controls.Add(Me.UltraGauge5)
        Me.UltraTabPageControl7.Controls.Add(Me.PictureBox1)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.UltraChart1)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        '
        'UltraLabel26
        '
        Me.UltraLabel26.Name = "UltraLabel26"
        Me.UltraLabel26.TabIndex = 0
        '
        'UltraLabel30
        '
        Me.UltraLabel30.Name = "UltraLabel30"
        Me.UltraLabel30.TabIndex = 1
        '
        'UltraLabel31
        '
        Me.UltraLabel31.Name = "UltraLabel31"
        Me.UltraLabel31.TabIndex = 2
        '
        'UltraLabel24
        '
        Me.UltraLabel24.Name = "UltraLabel24"
        Me.UltraLabel24.TabIndex = 3
        '
        'UltraLabel32
        '
        Me.UltraLabel32.Name = "UltraLabel32"
        Me.UltraLabel32.TabIndex = 4
        '
        'UltraLabel35
        '
        Me.UltraLabel35.Name = "UltraLabel35"
        Me.UltraLabel35.TabIndex = 5
        '
        'UltraLabel36
        '
        Me.UltraLabel36.Name = "UltraLabel36"
        Me.UltraLabel36.TabIndex = 6
        '
        'UltraLabel39
        '
        Me.UltraLabel39.Name = "UltraLabel39"
        Me.UltraLabel39.TabIndex = 7
        '
        'UltraTextEditor1
        '
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.TabIndex = 8
        '
        'UltraTextEditor2
        '
        Me.UltraTextEditor2.Name = "UltraTextEditor2"
        Me.UltraTextEditor2.TabIndex = 9
        '
        'UltraTextEditor3
        '
        Me.UltraTextEditor3.Name = "UltraTextEditor3"
        Me.UltraTextEditor3.TabIndex = 10
        '
        'UltraTextEditor4
        '
        Me.UltraTextEditor4.Name = "UltraTextEditor4"
        Me.UltraTextEditor4.TabIndex = 11
        '
        'UltraTextEditor5
        '
        Me.UltraTextEditor5.Name = "UltraTextEditor5"
        Me.UltraTextEditor5.TabIndex = 12
        '
        'UltraMaskedEdit1
        '
        Me.UltraMaskedEdit1.Name = "UltraMaskedEdit1"
        Me.UltraMaskedEdit1.TabIndex = 13
        '
        'UltraScrollBar1
        '
        Me.UltraScrollBar1.Name = "UltraScrollBar1"
        Me.UltraScrollBar1.TabIndex = 14
        '
        'UltraScrollBar2
        '
        Me.UltraScrollBar2.Name = "UltraScrollBar2"
        Me.UltraScrollBar2.TabIndex = 15
        '
        'UltraButton1
        '
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.TabIndex = 16
        '
        'UltraDataSource2
        '
        '
        'UltraGrid2
        '
        Me.UltraGrid2.DataSource = Me.UltraDataSource2
        Me.UltraGrid2.Name = "UltraGrid2"
        Me.UltraGrid2.TabIndex = 17
        '
        'UltraGauge2
        '
        Me.UltraGauge2.Name = "UltraGauge2"
        Me.UltraGauge2.TabIndex = 0
        '
        'UltraGauge3
        '
        Me.UltraGauge3.Name = "UltraGauge3"
        Me.UltraGauge3.TabIndex = 1
        '
        'UltraGauge5
        '
        Me.UltraGauge5.Name = "UltraGauge5"
        Me.UltraGauge5.TabIndex = 2
        '
        'PictureBox1
        '
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabIndex = 3
        '
        'UltraChart1
        '
        Me.UltraChart1.Name = "UltraChart1"
        Me.UltraChart1.TabIndex = 0
        '
        'Ipinfo1
        '
        '
        'Ipinfo2
        '
        '
        'Whois1
        '
        '
        'UltraGridExcelExporter1
        '
        '
        'UltraGridPrintDocument1
        '
        Me.UltraGridPrintDocument1.Grid = Me.UltraGrid1
        '
        'UltraPrintPreviewDialog1
        '
        Me.UltraPrintPreviewDialog1.Document = Me.UltraGridPrintDocument1
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(975, 700)
        Me.Name = "MainForm"
        Me.Text = "Subnet Calculator Plus"
        Me.Controls.Add(Me.Form1_Fill_Panel)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Bottom)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbClassfulSubnetMask, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbClassfulHostBits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbClassfulSubnetBits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumhosts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtnumsubnets, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtgaugemask, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Scrollgaugemask, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uc1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDatasource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSourceSubnetAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHostnamev4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHexv4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBinaryv4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtResponsev4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClassinfov4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIPv6GlobaladdPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dsIpv6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zgridIpv6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IP6_ISP_Scroll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IP6_assigned_network_address_txt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IP6_Scroll_SubnetBits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraScrollBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraScrollBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraChart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.UltraTabPageControl9.PerformLayout()
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl7.PerformLayout()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        Me.ip6_calc_status.ResumeLayout(False)
        Me.ip6_calc_status.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        Me.UltraTabSharedControlsPage2.ResumeLayout(False)
        Me.UltraTabControl2.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl8.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        Me.UltraTabSharedControlsPage1.ResumeLayout(False)
        Me.UltraTabControl1.ResumeLayout(False)
        Me.Form1_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
