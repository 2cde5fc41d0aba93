<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Server Name")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Server URL")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraDataColumn1 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Server Name")
        Dim UltraDataColumn2 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Server URL")
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LinearGauge1 As Infragistics.UltraGauge.Resources.LinearGauge = New Infragistics.UltraGauge.Resources.LinearGauge
        Dim LinearGauge1_MultiStopLinearGradientBrushElement1 As Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement = New Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement
        Dim LinearGauge1_ColorStop1 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim LinearGauge1_ColorStop2 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim LinearGauge1_ColorStop3 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim LinearGauge1Scale1 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim LinearGauge1Scale1_SimpleGradientBrushElement1 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
        Dim LinearGauge1Scale1_LinearGaugeRange1 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange
        Dim LinearGauge1Scale1_LinearGaugeRange1_SolidFillBrushElement1 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGauge1Scale2 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim LinearGauge1Scale2_Axis1 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim LinearGauge1Scale2_SolidFillBrushElement1 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGauge1Scale3 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim LinearGauge1Scale3_Axis1 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim LinearGauge1Scale3_LinearGaugeRange1 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange
        Dim LinearGauge1Scale3_LinearGaugeRange1_SimpleGradientBrushElement1 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
        Dim LinearGauge1Scale3_LinearGaugeRange1_StrokeElement1 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim LinearGauge1Scale3_LinearGaugeRange1_SolidFillBrushElement1 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGauge1Scale3_StrokeElement1 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim LinearGauge1Scale4 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim LinearGauge1Scale4_Axis1 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim LinearGauge1Scale4_SolidFillBrushElement1 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGauge1Scale5 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim LinearGauge1Scale5_Axis1 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim LinearGauge1Scale5_SimpleGradientBrushElement1 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
        Dim LinearGauge1Scale5_SolidFillBrushElement1 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGauge1Scale5_SolidFillBrushElement2 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGauge1Scale5_LinearGaugeNeedle1 As Infragistics.UltraGauge.Resources.LinearGaugeNeedle = New Infragistics.UltraGauge.Resources.LinearGaugeNeedle
        Dim LinearGauge1Scale5_LinearGaugeNeedle1_RadialGradientBrushElement1 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings))
        Dim LinearGauge1Scale5_LinearGaugeNeedle1_SolidFillBrushElement1 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGauge1Scale5_LinearGaugeNeedle1_StrokeElement1 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim LinearGauge1_StrokeElement1 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim LinearGauge1_SolidFillBrushElement1 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Server Name")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Server URL")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraDataColumn9 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Server Name")
        Dim UltraDataColumn10 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Server URL")
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnEdit_IPv4 = New Infragistics.Win.Misc.UltraButton
        Me.btnAdd = New Infragistics.Win.Misc.UltraButton
        Me.btnInvert = New Infragistics.Win.Misc.UltraButton
        Me.btnCheckNone = New Infragistics.Win.Misc.UltraButton
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.btnCheckAll = New Infragistics.Win.Misc.UltraButton
        Me.btnCancel = New Infragistics.Win.Misc.UltraButton
        Me.btnOK3 = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtSNMPTimeout = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.ScrollSNMPTimeout = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.GaugeSNMPTimeout = New Infragistics.Win.UltraWinGauge.UltraGauge
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnEdit_IPv6 = New Infragistics.Win.Misc.UltraButton
        Me.btninvert_ipv6 = New Infragistics.Win.Misc.UltraButton
        Me.btnuncheckall_ipv6 = New Infragistics.Win.Misc.UltraButton
        Me.UltraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraDataSource2 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.btnchechall_ipv6 = New Infragistics.Win.Misc.UltraButton
        Me.Btncancel6 = New Infragistics.Win.Misc.UltraButton
        Me.btnadd_ipv6 = New Infragistics.Win.Misc.UltraButton
        Me.btnok6 = New Infragistics.Win.Misc.UltraButton
        Me.BLSettingsIPV6DataSet = New BlackList.BLSettingsIPV6DataSet
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.BlackListSettingsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.BlackListSettingsTableAdapter = New BlackList.NR4DataSet1TableAdapters.BlackListSettingsTableAdapter
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txtSNMPTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScrollSNMPTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLSettingsIPV6DataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.UltraTabSharedControlsPage1.SuspendLayout()
        CType(Me.BlackListSettingsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.btnEdit_IPv4)
        Me.UltraTabPageControl1.Controls.Add(Me.btnAdd)
        Me.UltraTabPageControl1.Controls.Add(Me.btnInvert)
        Me.UltraTabPageControl1.Controls.Add(Me.btnCheckNone)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGrid1)
        Me.UltraTabPageControl1.Controls.Add(Me.btnCheckAll)
        Me.UltraTabPageControl1.Controls.Add(Me.btnCancel)
        Me.UltraTabPageControl1.Controls.Add(Me.btnOK3)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 22)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(550, 353)
        '
        'btnEdit_IPv4
        '
        Me.btnEdit_IPv4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEdit_IPv4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.btnEdit_IPv4.Location = New System.Drawing.Point(327, 325)
        Me.btnEdit_IPv4.Name = "btnEdit_IPv4"
        Me.btnEdit_IPv4.Size = New System.Drawing.Size(89, 25)
        Me.btnEdit_IPv4.TabIndex = 7
        Me.btnEdit_IPv4.Text = "&Edit Selected"
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.btnAdd.Location = New System.Drawing.Point(245, 325)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(76, 25)
        Me.btnAdd.TabIndex = 3
        Me.btnAdd.Text = "&Add"
        '
        'btnInvert
        '
        Me.btnInvert.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInvert.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.btnInvert.Location = New System.Drawing.Point(167, 325)
        Me.btnInvert.Name = "btnInvert"
        Me.btnInvert.Size = New System.Drawing.Size(76, 25)
        Me.btnInvert.TabIndex = 6
        Me.btnInvert.Text = "Invert"
        '
        'btnCheckNone
        '
        Me.btnCheckNone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCheckNone.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.btnCheckNone.Location = New System.Drawing.Point(89, 325)
        Me.btnCheckNone.Name = "btnCheckNone"
        Me.btnCheckNone.Size = New System.Drawing.Size(76, 25)
        Me.btnCheckNone.TabIndex = 5
        Me.btnCheckNone.Text = "UnCheck All"
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid1.DataMember = "Band 0"
        Me.UltraGrid1.DataSource = Me.UltraDataSource1
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance22
        Me.UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridColumn1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2})
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance23.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance23.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance23
        Appearance24.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance24
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance25.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance25.BackColor2 = System.Drawing.SystemColors.Control
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance25.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance25
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance26
        Appearance27.BackColor = System.Drawing.SystemColors.Highlight
        Appearance27.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance27
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance28
        Appearance29.BorderColor = System.Drawing.Color.Silver
        Appearance29.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance29
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance30.BackColor = System.Drawing.SystemColors.Control
        Appearance30.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance30.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance30.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance30
        Appearance31.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance31
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance32
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance33.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance33
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(11, 88)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(531, 231)
        Me.UltraGrid1.TabIndex = 0
        Me.UltraGrid1.Text = "UltraGrid1"
        '
        'UltraDataSource1
        '
        Me.UltraDataSource1.Band.Columns.AddRange(New Object() {UltraDataColumn1, UltraDataColumn2})
        '
        'btnCheckAll
        '
        Me.btnCheckAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCheckAll.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.btnCheckAll.Location = New System.Drawing.Point(11, 325)
        Me.btnCheckAll.Name = "btnCheckAll"
        Me.btnCheckAll.Size = New System.Drawing.Size(76, 25)
        Me.btnCheckAll.TabIndex = 4
        Me.btnCheckAll.Text = "Check All"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.btnCancel.Location = New System.Drawing.Point(481, 325)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(56, 25)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK3
        '
        Me.btnOK3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.btnOK3.Location = New System.Drawing.Point(422, 325)
        Me.btnOK3.Name = "btnOK3"
        Me.btnOK3.Size = New System.Drawing.Size(56, 25)
        Me.btnOK3.TabIndex = 1
        Me.btnOK3.Text = "&OK"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.txtSNMPTimeout)
        Me.UltraGroupBox1.Controls.Add(Me.ScrollSNMPTimeout)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel12)
        Me.UltraGroupBox1.Controls.Add(Me.GaugeSNMPTimeout)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(550, 87)
        Me.UltraGroupBox1.TabIndex = 37
        Me.UltraGroupBox1.Text = "Request Timeout"
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'txtSNMPTimeout
        '
        Appearance62.BackColor = System.Drawing.Color.Transparent
        Appearance62.TextHAlignAsString = "Center"
        Me.txtSNMPTimeout.Appearance = Appearance62
        Me.txtSNMPTimeout.BackColor = System.Drawing.Color.Transparent
        Me.txtSNMPTimeout.Location = New System.Drawing.Point(185, 61)
        Me.txtSNMPTimeout.Name = "txtSNMPTimeout"
        Me.txtSNMPTimeout.Size = New System.Drawing.Size(39, 21)
        Me.txtSNMPTimeout.TabIndex = 34
        Me.txtSNMPTimeout.Text = "1000"
        '
        'ScrollSNMPTimeout
        '
        Me.ScrollSNMPTimeout.Location = New System.Drawing.Point(167, 61)
        Me.ScrollSNMPTimeout.Name = "ScrollSNMPTimeout"
        Me.ScrollSNMPTimeout.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.ScrollSNMPTimeout.ScrollBarInfo.Enabled = True
        Me.ScrollSNMPTimeout.ScrollBarInfo.SetFocusOnClick = True
        Me.ScrollSNMPTimeout.ScrollBarInfo.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2003
        Me.ScrollSNMPTimeout.Size = New System.Drawing.Size(74, 21)
        Me.ScrollSNMPTimeout.TabIndex = 35
        '
        'UltraLabel12
        '
        Appearance51.BackColor = System.Drawing.Color.Transparent
        Appearance51.TextHAlignAsString = "Center"
        Me.UltraLabel12.Appearance = Appearance51
        Me.UltraLabel12.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.UltraLabel12.Location = New System.Drawing.Point(242, 61)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(141, 21)
        Me.UltraLabel12.TabIndex = 33
        Me.UltraLabel12.Text = "Seconds"
        '
        'GaugeSNMPTimeout
        '
        Me.GaugeSNMPTimeout.BackColor = System.Drawing.Color.Transparent
        LinearGauge1_MultiStopLinearGradientBrushElement1.Angle = 90.0!
        LinearGauge1_ColorStop1.Color = System.Drawing.Color.Black
        LinearGauge1_ColorStop2.Color = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        LinearGauge1_ColorStop2.Stop = 0.6791444!
        LinearGauge1_ColorStop3.Color = System.Drawing.Color.White
        LinearGauge1_ColorStop3.Stop = 1.0!
        LinearGauge1_MultiStopLinearGradientBrushElement1.ColorStops.Add(LinearGauge1_ColorStop1)
        LinearGauge1_MultiStopLinearGradientBrushElement1.ColorStops.Add(LinearGauge1_ColorStop2)
        LinearGauge1_MultiStopLinearGradientBrushElement1.ColorStops.Add(LinearGauge1_ColorStop3)
        LinearGauge1.BrushElements.Add(LinearGauge1_MultiStopLinearGradientBrushElement1)
        LinearGauge1.CornerExtent = 10
        LinearGauge1.Margin = New Infragistics.UltraGauge.Resources.Margin(2, 10, 2, 10, Infragistics.UltraGauge.Resources.Measure.Pixels)
        LinearGauge1Scale1_SimpleGradientBrushElement1.EndColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        LinearGauge1Scale1_SimpleGradientBrushElement1.StartColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        LinearGauge1Scale1.BrushElements.Add(LinearGauge1Scale1_SimpleGradientBrushElement1)
        LinearGauge1Scale1.EndExtent = 98
        LinearGauge1Scale1.InnerExtent = 50
        LinearGauge1Scale1.OuterExtent = 95
        LinearGauge1Scale1_LinearGaugeRange1_SolidFillBrushElement1.Color = System.Drawing.Color.White
        LinearGauge1Scale1_LinearGaugeRange1.BrushElements.Add(LinearGauge1Scale1_LinearGaugeRange1_SolidFillBrushElement1)
        LinearGauge1Scale1_LinearGaugeRange1.EndValue = 100
        LinearGauge1Scale1_LinearGaugeRange1.OuterExtent = 80
        LinearGauge1Scale1_LinearGaugeRange1.StartValue = 0
        LinearGauge1Scale1.Ranges.Add(LinearGauge1Scale1_LinearGaugeRange1)
        LinearGauge1Scale1.StartExtent = 2
        LinearGauge1Scale2_Axis1.EndValue = 100
        LinearGauge1Scale2_Axis1.TickmarkInterval = 6
        LinearGauge1Scale2.Axes.Add(LinearGauge1Scale2_Axis1)
        LinearGauge1Scale2.EndExtent = 90
        LinearGauge1Scale2_SolidFillBrushElement1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        LinearGauge1Scale2.MajorTickmarks.BrushElements.Add(LinearGauge1Scale2_SolidFillBrushElement1)
        LinearGauge1Scale2.MajorTickmarks.EndExtent = 27
        LinearGauge1Scale2.MajorTickmarks.StartExtent = 22
        LinearGauge1Scale2.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Black
        LinearGauge1Scale2.MajorTickmarks.StrokeElement.Thickness = 2
        LinearGauge1Scale2.StartExtent = 10
        LinearGauge1Scale3_Axis1.TickmarkInterval = 12
        LinearGauge1Scale3.Axes.Add(LinearGauge1Scale3_Axis1)
        LinearGauge1Scale3.EndExtent = 90
        LinearGauge1Scale3.MajorTickmarks.EndExtent = 28
        LinearGauge1Scale3.MajorTickmarks.StartExtent = 20
        LinearGauge1Scale3.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Gray
        LinearGauge1Scale3_LinearGaugeRange1_SimpleGradientBrushElement1.EndColor = System.Drawing.Color.Gainsboro
        LinearGauge1Scale3_LinearGaugeRange1_SimpleGradientBrushElement1.StartColor = System.Drawing.Color.LightGray
        LinearGauge1Scale3_LinearGaugeRange1.BrushElements.Add(LinearGauge1Scale3_LinearGaugeRange1_SimpleGradientBrushElement1)
        LinearGauge1Scale3_LinearGaugeRange1.EndValue = 100
        LinearGauge1Scale3_LinearGaugeRange1.InnerExtent = 20
        LinearGauge1Scale3_LinearGaugeRange1.OuterExtent = 30
        LinearGauge1Scale3_LinearGaugeRange1.StartValue = 0
        LinearGauge1Scale3_LinearGaugeRange1_SolidFillBrushElement1.Color = System.Drawing.Color.Gray
        LinearGauge1Scale3_LinearGaugeRange1_StrokeElement1.BrushElements.Add(LinearGauge1Scale3_LinearGaugeRange1_SolidFillBrushElement1)
        LinearGauge1Scale3_LinearGaugeRange1.StrokeElement = LinearGauge1Scale3_LinearGaugeRange1_StrokeElement1
        LinearGauge1Scale3.Ranges.Add(LinearGauge1Scale3_LinearGaugeRange1)
        LinearGauge1Scale3.StartExtent = 10
        LinearGauge1Scale3_StrokeElement1.Color = System.Drawing.Color.Transparent
        LinearGauge1Scale3.StrokeElement = LinearGauge1Scale3_StrokeElement1
        LinearGauge1Scale4_Axis1.EndValue = 100
        LinearGauge1Scale4_Axis1.TickmarkInterval = 25
        LinearGauge1Scale4.Axes.Add(LinearGauge1Scale4_Axis1)
        LinearGauge1Scale4.EndExtent = 90
        LinearGauge1Scale4_SolidFillBrushElement1.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(22, Byte), Integer))
        LinearGauge1Scale4.MajorTickmarks.BrushElements.Add(LinearGauge1Scale4_SolidFillBrushElement1)
        LinearGauge1Scale4.MajorTickmarks.EndExtent = 38
        LinearGauge1Scale4.MajorTickmarks.StartExtent = 20
        LinearGauge1Scale4.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        LinearGauge1Scale4.StartExtent = 10
        LinearGauge1Scale5_Axis1.EndValue = 255
        LinearGauge1Scale5_Axis1.TickmarkInterval = 85
        LinearGauge1Scale5.Axes.Add(LinearGauge1Scale5_Axis1)
        LinearGauge1Scale5.EndExtent = 90
        LinearGauge1Scale5_SimpleGradientBrushElement1.EndColor = System.Drawing.Color.DimGray
        LinearGauge1Scale5_SimpleGradientBrushElement1.GradientStyle = Infragistics.UltraGauge.Resources.Gradient.GammaCorrected
        LinearGauge1Scale5_SimpleGradientBrushElement1.StartColor = System.Drawing.Color.Black
        LinearGauge1Scale5.Labels.BrushElements.Add(LinearGauge1Scale5_SimpleGradientBrushElement1)
        LinearGauge1Scale5.Labels.Extent = 67
        LinearGauge1Scale5.Labels.Font = New System.Drawing.Font("Arial Black", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        LinearGauge1Scale5.Labels.Shadow.BrushElements.Add(LinearGauge1Scale5_SolidFillBrushElement1)
        LinearGauge1Scale5.Labels.Shadow.Depth = 2
        LinearGauge1Scale5.Labels.ZPosition = Infragistics.UltraGauge.Resources.LinearTickmarkZPosition.AboveMarkers
        LinearGauge1Scale5_SolidFillBrushElement2.Color = System.Drawing.Color.White
        LinearGauge1Scale5.MajorTickmarks.BrushElements.Add(LinearGauge1Scale5_SolidFillBrushElement2)
        LinearGauge1Scale5.MajorTickmarks.EndExtent = 40
        LinearGauge1Scale5.MajorTickmarks.EndWidth = 2
        LinearGauge1Scale5.MajorTickmarks.StartExtent = 20
        LinearGauge1Scale5.MajorTickmarks.StartWidth = 2
        LinearGauge1Scale5.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.DimGray
        LinearGauge1Scale5_LinearGaugeNeedle1_RadialGradientBrushElement1.CenterColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer))
        LinearGauge1Scale5_LinearGaugeNeedle1_RadialGradientBrushElement1.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement1.CenterPoint"), System.Drawing.PointF)
        LinearGauge1Scale5_LinearGaugeNeedle1_RadialGradientBrushElement1.FocusScales = CType(resources.GetObject("RadialGradientBrushElement1.FocusScales"), System.Drawing.PointF)
        LinearGauge1Scale5_LinearGaugeNeedle1_RadialGradientBrushElement1.SurroundColor = System.Drawing.Color.FromArgb(CType(CType(86, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(176, Byte), Integer))
        LinearGauge1Scale5_LinearGaugeNeedle1.BrushElements.Add(LinearGauge1Scale5_LinearGaugeNeedle1_RadialGradientBrushElement1)
        LinearGauge1Scale5_LinearGaugeNeedle1.EndExtent = 40
        LinearGauge1Scale5_LinearGaugeNeedle1.MidExtent = 14
        LinearGauge1Scale5_LinearGaugeNeedle1.MidWidth = 15
        LinearGauge1Scale5_LinearGaugeNeedle1.Precision = 0
        LinearGauge1Scale5_LinearGaugeNeedle1.Shadow.Angle = 28
        LinearGauge1Scale5_LinearGaugeNeedle1_SolidFillBrushElement1.Color = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
        LinearGauge1Scale5_LinearGaugeNeedle1.Shadow.BrushElements.Add(LinearGauge1Scale5_LinearGaugeNeedle1_SolidFillBrushElement1)
        LinearGauge1Scale5_LinearGaugeNeedle1.Shadow.Depth = 2
        LinearGauge1Scale5_LinearGaugeNeedle1_StrokeElement1.Thickness = 0
        LinearGauge1Scale5_LinearGaugeNeedle1.Shadow.StrokeElement = LinearGauge1Scale5_LinearGaugeNeedle1_StrokeElement1
        LinearGauge1Scale5_LinearGaugeNeedle1.StartExtent = 15
        LinearGauge1Scale5_LinearGaugeNeedle1.StartWidth = 14
        LinearGauge1Scale5_LinearGaugeNeedle1.StrokeElement.Color = System.Drawing.Color.Transparent
        LinearGauge1Scale5_LinearGaugeNeedle1.StrokeElement.Thickness = 0
        LinearGauge1Scale5_LinearGaugeNeedle1.Value = 65
        LinearGauge1Scale5.Markers.Add(LinearGauge1Scale5_LinearGaugeNeedle1)
        LinearGauge1Scale5.MinorTickmarks.EndExtent = 75
        LinearGauge1Scale5.MinorTickmarks.Frequency = 0.2
        LinearGauge1Scale5.MinorTickmarks.StartExtent = 65
        LinearGauge1Scale5.MinorTickmarks.StrokeElement.Color = System.Drawing.Color.Transparent
        LinearGauge1Scale5.StartExtent = 10
        LinearGauge1.Scales.Add(LinearGauge1Scale1)
        LinearGauge1.Scales.Add(LinearGauge1Scale2)
        LinearGauge1.Scales.Add(LinearGauge1Scale3)
        LinearGauge1.Scales.Add(LinearGauge1Scale4)
        LinearGauge1.Scales.Add(LinearGauge1Scale5)
        LinearGauge1_SolidFillBrushElement1.Color = System.Drawing.Color.Silver
        LinearGauge1_StrokeElement1.BrushElements.Add(LinearGauge1_SolidFillBrushElement1)
        LinearGauge1.StrokeElement = LinearGauge1_StrokeElement1
        Me.GaugeSNMPTimeout.Gauges.Add(LinearGauge1)
        Me.GaugeSNMPTimeout.Location = New System.Drawing.Point(164, 19)
        Me.GaugeSNMPTimeout.Name = "GaugeSNMPTimeout"
        Me.GaugeSNMPTimeout.Size = New System.Drawing.Size(220, 50)
        Me.GaugeSNMPTimeout.TabIndex = 36
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.btnEdit_IPv6)
        Me.UltraTabPageControl2.Controls.Add(Me.btninvert_ipv6)
        Me.UltraTabPageControl2.Controls.Add(Me.btnuncheckall_ipv6)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGrid2)
        Me.UltraTabPageControl2.Controls.Add(Me.btnchechall_ipv6)
        Me.UltraTabPageControl2.Controls.Add(Me.Btncancel6)
        Me.UltraTabPageControl2.Controls.Add(Me.btnadd_ipv6)
        Me.UltraTabPageControl2.Controls.Add(Me.btnok6)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(550, 353)
        '
        'btnEdit_IPv6
        '
        Me.btnEdit_IPv6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEdit_IPv6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.btnEdit_IPv6.Location = New System.Drawing.Point(327, 325)
        Me.btnEdit_IPv6.Name = "btnEdit_IPv6"
        Me.btnEdit_IPv6.Size = New System.Drawing.Size(89, 25)
        Me.btnEdit_IPv6.TabIndex = 14
        Me.btnEdit_IPv6.Text = "&Edit Selected"
        '
        'btninvert_ipv6
        '
        Me.btninvert_ipv6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btninvert_ipv6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.btninvert_ipv6.Location = New System.Drawing.Point(167, 325)
        Me.btninvert_ipv6.Name = "btninvert_ipv6"
        Me.btninvert_ipv6.Size = New System.Drawing.Size(76, 25)
        Me.btninvert_ipv6.TabIndex = 13
        Me.btninvert_ipv6.Text = "Invert"
        '
        'btnuncheckall_ipv6
        '
        Me.btnuncheckall_ipv6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnuncheckall_ipv6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.btnuncheckall_ipv6.Location = New System.Drawing.Point(89, 325)
        Me.btnuncheckall_ipv6.Name = "btnuncheckall_ipv6"
        Me.btnuncheckall_ipv6.Size = New System.Drawing.Size(76, 25)
        Me.btnuncheckall_ipv6.TabIndex = 12
        Me.btnuncheckall_ipv6.Text = "UnCheck All"
        '
        'UltraGrid2
        '
        Me.UltraGrid2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid2.DataMember = "Band 0"
        Me.UltraGrid2.DataSource = Me.UltraDataSource2
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid2.DisplayLayout.Appearance = Appearance2
        Me.UltraGrid2.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridColumn3.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn3.Header.VisiblePosition = 0
        UltraGridColumn4.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn4.Header.VisiblePosition = 1
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn3, UltraGridColumn4})
        Me.UltraGrid2.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.UltraGrid2.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid2.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid2.DisplayLayout.GroupByBox.Appearance = Appearance3
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid2.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance4
        Me.UltraGrid2.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance5.BackColor2 = System.Drawing.SystemColors.Control
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid2.DisplayLayout.GroupByBox.PromptAppearance = Appearance5
        Me.UltraGrid2.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid2.DisplayLayout.MaxRowScrollRegions = 1
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraGrid2.DisplayLayout.Override.ActiveCellAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.SystemColors.Highlight
        Appearance7.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid2.DisplayLayout.Override.ActiveRowAppearance = Appearance7
        Me.UltraGrid2.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid2.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid2.DisplayLayout.Override.CardAreaAppearance = Appearance8
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid2.DisplayLayout.Override.CellAppearance = Appearance9
        Me.UltraGrid2.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid2.DisplayLayout.Override.CellPadding = 0
        Appearance10.BackColor = System.Drawing.SystemColors.Control
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid2.DisplayLayout.Override.GroupByRowAppearance = Appearance10
        Appearance11.TextHAlignAsString = "Left"
        Me.UltraGrid2.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.UltraGrid2.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid2.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.UltraGrid2.DisplayLayout.Override.RowAppearance = Appearance12
        Me.UltraGrid2.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid2.DisplayLayout.Override.TemplateAddRowAppearance = Appearance13
        Me.UltraGrid2.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid2.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid2.Location = New System.Drawing.Point(11, 88)
        Me.UltraGrid2.Name = "UltraGrid2"
        Me.UltraGrid2.Size = New System.Drawing.Size(531, 231)
        Me.UltraGrid2.TabIndex = 7
        Me.UltraGrid2.Text = "UltraGrid2"
        '
        'UltraDataSource2
        '
        Me.UltraDataSource2.Band.Columns.AddRange(New Object() {UltraDataColumn9, UltraDataColumn10})
        '
        'btnchechall_ipv6
        '
        Me.btnchechall_ipv6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnchechall_ipv6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.btnchechall_ipv6.Location = New System.Drawing.Point(11, 325)
        Me.btnchechall_ipv6.Name = "btnchechall_ipv6"
        Me.btnchechall_ipv6.Size = New System.Drawing.Size(76, 25)
        Me.btnchechall_ipv6.TabIndex = 11
        Me.btnchechall_ipv6.Text = "Check All"
        '
        'Btncancel6
        '
        Me.Btncancel6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Btncancel6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.Btncancel6.Location = New System.Drawing.Point(481, 325)
        Me.Btncancel6.Name = "Btncancel6"
        Me.Btncancel6.Size = New System.Drawing.Size(56, 25)
        Me.Btncancel6.TabIndex = 9
        Me.Btncancel6.Text = "&Cancel"
        '
        'btnadd_ipv6
        '
        Me.btnadd_ipv6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnadd_ipv6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.btnadd_ipv6.Location = New System.Drawing.Point(245, 325)
        Me.btnadd_ipv6.Name = "btnadd_ipv6"
        Me.btnadd_ipv6.Size = New System.Drawing.Size(76, 25)
        Me.btnadd_ipv6.TabIndex = 10
        Me.btnadd_ipv6.Text = "&Add"
        '
        'btnok6
        '
        Me.btnok6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnok6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.btnok6.Location = New System.Drawing.Point(422, 325)
        Me.btnok6.Name = "btnok6"
        Me.btnok6.Size = New System.Drawing.Size(56, 25)
        Me.btnok6.TabIndex = 8
        Me.btnok6.Text = "&OK"
        '
        'BLSettingsIPV6DataSet
        '
        Me.BLSettingsIPV6DataSet.DataSetName = "BLSettingsIPV6DataSet"
        Me.BLSettingsIPV6DataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.UltraGroupBox1})
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(552, 376)
        Me.UltraTabControl1.TabIndex = 5
        UltraTab2.FixedWidth = 220
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "IPv4"
        UltraTab3.FixedWidth = 220
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Text = "IPv6"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2, UltraTab3})
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(550, 353)
        '
        'BlackListSettingsTableAdapter
        '
        Me.BlackListSettingsTableAdapter.ClearBeforeFill = True
        '
        'Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(552, 376)
        Me.Controls.Add(Me.UltraTabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "BlackList Server Settings"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.txtSNMPTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScrollSNMPTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLSettingsIPV6DataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.UltraTabSharedControlsPage1.ResumeLayout(False)
        CType(Me.BlackListSettingsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents BlackListSettingsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents BlackListSettingsTableAdapter As BlackList.NR4DataSet1TableAdapters.BlackListSettingsTableAdapter
    Friend WithEvents btnOK3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnAdd As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnInvert As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnCheckNone As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnCheckAll As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btninvert_ipv6 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnuncheckall_ipv6 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGrid2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnchechall_ipv6 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Btncancel6 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnadd_ipv6 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnok6 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents BLSettingsIPV6DataSet As BlackList.BLSettingsIPV6DataSet
    Friend WithEvents btnEdit_IPv4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnEdit_IPv6 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtSNMPTimeout As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ScrollSNMPTimeout As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Private WithEvents GaugeSNMPTimeout As Infragistics.Win.UltraWinGauge.UltraGauge
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents UltraDataSource2 As Infragistics.Win.UltraWinDataSource.UltraDataSource
End Class
