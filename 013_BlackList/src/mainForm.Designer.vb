Partial Class mainForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("dnsbl", -1)
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Black List Server", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Descending, False)
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Black Listed")
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Return Value")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Description")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("URL")
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("More")
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Printer", 0)
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim PieChartAppearance1 As Infragistics.UltraChart.Resources.Appearance.PieChartAppearance = New Infragistics.UltraChart.Resources.Appearance.PieChartAppearance
        Dim View3DAppearance1 As Infragistics.UltraChart.Resources.Appearance.View3DAppearance = New Infragistics.UltraChart.Resources.Appearance.View3DAppearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PaintElement2 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim GradientEffect2 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim PieChartAppearance2 As Infragistics.UltraChart.Resources.Appearance.PieChartAppearance = New Infragistics.UltraChart.Resources.Appearance.PieChartAppearance
        Dim View3DAppearance2 As Infragistics.UltraChart.Resources.Appearance.View3DAppearance = New Infragistics.UltraChart.Resources.Appearance.View3DAppearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand6 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("dnsbl_Ipv6", -1)
        Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Black List Server", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Descending, False)
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Black Listed")
        Dim UltraGridColumn46 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Return Value")
        Dim UltraGridColumn47 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Description")
        Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("URL")
        Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("More")
        Dim UltraGridColumn50 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Printer", 0)
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("settings")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Show Log Window")
        Dim PopupMenuTool10 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Export")
        Dim PopupMenuTool14 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Print Preview")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim PopupMenuTool13 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Content")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("settings")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
        Dim PopupMenuTool11 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Export")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Text File")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Excel (CSV) File")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("HTML FiLe")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Text File")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Excel (CSV) File")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("HTML FiLe")
        Dim PopupMenuTool12 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Print Preview")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IPv4 Print")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IPv6 Print")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IPv4 Print")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IPv6 Print")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Content")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Show Log Window")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mainForm))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGrid_IPV4 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.btnQuery = New Infragistics.Win.Misc.UltraButton
        Me.UltraChart1 = New Infragistics.Win.UltraWinChart.UltraChart
        Me.txTarget = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lstServerhelp = New System.Windows.Forms.ListBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnHelp = New Infragistics.Win.Misc.UltraButton
        Me.lbltotalbl = New System.Windows.Forms.Label
        Me.lblIPADD = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnQueryIPV6 = New Infragistics.Win.Misc.UltraButton
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.UltraChart2 = New Infragistics.Win.UltraWinChart.UltraChart
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtarget2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.btnHelp2 = New Infragistics.Win.Misc.UltraButton
        Me.lbltotalqueryipv6 = New System.Windows.Forms.Label
        Me.UltraGrid_IPV6 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.lbltotalblipv6 = New System.Windows.Forms.Label
        Me.lbladdipv6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Dns1 = New nsoftware.IPWorks.Dns(Me.components)
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.PrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.SaveFileDialog3 = New System.Windows.Forms.SaveFileDialog
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me._Form1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Dns2 = New nsoftware.IPWorks.Dns(Me.components)
        Me.Dns3 = New nsoftware.IPWorks.Dns(Me.components)
        Me.BlackListChart1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DNSBLfileBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DnsblBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.NR4DataSet = New BlackList.NR4DataSet
        Me.DnsblIpv6BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.NR4Blacklist_IPV6 = New BlackList.NR4Blacklist_IPV6
        Me.DNSblfileipv6BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DNSblFileIPV6DataSet = New BlackList.DNSblFileIPV6DataSet
        Me.DnsblTableAdapter = New BlackList.NR4DataSetTableAdapters.dnsblTableAdapter
        Me.Dnsbl_Ipv6TableAdapter = New BlackList.NR4Blacklist_IPV6TableAdapters.dnsbl_Ipv6TableAdapter
        Me.DnsblfileIPV6TableAdapter = New BlackList.DNSblFileIPV6DataSetTableAdapters.dnsblfileIPV6TableAdapter
        Me.DNSBLFileDataSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DNSBLFileDataSet = New BlackList.DNSBLFileDataSet
        Me.DnsblfileTableAdapter = New BlackList.DNSBLFileDataSetTableAdapters.dnsblfileTableAdapter
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraGrid_IPV4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraChart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txTarget, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraChart2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtarget2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid_IPV6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.BlackListChart1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DNSBLfileBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DnsblBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NR4DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DnsblIpv6BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NR4Blacklist_IPV6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DNSblfileipv6BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DNSblFileIPV6DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DNSBLFileDataSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DNSBLFileDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGrid_IPV4)
        Me.UltraTabPageControl1.Controls.Add(Me.btnQuery)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraChart1)
        Me.UltraTabPageControl1.Controls.Add(Me.txTarget)
        Me.UltraTabPageControl1.Controls.Add(Me.lstServerhelp)
        Me.UltraTabPageControl1.Controls.Add(Me.Label2)
        Me.UltraTabPageControl1.Controls.Add(Me.Label3)
        Me.UltraTabPageControl1.Controls.Add(Me.btnHelp)
        Me.UltraTabPageControl1.Controls.Add(Me.lbltotalbl)
        Me.UltraTabPageControl1.Controls.Add(Me.lblIPADD)
        Me.UltraTabPageControl1.Controls.Add(Me.Label1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 22)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(604, 517)
        '
        'UltraGrid_IPV4
        '
        Me.UltraGrid_IPV4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid_IPV4.DataSource = Me.DnsblBindingSource
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Appearance15.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid_IPV4.DisplayLayout.Appearance = Appearance15
        Me.UltraGrid_IPV4.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridColumn37.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn37.Header.VisiblePosition = 0
        UltraGridColumn37.Width = 127
        UltraGridColumn41.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        Appearance51.TextHAlignAsString = "Center"
        UltraGridColumn41.CellAppearance = Appearance51
        UltraGridColumn41.Header.VisiblePosition = 1
        UltraGridColumn41.Width = 75
        UltraGridColumn42.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        Appearance42.TextHAlignAsString = "Center"
        UltraGridColumn42.CellAppearance = Appearance42
        Appearance25.TextHAlignAsString = "Center"
        UltraGridColumn42.Header.Appearance = Appearance25
        UltraGridColumn42.Header.VisiblePosition = 2
        UltraGridColumn42.Width = 99
        UltraGridColumn38.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        Appearance35.TextHAlignAsString = "Center"
        UltraGridColumn38.Header.Appearance = Appearance35
        UltraGridColumn38.Header.VisiblePosition = 3
        UltraGridColumn38.Width = 127
        UltraGridColumn39.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        Appearance52.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance52.FontData.UnderlineAsString = "True"
        Appearance52.ForeColor = System.Drawing.Color.Blue
        UltraGridColumn39.CellAppearance = Appearance52
        Appearance53.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance53.FontData.UnderlineAsString = "True"
        Appearance53.ForeColor = System.Drawing.Color.Blue
        UltraGridColumn39.CellButtonAppearance = Appearance53
        Appearance61.TextHAlignAsString = "Center"
        UltraGridColumn39.Header.Appearance = Appearance61
        UltraGridColumn39.Header.VisiblePosition = 4
        UltraGridColumn39.Width = 117
        UltraGridColumn43.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn43.Header.Caption = ""
        UltraGridColumn43.Header.VisiblePosition = 5
        UltraGridColumn43.Width = 27
        UltraGridColumn40.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn40.Header.VisiblePosition = 6
        UltraGridColumn40.Hidden = True
        UltraGridBand5.Columns.AddRange(New Object() {UltraGridColumn37, UltraGridColumn41, UltraGridColumn42, UltraGridColumn38, UltraGridColumn39, UltraGridColumn43, UltraGridColumn40})
        Me.UltraGrid_IPV4.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.UltraGrid_IPV4.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid_IPV4.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance27.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance27.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid_IPV4.DisplayLayout.GroupByBox.Appearance = Appearance27
        Appearance28.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid_IPV4.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance28
        Me.UltraGrid_IPV4.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance29.BackColor2 = System.Drawing.SystemColors.Control
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance29.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid_IPV4.DisplayLayout.GroupByBox.PromptAppearance = Appearance29
        Me.UltraGrid_IPV4.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid_IPV4.DisplayLayout.MaxRowScrollRegions = 1
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraGrid_IPV4.DisplayLayout.Override.ActiveCellAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.SystemColors.Highlight
        Appearance31.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid_IPV4.DisplayLayout.Override.ActiveRowAppearance = Appearance31
        Me.UltraGrid_IPV4.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.UltraGrid_IPV4.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.UltraGrid_IPV4.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.UltraGrid_IPV4.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid_IPV4.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid_IPV4.DisplayLayout.Override.CardAreaAppearance = Appearance32
        Appearance33.BorderColor = System.Drawing.Color.Silver
        Appearance33.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid_IPV4.DisplayLayout.Override.CellAppearance = Appearance33
        Me.UltraGrid_IPV4.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid_IPV4.DisplayLayout.Override.CellPadding = 0
        Appearance34.BackColor = System.Drawing.SystemColors.Control
        Appearance34.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance34.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance34.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid_IPV4.DisplayLayout.Override.GroupByRowAppearance = Appearance34
        Appearance36.TextHAlignAsString = "Left"
        Me.UltraGrid_IPV4.DisplayLayout.Override.HeaderAppearance = Appearance36
        Me.UltraGrid_IPV4.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid_IPV4.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Me.UltraGrid_IPV4.DisplayLayout.Override.RowAppearance = Appearance37
        Me.UltraGrid_IPV4.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Appearance38.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid_IPV4.DisplayLayout.Override.TemplateAddRowAppearance = Appearance38
        Me.UltraGrid_IPV4.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_IPV4.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid_IPV4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid_IPV4.Location = New System.Drawing.Point(10, 52)
        Me.UltraGrid_IPV4.Name = "UltraGrid_IPV4"
        Me.UltraGrid_IPV4.Size = New System.Drawing.Size(583, 232)
        Me.UltraGrid_IPV4.TabIndex = 11
        Me.UltraGrid_IPV4.Text = "UltraGrid1"
        '
        'btnQuery
        '
        Appearance1.FontData.BoldAsString = "True"
        Me.btnQuery.Appearance = Appearance1
        Me.btnQuery.Location = New System.Drawing.Point(419, 8)
        Me.btnQuery.Name = "btnQuery"
        Me.btnQuery.Size = New System.Drawing.Size(137, 21)
        Me.btnQuery.TabIndex = 28
        Me.btnQuery.Text = "Query BlackList Servers"
        '
        'UltraChart1
        '
        Me.UltraChart1.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart3D
        Me.UltraChart1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraChart1.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement1.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.UltraChart1.Axis.PE = PaintElement1
        Me.UltraChart1.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart1.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.X.Labels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X.Labels.Visible = False
        Me.UltraChart1.Axis.X.LineThickness = 1
        Me.UltraChart1.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.X.Visible = False
        Me.UltraChart1.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart1.Axis.X2.Labels.ItemFormatString = ""
        Me.UltraChart1.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.X2.Labels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X2.Labels.Visible = False
        Me.UltraChart1.Axis.X2.LineThickness = 1
        Me.UltraChart1.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X2.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X2.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.X2.Visible = False
        Me.UltraChart1.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart1.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UltraChart1.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Y.Labels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y.Labels.Visible = False
        Me.UltraChart1.Axis.Y.LineThickness = 1
        Me.UltraChart1.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.Y.TickmarkInterval = 10.0R
        Me.UltraChart1.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.Y.Visible = False
        Me.UltraChart1.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Y2.Labels.ItemFormatString = ""
        Me.UltraChart1.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Y2.Labels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y2.Labels.Visible = False
        Me.UltraChart1.Axis.Y2.LineThickness = 1
        Me.UltraChart1.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y2.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y2.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.Y2.TickmarkInterval = 10.0R
        Me.UltraChart1.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.Y2.Visible = False
        Me.UltraChart1.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart1.Axis.Z.Labels.ItemFormatString = ""
        Me.UltraChart1.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Z.Labels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z.Labels.Visible = False
        Me.UltraChart1.Axis.Z.LineThickness = 1
        Me.UltraChart1.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.Z.Visible = False
        Me.UltraChart1.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Z2.Labels.ItemFormatString = ""
        Me.UltraChart1.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Z2.Labels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z2.Labels.Visible = False
        Me.UltraChart1.Axis.Z2.LineThickness = 1
        Me.UltraChart1.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z2.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z2.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.Z2.Visible = False
        Me.UltraChart1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UltraChart1.ColorModel.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.ColorModel.ColorBegin = System.Drawing.Color.Pink
        Me.UltraChart1.ColorModel.ColorEnd = System.Drawing.Color.DarkRed
        Me.UltraChart1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.UltraChart1.Effects.Effects.Add(GradientEffect1)
        Me.UltraChart1.Location = New System.Drawing.Point(342, 290)
        Me.UltraChart1.Name = "UltraChart1"
        PieChartAppearance1.Labels.LeaderLineThickness = 2
        Me.UltraChart1.PieChart3D = PieChartAppearance1
        Me.UltraChart1.Size = New System.Drawing.Size(251, 172)
        Me.UltraChart1.TabIndex = 26
        Me.UltraChart1.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        View3DAppearance1.Scale = 100.0!
        View3DAppearance1.XRotation = 51.0!
        Me.UltraChart1.Transform3D = View3DAppearance1
        '
        'txTarget
        '
        Me.txTarget.Location = New System.Drawing.Point(162, 8)
        Me.txTarget.Name = "txTarget"
        Me.txTarget.Size = New System.Drawing.Size(251, 21)
        Me.txTarget.TabIndex = 23
        '
        'lstServerhelp
        '
        Me.lstServerhelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lstServerhelp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lstServerhelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstServerhelp.ForeColor = System.Drawing.Color.Blue
        Me.lstServerhelp.FormattingEnabled = True
        Me.lstServerhelp.Location = New System.Drawing.Point(14, 354)
        Me.lstServerhelp.Name = "lstServerhelp"
        Me.lstServerhelp.Size = New System.Drawing.Size(297, 108)
        Me.lstServerhelp.TabIndex = 22
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(11, 313)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(174, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Total Number of Servers Queried: 0"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(11, 337)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 13)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Request Removal: "
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.ButtonStyle = CType(17, Infragistics.Win.UIElementButtonStyle)
        Me.btnHelp.Location = New System.Drawing.Point(14, 467)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(143, 23)
        Me.btnHelp.TabIndex = 20
        Me.btnHelp.Text = "&Black List Assistance"
        '
        'lbltotalbl
        '
        Me.lbltotalbl.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbltotalbl.AutoSize = True
        Me.lbltotalbl.BackColor = System.Drawing.Color.Transparent
        Me.lbltotalbl.Location = New System.Drawing.Point(11, 290)
        Me.lbltotalbl.Name = "lbltotalbl"
        Me.lbltotalbl.Size = New System.Drawing.Size(161, 13)
        Me.lbltotalbl.TabIndex = 12
        Me.lbltotalbl.Text = "Number of Servers Blacklisted: 0"
        '
        'lblIPADD
        '
        Me.lblIPADD.AutoSize = True
        Me.lblIPADD.Location = New System.Drawing.Point(11, 36)
        Me.lblIPADD.Name = "lblIPADD"
        Me.lblIPADD.Size = New System.Drawing.Size(67, 13)
        Me.lblIPADD.TabIndex = 9
        Me.lblIPADD.Text = "Blacklist For:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(146, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "IP Address or Domain Name :"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.btnQueryIPV6)
        Me.UltraTabPageControl2.Controls.Add(Me.ListBox1)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraChart2)
        Me.UltraTabPageControl2.Controls.Add(Me.Label8)
        Me.UltraTabPageControl2.Controls.Add(Me.txtarget2)
        Me.UltraTabPageControl2.Controls.Add(Me.btnHelp2)
        Me.UltraTabPageControl2.Controls.Add(Me.lbltotalqueryipv6)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGrid_IPV6)
        Me.UltraTabPageControl2.Controls.Add(Me.lbltotalblipv6)
        Me.UltraTabPageControl2.Controls.Add(Me.lbladdipv6)
        Me.UltraTabPageControl2.Controls.Add(Me.Label7)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(604, 517)
        '
        'btnQueryIPV6
        '
        Appearance43.FontData.BoldAsString = "True"
        Me.btnQueryIPV6.Appearance = Appearance43
        Me.btnQueryIPV6.Location = New System.Drawing.Point(419, 8)
        Me.btnQueryIPV6.Name = "btnQueryIPV6"
        Me.btnQueryIPV6.Size = New System.Drawing.Size(137, 21)
        Me.btnQueryIPV6.TabIndex = 39
        Me.btnQueryIPV6.Text = "Query BlackList Servers"
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.ForeColor = System.Drawing.Color.Blue
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(14, 354)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(297, 108)
        Me.ListBox1.TabIndex = 32
        '
        'UltraChart2
        '
        Me.UltraChart2.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart3D
        Me.UltraChart2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraChart2.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement2.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement2.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.UltraChart2.Axis.PE = PaintElement2
        Me.UltraChart2.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart2.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart2.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.X.Labels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UltraChart2.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart2.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart2.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.X.Labels.SeriesLabels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UltraChart2.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.X.Labels.Visible = False
        Me.UltraChart2.Axis.X.LineThickness = 1
        Me.UltraChart2.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart2.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.X.MajorGridLines.Visible = True
        Me.UltraChart2.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart2.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.X.MinorGridLines.Visible = False
        Me.UltraChart2.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart2.Axis.X.Visible = False
        Me.UltraChart2.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart2.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart2.Axis.X2.Labels.ItemFormatString = ""
        Me.UltraChart2.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.X2.Labels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UltraChart2.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart2.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart2.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart2.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.X2.Labels.SeriesLabels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UltraChart2.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.X2.Labels.Visible = False
        Me.UltraChart2.Axis.X2.LineThickness = 1
        Me.UltraChart2.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart2.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.X2.MajorGridLines.Visible = True
        Me.UltraChart2.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart2.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.X2.MinorGridLines.Visible = False
        Me.UltraChart2.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart2.Axis.X2.Visible = False
        Me.UltraChart2.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart2.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart2.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UltraChart2.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.Y.Labels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UltraChart2.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart2.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart2.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart2.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.Y.Labels.SeriesLabels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UltraChart2.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.Y.Labels.Visible = False
        Me.UltraChart2.Axis.Y.LineThickness = 1
        Me.UltraChart2.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart2.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.Y.MajorGridLines.Visible = True
        Me.UltraChart2.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart2.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.Y.MinorGridLines.Visible = False
        Me.UltraChart2.Axis.Y.TickmarkInterval = 10.0R
        Me.UltraChart2.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart2.Axis.Y.Visible = False
        Me.UltraChart2.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart2.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.Y2.Labels.ItemFormatString = ""
        Me.UltraChart2.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.Y2.Labels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UltraChart2.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart2.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart2.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.Y2.Labels.SeriesLabels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UltraChart2.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.Y2.Labels.Visible = False
        Me.UltraChart2.Axis.Y2.LineThickness = 1
        Me.UltraChart2.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart2.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.Y2.MajorGridLines.Visible = True
        Me.UltraChart2.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart2.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.Y2.MinorGridLines.Visible = False
        Me.UltraChart2.Axis.Y2.TickmarkInterval = 10.0R
        Me.UltraChart2.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart2.Axis.Y2.Visible = False
        Me.UltraChart2.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart2.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart2.Axis.Z.Labels.ItemFormatString = ""
        Me.UltraChart2.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.Z.Labels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UltraChart2.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart2.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart2.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.Z.Labels.SeriesLabels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UltraChart2.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.Z.Labels.Visible = False
        Me.UltraChart2.Axis.Z.LineThickness = 1
        Me.UltraChart2.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart2.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.Z.MajorGridLines.Visible = True
        Me.UltraChart2.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart2.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.Z.MinorGridLines.Visible = False
        Me.UltraChart2.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart2.Axis.Z.Visible = False
        Me.UltraChart2.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart2.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.Z2.Labels.ItemFormatString = ""
        Me.UltraChart2.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.Z2.Labels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UltraChart2.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart2.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart2.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart2.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart2.Axis.Z2.Labels.SeriesLabels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.UltraChart2.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart2.Axis.Z2.Labels.Visible = False
        Me.UltraChart2.Axis.Z2.LineThickness = 1
        Me.UltraChart2.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart2.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.Z2.MajorGridLines.Visible = True
        Me.UltraChart2.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart2.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart2.Axis.Z2.MinorGridLines.Visible = False
        Me.UltraChart2.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart2.Axis.Z2.Visible = False
        Me.UltraChart2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UltraChart2.ColorModel.AlphaLevel = CType(255, Byte)
        Me.UltraChart2.ColorModel.ColorBegin = System.Drawing.Color.Pink
        Me.UltraChart2.ColorModel.ColorEnd = System.Drawing.Color.DarkRed
        Me.UltraChart2.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.UltraChart2.Effects.Effects.Add(GradientEffect2)
        Me.UltraChart2.Location = New System.Drawing.Point(342, 290)
        Me.UltraChart2.Name = "UltraChart2"
        PieChartAppearance2.Labels.LeaderLineThickness = 2
        Me.UltraChart2.PieChart3D = PieChartAppearance2
        Me.UltraChart2.Size = New System.Drawing.Size(251, 172)
        Me.UltraChart2.TabIndex = 37
        Me.UltraChart2.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.UltraChart2.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        View3DAppearance2.Scale = 100.0!
        View3DAppearance2.XRotation = 51.0!
        Me.UltraChart2.Transform3D = View3DAppearance2
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(11, 337)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(98, 13)
        Me.Label8.TabIndex = 34
        Me.Label8.Text = "Request Removal: "
        '
        'txtarget2
        '
        Me.txtarget2.Location = New System.Drawing.Point(162, 8)
        Me.txtarget2.Name = "txtarget2"
        Me.txtarget2.Size = New System.Drawing.Size(251, 21)
        Me.txtarget2.TabIndex = 33
        '
        'btnHelp2
        '
        Me.btnHelp2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp2.ButtonStyle = CType(17, Infragistics.Win.UIElementButtonStyle)
        Me.btnHelp2.Location = New System.Drawing.Point(14, 467)
        Me.btnHelp2.Name = "btnHelp2"
        Me.btnHelp2.Size = New System.Drawing.Size(143, 23)
        Me.btnHelp2.TabIndex = 30
        Me.btnHelp2.Text = "&Black List Assistance"
        '
        'lbltotalqueryipv6
        '
        Me.lbltotalqueryipv6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbltotalqueryipv6.AutoSize = True
        Me.lbltotalqueryipv6.BackColor = System.Drawing.Color.Transparent
        Me.lbltotalqueryipv6.Location = New System.Drawing.Point(11, 313)
        Me.lbltotalqueryipv6.Name = "lbltotalqueryipv6"
        Me.lbltotalqueryipv6.Size = New System.Drawing.Size(174, 13)
        Me.lbltotalqueryipv6.TabIndex = 29
        Me.lbltotalqueryipv6.Text = "Total Number of Servers Queried: 0"
        '
        'UltraGrid_IPV6
        '
        Me.UltraGrid_IPV6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid_IPV6.DataSource = Me.DnsblIpv6BindingSource
        Appearance44.BackColor = System.Drawing.SystemColors.Window
        Appearance44.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid_IPV6.DisplayLayout.Appearance = Appearance44
        Me.UltraGrid_IPV6.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn44.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn44.Header.VisiblePosition = 0
        UltraGridColumn44.Width = 110
        UltraGridColumn45.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn45.Header.VisiblePosition = 1
        UltraGridColumn45.Width = 88
        UltraGridColumn46.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn46.Header.VisiblePosition = 2
        UltraGridColumn46.Width = 99
        UltraGridColumn47.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn47.Header.VisiblePosition = 3
        UltraGridColumn47.Width = 97
        UltraGridColumn48.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn48.Header.VisiblePosition = 4
        UltraGridColumn48.Width = 95
        UltraGridColumn49.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn49.Header.VisiblePosition = 5
        UltraGridColumn49.Width = 92
        UltraGridColumn50.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn50.Header.VisiblePosition = 6
        UltraGridColumn50.Hidden = True
        UltraGridColumn50.Width = 96
        UltraGridBand6.Columns.AddRange(New Object() {UltraGridColumn44, UltraGridColumn45, UltraGridColumn46, UltraGridColumn47, UltraGridColumn48, UltraGridColumn49, UltraGridColumn50})
        Me.UltraGrid_IPV6.DisplayLayout.BandsSerializer.Add(UltraGridBand6)
        Me.UltraGrid_IPV6.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid_IPV6.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.False
        Appearance45.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance45.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance45.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid_IPV6.DisplayLayout.GroupByBox.Appearance = Appearance45
        Appearance2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid_IPV6.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance2
        Me.UltraGrid_IPV6.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance3.BackColor2 = System.Drawing.SystemColors.Control
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid_IPV6.DisplayLayout.GroupByBox.PromptAppearance = Appearance3
        Me.UltraGrid_IPV6.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid_IPV6.DisplayLayout.MaxRowScrollRegions = 1
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraGrid_IPV6.DisplayLayout.Override.ActiveCellAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.SystemColors.Highlight
        Appearance5.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid_IPV6.DisplayLayout.Override.ActiveRowAppearance = Appearance5
        Me.UltraGrid_IPV6.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.UltraGrid_IPV6.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.UltraGrid_IPV6.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.False
        Me.UltraGrid_IPV6.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid_IPV6.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid_IPV6.DisplayLayout.Override.CardAreaAppearance = Appearance6
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Appearance7.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid_IPV6.DisplayLayout.Override.CellAppearance = Appearance7
        Me.UltraGrid_IPV6.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid_IPV6.DisplayLayout.Override.CellPadding = 0
        Appearance8.BackColor = System.Drawing.SystemColors.Control
        Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance8.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid_IPV6.DisplayLayout.Override.GroupByRowAppearance = Appearance8
        Appearance9.TextHAlignAsString = "Left"
        Me.UltraGrid_IPV6.DisplayLayout.Override.HeaderAppearance = Appearance9
        Me.UltraGrid_IPV6.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid_IPV6.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.UltraGrid_IPV6.DisplayLayout.Override.RowAppearance = Appearance10
        Me.UltraGrid_IPV6.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Appearance11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid_IPV6.DisplayLayout.Override.TemplateAddRowAppearance = Appearance11
        Me.UltraGrid_IPV6.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_IPV6.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid_IPV6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid_IPV6.Location = New System.Drawing.Point(10, 52)
        Me.UltraGrid_IPV6.Name = "UltraGrid_IPV6"
        Me.UltraGrid_IPV6.Size = New System.Drawing.Size(583, 232)
        Me.UltraGrid_IPV6.TabIndex = 27
        Me.UltraGrid_IPV6.Text = "UltraGrid2"
        '
        'lbltotalblipv6
        '
        Me.lbltotalblipv6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbltotalblipv6.AutoSize = True
        Me.lbltotalblipv6.BackColor = System.Drawing.Color.Transparent
        Me.lbltotalblipv6.Location = New System.Drawing.Point(11, 290)
        Me.lbltotalblipv6.Name = "lbltotalblipv6"
        Me.lbltotalblipv6.Size = New System.Drawing.Size(161, 13)
        Me.lbltotalblipv6.TabIndex = 28
        Me.lbltotalblipv6.Text = "Number of Servers Blacklisted: 0"
        '
        'lbladdipv6
        '
        Me.lbladdipv6.AutoSize = True
        Me.lbladdipv6.Location = New System.Drawing.Point(11, 36)
        Me.lbladdipv6.Name = "lbladdipv6"
        Me.lbladdipv6.Size = New System.Drawing.Size(67, 13)
        Me.lbladdipv6.TabIndex = 25
        Me.lbladdipv6.Text = "Blacklist For:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(11, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(146, 13)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "IP Address or Domain Name :"
        '
        'Dns1
        '
        Me.Dns1.About = "IP*Works! V8 [Build 3203]"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 24)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(606, 540)
        Appearance49.BorderColor = System.Drawing.Color.Black
        Appearance49.BorderColor2 = System.Drawing.Color.Black
        Me.UltraTabControl1.TabHeaderAreaAppearance = Appearance49
        Me.UltraTabControl1.TabIndex = 0
        UltraTab1.FixedWidth = 288
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "IPv4"
        UltraTab2.FixedWidth = 288
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "IPv6"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.UltraTabControl1.ViewStyle = CType(4, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(604, 517)
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "*.HTML"
        Me.SaveFileDialog1.Filter = "HTML Files | *.HTML"
        '
        'SaveFileDialog3
        '
        Me.SaveFileDialog3.DefaultExt = "*.CSV"
        Me.SaveFileDialog3.Filter = "Excel (CSV) File | *.CSV"
        '
        'SaveFileDialog2
        '
        Me.SaveFileDialog2.DefaultExt = "*.TXT"
        Me.SaveFileDialog2.Filter = "Text Files | *.TXT"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 20
        '
        '_Form1_Toolbars_Dock_Area_Left
        '
        Me._Form1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Form1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._Form1_Toolbars_Dock_Area_Left.Name = "_Form1_Toolbars_Dock_Area_Left"
        Me._Form1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 540)
        Me._Form1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Form1_Toolbars_Dock_Area_Right
        '
        Me._Form1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Form1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(606, 24)
        Me._Form1_Toolbars_Dock_Area_Right.Name = "_Form1_Toolbars_Dock_Area_Right"
        Me._Form1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 540)
        Me._Form1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Form1_Toolbars_Dock_Area_Top
        '
        Me._Form1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Form1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Form1_Toolbars_Dock_Area_Top.Name = "_Form1_Toolbars_Dock_Area_Top"
        Me._Form1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(606, 24)
        Me._Form1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Form1_Toolbars_Dock_Area_Bottom
        '
        Me._Form1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Form1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 564)
        Me._Form1_Toolbars_Dock_Area_Bottom.Name = "_Form1_Toolbars_Dock_Area_Bottom"
        Me._Form1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(606, 0)
        Me._Form1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Dns2
        '
        Me.Dns2.About = "IP*Works! V8 [Build 3203]"
        '
        'Dns3
        '
        Me.Dns3.About = "IP*Works! V8 [Build 3203]"
        '
        'DnsblBindingSource
        '
        Me.DnsblBindingSource.DataMember = "dnsbl"
        Me.DnsblBindingSource.DataSource = Me.NR4DataSet
        '
        'NR4DataSet
        '
        Me.NR4DataSet.DataSetName = "NR4DataSet"
        Me.NR4DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DnsblIpv6BindingSource
        '
        Me.DnsblIpv6BindingSource.DataMember = "dnsbl_Ipv6"
        Me.DnsblIpv6BindingSource.DataSource = Me.NR4Blacklist_IPV6
        '
        'NR4Blacklist_IPV6
        '
        Me.NR4Blacklist_IPV6.DataSetName = "NR4Blacklist_IPV6"
        Me.NR4Blacklist_IPV6.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DNSblfileipv6BindingSource
        '
        Me.DNSblfileipv6BindingSource.DataMember = "dnsblfileIPV6"
        Me.DNSblfileipv6BindingSource.DataSource = Me.DNSblFileIPV6DataSet
        '
        'DNSblFileIPV6DataSet
        '
        Me.DNSblFileIPV6DataSet.DataSetName = "DNSblFileIPV6DataSet"
        Me.DNSblFileIPV6DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DnsblTableAdapter
        '
        Me.DnsblTableAdapter.ClearBeforeFill = True
        '
        'Dnsbl_Ipv6TableAdapter
        '
        Me.Dnsbl_Ipv6TableAdapter.ClearBeforeFill = True
        '
        'DnsblfileIPV6TableAdapter
        '
        Me.DnsblfileIPV6TableAdapter.ClearBeforeFill = True
        '
        'DNSBLFileDataSource
        '
        Me.DNSBLFileDataSource.DataMember = "dnsblfile"
        Me.DNSBLFileDataSource.DataSource = Me.DNSBLFileDataSet
        '
        'DNSBLFileDataSet
        '
        Me.DNSBLFileDataSet.DataSetName = "DNSBLFileDataSet"
        Me.DNSBLFileDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'DnsblfileTableAdapter
        '
        Me.DnsblfileTableAdapter.ClearBeforeFill = True
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.LockToolbars = True
        Me.UltraToolbarsManager1.MenuAnimationStyle = CType(4, Infragistics.Win.UltraWinToolbars.MenuAnimationStyle)
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = CType(5, Infragistics.Win.UltraWinToolbars.ToolbarStyle)
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.FloatingLocation = New System.Drawing.Point(332, 133)
        UltraToolbar1.FloatingSize = New System.Drawing.Size(180, 20)
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool4})
        Appearance50.BorderColor = System.Drawing.Color.Black
        Appearance50.BorderColor2 = System.Drawing.Color.Black
        Appearance50.BorderColor3DBase = System.Drawing.Color.Black
        UltraToolbar1.Settings.Appearance = Appearance50
        UltraToolbar1.Settings.BorderStyleDocked = CType(15, Infragistics.Win.UIElementBorderStyle)
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        PopupMenuTool9.SharedProps.Caption = "&File"
        PopupMenuTool9.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool8, ButtonTool9, PopupMenuTool10, PopupMenuTool14, ButtonTool1})
        PopupMenuTool13.SharedProps.Caption = "&Help"
        PopupMenuTool13.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool17, ButtonTool19})
        ButtonTool14.SharedProps.Caption = "E&xit"
        ButtonTool15.SharedProps.Caption = "&Settings"
        ButtonTool18.SharedProps.Caption = "&About"
        PopupMenuTool11.SharedProps.Caption = "Exp&ort"
        PopupMenuTool11.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10, ButtonTool11, ButtonTool12})
        ButtonTool20.SharedProps.Caption = "&Print"
        ButtonTool4.SharedProps.Caption = "&Text File"
        ButtonTool5.SharedProps.Caption = "Excel (&CSV) File"
        ButtonTool6.SharedProps.Caption = "HTML FiLe"
        PopupMenuTool12.SharedProps.Caption = "&Print"
        PopupMenuTool12.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool3})
        ButtonTool7.SharedProps.Caption = "IPv&4 Print"
        ButtonTool13.SharedProps.Caption = "IPv&6 Print"
        ButtonTool22.SharedProps.Caption = "&Contents"
        ButtonTool16.SharedProps.Caption = "Show &Log Window"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool9, PopupMenuTool13, ButtonTool14, ButtonTool15, ButtonTool18, PopupMenuTool11, ButtonTool20, ButtonTool4, ButtonTool5, ButtonTool6, PopupMenuTool12, ButtonTool7, ButtonTool13, ButtonTool22, ButtonTool16})
        '
        'mainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(606, 564)
        Me.Controls.Add(Me.UltraTabControl1)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(622, 600)
        Me.Name = "mainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DNS Blacklist Plus"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.UltraGrid_IPV4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraChart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txTarget, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.UltraChart2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtarget2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid_IPV6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.BlackListChart1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DNSBLfileBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DnsblBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NR4DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DnsblIpv6BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NR4Blacklist_IPV6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DNSblfileipv6BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DNSblFileIPV6DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DNSBLFileDataSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DNSBLFileDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


End Class
