<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim RadialGauge1 As Infragistics.UltraGauge.Resources.RadialGauge = New Infragistics.UltraGauge.Resources.RadialGauge
        Dim BrushElementGroup1 As Infragistics.UltraGauge.Resources.BrushElementGroup = New Infragistics.UltraGauge.Resources.BrushElementGroup
        Dim SolidFillBrushElement12 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim RadialGradientBrushElement6 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Dim RadialGradientBrushElement7 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement
        Dim SolidFillBrushElement1 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim RadialGaugeScale1 As Infragistics.UltraGauge.Resources.RadialGaugeScale = New Infragistics.UltraGauge.Resources.RadialGaugeScale
        Dim NumericAxis1 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim RadialGradientBrushElement8 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement
        Dim SolidFillBrushElement2 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim SolidFillBrushElement5 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim SolidFillBrushElement4 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim RadialGaugeNeedle1 As Infragistics.UltraGauge.Resources.RadialGaugeNeedle = New Infragistics.UltraGauge.Resources.RadialGaugeNeedle
        Dim BrushElementGroup2 As Infragistics.UltraGauge.Resources.BrushElementGroup = New Infragistics.UltraGauge.Resources.BrushElementGroup
        Dim SolidFillBrushElement6 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim SolidFillBrushElement7 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim SolidFillBrushElement8 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim RadialGaugeNeedle2 As Infragistics.UltraGauge.Resources.RadialGaugeNeedle = New Infragistics.UltraGauge.Resources.RadialGaugeNeedle
        Dim RadialGradientBrushElement9 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement
        Dim SolidFillBrushElement9 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim SolidFillBrushElement10 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim SolidFillBrushElement11 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim RadialGaugeRange1 As Infragistics.UltraGauge.Resources.RadialGaugeRange = New Infragistics.UltraGauge.Resources.RadialGaugeRange
        Dim MultiStopRadialGradientBrushElement2 As Infragistics.UltraGauge.Resources.MultiStopRadialGradientBrushElement = New Infragistics.UltraGauge.Resources.MultiStopRadialGradientBrushElement
        Dim ColorStop3 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim ColorStop4 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim SolidFillBrushElement13 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim RadialGradientBrushElement10 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement
        Dim StrokeElement1 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("&File")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("&Help")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Options")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Contents")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Submit Feedback")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Options")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Contents")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Submit Feedback")
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtSNMP = New Infragistics.Win.Misc.UltraLabel
        Me.optsetipv = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.btnSet = New Infragistics.Win.Misc.UltraButton
        Me.lblStatus = New System.Windows.Forms.Label
        Me.txtIPAddress = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.btnReset = New Infragistics.Win.Misc.UltraButton
        Me.btnMonitor = New Infragistics.Win.Misc.UltraButton
        Me.zMinCPULoad = New System.Windows.Forms.Label
        Me.zMaxCPULoad = New System.Windows.Forms.Label
        Me.zCPULoad = New System.Windows.Forms.Label
        Me.zlblDeviceName = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.UltraGauge1 = New Infragistics.Win.UltraWinGauge.UltraGauge
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RestoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me._Form1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Form1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.zSnmpmgr1 = New nsoftware.IPWorksSSNMP.Snmpmgr(Me.components)
        Me.Ipinfo1 = New nsoftware.IPWorks.Ipinfo(Me.components)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.optsetipv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.txtSNMP)
        Me.UltraGroupBox1.Controls.Add(Me.optsetipv)
        Me.UltraGroupBox1.Controls.Add(Me.btnSet)
        Me.UltraGroupBox1.Controls.Add(Me.lblStatus)
        Me.UltraGroupBox1.Controls.Add(Me.txtIPAddress)
        Me.UltraGroupBox1.Controls.Add(Me.btnReset)
        Me.UltraGroupBox1.Controls.Add(Me.btnMonitor)
        Me.UltraGroupBox1.Controls.Add(Me.zMinCPULoad)
        Me.UltraGroupBox1.Controls.Add(Me.zMaxCPULoad)
        Me.UltraGroupBox1.Controls.Add(Me.zCPULoad)
        Me.UltraGroupBox1.Controls.Add(Me.zlblDeviceName)
        Me.UltraGroupBox1.Controls.Add(Me.Label7)
        Me.UltraGroupBox1.Controls.Add(Me.Label6)
        Me.UltraGroupBox1.Controls.Add(Me.Label5)
        Me.UltraGroupBox1.Controls.Add(Me.Label4)
        Me.UltraGroupBox1.Controls.Add(Me.Label3)
        Me.UltraGroupBox1.Controls.Add(Me.Label2)
        Me.UltraGroupBox1.Controls.Add(Me.UltraGauge1)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 22)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(547, 303)
        Me.UltraGroupBox1.TabIndex = 6
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'txtSNMP
        '
        Appearance11.BackColor = System.Drawing.Color.White
        Appearance11.TextHAlignAsString = "Center"
        Appearance11.TextVAlignAsString = "Middle"
        Me.txtSNMP.Appearance = Appearance11
        Me.txtSNMP.Location = New System.Drawing.Point(5, 104)
        Me.txtSNMP.Name = "txtSNMP"
        Me.txtSNMP.Size = New System.Drawing.Size(172, 21)
        Me.txtSNMP.TabIndex = 72
        Me.txtSNMP.UseAppStyling = False
        '
        'optsetipv
        '
        Me.optsetipv.BackColor = System.Drawing.Color.Transparent
        Me.optsetipv.BackColorInternal = System.Drawing.Color.Transparent
        Me.optsetipv.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rectangle
        Me.optsetipv.CheckedIndex = 0
        ValueListItem1.DataValue = "Default Item"
        ValueListItem1.DisplayText = "IPv4"
        ValueListItem2.DataValue = "ValueListItem1"
        ValueListItem2.DisplayText = "IPv6"
        ValueListItem3.DataValue = "Hostname"
        ValueListItem3.DisplayText = "Hostname"
        Me.optsetipv.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.optsetipv.Location = New System.Drawing.Point(9, 29)
        Me.optsetipv.Name = "optsetipv"
        Me.optsetipv.Size = New System.Drawing.Size(79, 56)
        Me.optsetipv.TabIndex = 50
        Me.optsetipv.Text = "IPv4"
        '
        'btnSet
        '
        Me.btnSet.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnSet.Location = New System.Drawing.Point(183, 102)
        Me.btnSet.Name = "btnSet"
        Me.btnSet.Size = New System.Drawing.Size(56, 23)
        Me.btnSet.TabIndex = 49
        Me.btnSet.Text = "Modify"
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Font = New System.Drawing.Font("Gautami", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(110, 245)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(166, 23)
        Me.lblStatus.TabIndex = 48
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtIPAddress
        '
        Appearance10.TextHAlignAsString = "Center"
        Me.txtIPAddress.Appearance = Appearance10
        Me.txtIPAddress.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtIPAddress.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Number
        Me.txtIPAddress.FormatString = "###.###.###.###"
        Me.txtIPAddress.InputMask = "<nnn>.<nnn>.<nnn>.<nnn>"
        Me.txtIPAddress.Location = New System.Drawing.Point(97, 39)
        Me.txtIPAddress.Name = "txtIPAddress"
        Me.txtIPAddress.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtIPAddress.Size = New System.Drawing.Size(157, 20)
        Me.txtIPAddress.TabIndex = 46
        Me.txtIPAddress.Text = "..."
        '
        'btnReset
        '
        Me.btnReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReset.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnReset.Location = New System.Drawing.Point(379, 274)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(75, 23)
        Me.btnReset.TabIndex = 42
        Me.btnReset.Text = "&Reset"
        '
        'btnMonitor
        '
        Me.btnMonitor.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.FontData.BoldAsString = "True"
        Me.btnMonitor.Appearance = Appearance12
        Me.btnMonitor.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnMonitor.Location = New System.Drawing.Point(460, 274)
        Me.btnMonitor.Name = "btnMonitor"
        Me.btnMonitor.Size = New System.Drawing.Size(75, 23)
        Me.btnMonitor.TabIndex = 40
        Me.btnMonitor.Text = "&Monitor"
        '
        'zMinCPULoad
        '
        Me.zMinCPULoad.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.zMinCPULoad.AutoSize = True
        Me.zMinCPULoad.BackColor = System.Drawing.Color.Transparent
        Me.zMinCPULoad.Location = New System.Drawing.Point(179, 220)
        Me.zMinCPULoad.Name = "zMinCPULoad"
        Me.zMinCPULoad.Size = New System.Drawing.Size(34, 13)
        Me.zMinCPULoad.TabIndex = 29
        Me.zMinCPULoad.Text = "---------"
        '
        'zMaxCPULoad
        '
        Me.zMaxCPULoad.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.zMaxCPULoad.AutoSize = True
        Me.zMaxCPULoad.BackColor = System.Drawing.Color.Transparent
        Me.zMaxCPULoad.Location = New System.Drawing.Point(157, 198)
        Me.zMaxCPULoad.Name = "zMaxCPULoad"
        Me.zMaxCPULoad.Size = New System.Drawing.Size(34, 13)
        Me.zMaxCPULoad.TabIndex = 28
        Me.zMaxCPULoad.Text = "---------"
        '
        'zCPULoad
        '
        Me.zCPULoad.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.zCPULoad.AutoSize = True
        Me.zCPULoad.BackColor = System.Drawing.Color.Transparent
        Me.zCPULoad.Location = New System.Drawing.Point(143, 174)
        Me.zCPULoad.Name = "zCPULoad"
        Me.zCPULoad.Size = New System.Drawing.Size(34, 13)
        Me.zCPULoad.TabIndex = 27
        Me.zCPULoad.Text = "---------"
        '
        'zlblDeviceName
        '
        Me.zlblDeviceName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.zlblDeviceName.BackColor = System.Drawing.Color.Transparent
        Me.zlblDeviceName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zlblDeviceName.Location = New System.Drawing.Point(62, 141)
        Me.zlblDeviceName.Name = "zlblDeviceName"
        Me.zlblDeviceName.Size = New System.Drawing.Size(101, 17)
        Me.zlblDeviceName.TabIndex = 26
        Me.zlblDeviceName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(94, 220)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 13)
        Me.Label7.TabIndex = 23
        Me.Label7.Text = "Min CPU Load"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(69, 198)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 13)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "MAX CPU Load"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(45, 174)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(93, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Current CPU Load"
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(22, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Device Name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(6, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(82, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "SNMP Settings:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(27, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Host Address to Monitor"
        '
        'UltraGauge1
        '
        Me.UltraGauge1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGauge1.BackColor = System.Drawing.Color.Transparent
        SolidFillBrushElement12.Color = System.Drawing.Color.FromArgb(CType(CType(182, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer))
        RadialGradientBrushElement6.CenterColor = System.Drawing.Color.Transparent
        RadialGradientBrushElement6.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement6.CenterPoint"), System.Drawing.PointF)
        RadialGradientBrushElement6.FocusScales = CType(resources.GetObject("RadialGradientBrushElement6.FocusScales"), System.Drawing.PointF)
        RadialGradientBrushElement6.SurroundColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        BrushElementGroup1.BrushElements.Add(SolidFillBrushElement12)
        BrushElementGroup1.BrushElements.Add(RadialGradientBrushElement6)
        RadialGauge1.Dial.BrushElements.Add(BrushElementGroup1)
        RadialGradientBrushElement7.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement7.CenterPoint"), System.Drawing.PointF)
        RadialGradientBrushElement7.FocusScales = CType(resources.GetObject("RadialGradientBrushElement7.FocusScales"), System.Drawing.PointF)
        RadialGradientBrushElement7.SurroundColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(245, Byte), Integer))
        RadialGauge1.Dial.StrokeElement.BrushElements.Add(RadialGradientBrushElement7)
        RadialGauge1.Dial.StrokeElement.Color = System.Drawing.Color.White
        RadialGauge1.Dial.StrokeElement.Thickness = 8
        SolidFillBrushElement1.Color = System.Drawing.Color.FromArgb(CType(CType(48, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        SolidFillBrushElement1.RelativeClipBounds = New System.Drawing.Rectangle(0, 0, 100, 50)
        SolidFillBrushElement1.RelativeClipBoundsMeasure = Infragistics.UltraGauge.Resources.Measure.Percent
        RadialGauge1.OverDial.BrushElements.Add(SolidFillBrushElement1)
        NumericAxis1.EndValue = 100
        NumericAxis1.TickmarkInterval = 10
        RadialGaugeScale1.Axes.Add(NumericAxis1)
        RadialGradientBrushElement8.CenterColor = System.Drawing.Color.DarkCyan
        RadialGradientBrushElement8.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement8.CenterPoint"), System.Drawing.PointF)
        RadialGradientBrushElement8.FocusScales = CType(resources.GetObject("RadialGradientBrushElement8.FocusScales"), System.Drawing.PointF)
        RadialGradientBrushElement8.SurroundColor = System.Drawing.Color.Transparent
        RadialGaugeScale1.BrushElements.Add(RadialGradientBrushElement8)
        RadialGaugeScale1.EndAngle = 410
        SolidFillBrushElement2.Color = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        RadialGaugeScale1.Labels.BrushElements.Add(SolidFillBrushElement2)
        RadialGaugeScale1.Labels.Extent = 65
        RadialGaugeScale1.Labels.Font = New System.Drawing.Font("Trebuchet MS", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        RadialGaugeScale1.Labels.Orientation = Infragistics.UltraGauge.Resources.RadialLabelOrientation.Horizontal
        RadialGaugeScale1.Labels.Shadow.BrushElements.Add(SolidFillBrushElement5)
        RadialGaugeScale1.Labels.Shadow.Depth = 2
        RadialGaugeScale1.Labels.SpanMaximum = 18
        SolidFillBrushElement4.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        RadialGaugeScale1.MajorTickmarks.BrushElements.Add(SolidFillBrushElement4)
        RadialGaugeScale1.MajorTickmarks.EndExtent = 88
        RadialGaugeScale1.MajorTickmarks.EndWidth = 4
        RadialGaugeScale1.MajorTickmarks.StartExtent = 80
        RadialGaugeScale1.MajorTickmarks.StartWidth = 4
        RadialGaugeScale1.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.DimGray
        SolidFillBrushElement6.Color = System.Drawing.Color.Transparent
        BrushElementGroup2.BrushElements.Add(SolidFillBrushElement6)
        RadialGaugeNeedle1.Anchor.BrushElements.Add(BrushElementGroup2)
        RadialGaugeNeedle1.Anchor.RadiusMeasure = Infragistics.UltraGauge.Resources.Measure.Percent
        SolidFillBrushElement7.Color = System.Drawing.Color.FromArgb(CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer), CType(CType(165, Byte), Integer))
        RadialGaugeNeedle1.BrushElements.Add(SolidFillBrushElement7)
        RadialGaugeNeedle1.EndExtent = 55
        RadialGaugeNeedle1.MidExtent = 0
        RadialGaugeNeedle1.MidWidth = 5
        RadialGaugeNeedle1.Precision = 0
        RadialGaugeNeedle1.StartExtent = -20
        RadialGaugeNeedle1.StartWidth = 0
        SolidFillBrushElement8.Color = System.Drawing.Color.Black
        RadialGaugeNeedle1.StrokeElement.BrushElements.Add(SolidFillBrushElement8)
        RadialGaugeNeedle1.StrokeElement.Thickness = 0
        RadialGaugeNeedle1.Value = 20
        RadialGaugeNeedle1.WidthMeasure = Infragistics.UltraGauge.Resources.Measure.Percent
        RadialGradientBrushElement9.CenterColor = System.Drawing.Color.Transparent
        RadialGradientBrushElement9.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement9.CenterPoint"), System.Drawing.PointF)
        RadialGradientBrushElement9.FocusScales = CType(resources.GetObject("RadialGradientBrushElement9.FocusScales"), System.Drawing.PointF)
        RadialGradientBrushElement9.SurroundColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        RadialGaugeNeedle2.Anchor.BrushElements.Add(RadialGradientBrushElement9)
        RadialGaugeNeedle2.Anchor.Radius = 6
        RadialGaugeNeedle2.Anchor.RadiusMeasure = Infragistics.UltraGauge.Resources.Measure.Percent
        RadialGaugeNeedle2.Anchor.StrokeElement.Thickness = 2
        SolidFillBrushElement9.Color = System.Drawing.Color.White
        RadialGaugeNeedle2.BrushElements.Add(SolidFillBrushElement9)
        RadialGaugeNeedle2.EndExtent = 73
        RadialGaugeNeedle2.MidExtent = 0
        RadialGaugeNeedle2.MidWidth = 8
        RadialGaugeNeedle2.Precision = 0
        RadialGaugeNeedle2.StartExtent = -30
        RadialGaugeNeedle2.StartWidth = 0
        SolidFillBrushElement10.Color = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        RadialGaugeNeedle2.StrokeElement.BrushElements.Add(SolidFillBrushElement10)
        RadialGaugeNeedle2.Value = 0
        RadialGaugeNeedle2.WidthMeasure = Infragistics.UltraGauge.Resources.Measure.Percent
        RadialGaugeScale1.Markers.Add(RadialGaugeNeedle1)
        RadialGaugeScale1.Markers.Add(RadialGaugeNeedle2)
        SolidFillBrushElement11.Color = System.Drawing.Color.SteelBlue
        RadialGaugeScale1.MinorTickmarks.BrushElements.Add(SolidFillBrushElement11)
        RadialGaugeScale1.MinorTickmarks.EndExtent = 85
        RadialGaugeScale1.MinorTickmarks.Frequency = 0.2
        RadialGaugeScale1.MinorTickmarks.StartExtent = 80
        RadialGaugeScale1.MinorTickmarks.StartWidth = 0
        MultiStopRadialGradientBrushElement2.CenterPoint = CType(resources.GetObject("MultiStopRadialGradientBrushElement2.CenterPoint"), System.Drawing.PointF)
        ColorStop3.Color = System.Drawing.Color.CadetBlue
        ColorStop4.Color = System.Drawing.Color.Red
        ColorStop4.Stop = 1.0!
        MultiStopRadialGradientBrushElement2.ColorStops.Add(ColorStop3)
        MultiStopRadialGradientBrushElement2.ColorStops.Add(ColorStop4)
        MultiStopRadialGradientBrushElement2.FocusScales = CType(resources.GetObject("MultiStopRadialGradientBrushElement2.FocusScales"), System.Drawing.PointF)
        RadialGaugeRange1.BrushElements.Add(MultiStopRadialGradientBrushElement2)
        RadialGaugeRange1.EndValue = 100
        RadialGaugeRange1.InnerExtentEnd = 30
        RadialGaugeRange1.InnerExtentStart = 45
        RadialGaugeRange1.OuterExtent = 50
        RadialGaugeRange1.Shadow.Angle = 100
        SolidFillBrushElement13.Color = System.Drawing.Color.White
        RadialGaugeRange1.Shadow.BrushElements.Add(SolidFillBrushElement13)
        RadialGaugeRange1.Shadow.Depth = 2
        RadialGaugeRange1.StartValue = 0
        RadialGaugeScale1.Ranges.Add(RadialGaugeRange1)
        RadialGaugeScale1.Shadow.Angle = 50
        RadialGradientBrushElement10.CenterColor = System.Drawing.Color.Transparent
        RadialGradientBrushElement10.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement10.CenterPoint"), System.Drawing.PointF)
        RadialGradientBrushElement10.FocusScales = CType(resources.GetObject("RadialGradientBrushElement10.FocusScales"), System.Drawing.PointF)
        RadialGradientBrushElement10.SurroundColor = System.Drawing.Color.Transparent
        RadialGaugeScale1.Shadow.BrushElements.Add(RadialGradientBrushElement10)
        RadialGaugeScale1.Shadow.Depth = 0
        RadialGaugeScale1.StartAngle = 130
        StrokeElement1.Thickness = 0
        RadialGaugeScale1.StrokeElement = StrokeElement1
        RadialGauge1.Scales.Add(RadialGaugeScale1)
        Me.UltraGauge1.Gauges.Add(RadialGauge1)
        Me.UltraGauge1.Location = New System.Drawing.Point(244, 6)
        Me.UltraGauge1.Name = "UltraGauge1"
        Me.UltraGauge1.Size = New System.Drawing.Size(309, 262)
        Me.UltraGauge1.TabIndex = 32
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "CPU Single-Gauge for Cisco - 0%"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RestoreToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(114, 48)
        '
        'RestoreToolStripMenuItem
        '
        Me.RestoreToolStripMenuItem.Name = "RestoreToolStripMenuItem"
        Me.RestoreToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.RestoreToolStripMenuItem.Text = "Re&store"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        '_Form1_Toolbars_Dock_Area_Top
        '
        Me._Form1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Form1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Form1_Toolbars_Dock_Area_Top.Name = "_Form1_Toolbars_Dock_Area_Top"
        Me._Form1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(547, 22)
        Me._Form1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.LockToolbars = True
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        PopupMenuTool3.SharedProps.Caption = "PopupMenuTool1"
        PopupMenuTool4.SharedProps.Caption = "PopupMenuTool1"
        PopupMenuTool5.SharedProps.Caption = "&File"
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool5})
        PopupMenuTool6.SharedProps.Caption = "&Help"
        PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool4, ButtonTool8})
        ButtonTool3.SharedProps.Caption = "&Options"
        ButtonTool6.SharedProps.Caption = "E&xit"
        ButtonTool7.SharedProps.Caption = "&About"
        ButtonTool9.SharedProps.Caption = "&Contents"
        ButtonTool10.SharedProps.Caption = "&Submit Feedback"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool3, PopupMenuTool4, PopupMenuTool5, PopupMenuTool6, ButtonTool3, ButtonTool6, ButtonTool7, ButtonTool9, ButtonTool10})
        '
        '_Form1_Toolbars_Dock_Area_Bottom
        '
        Me._Form1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Form1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 325)
        Me._Form1_Toolbars_Dock_Area_Bottom.Name = "_Form1_Toolbars_Dock_Area_Bottom"
        Me._Form1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(547, 0)
        Me._Form1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Form1_Toolbars_Dock_Area_Left
        '
        Me._Form1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Form1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 22)
        Me._Form1_Toolbars_Dock_Area_Left.Name = "_Form1_Toolbars_Dock_Area_Left"
        Me._Form1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 303)
        Me._Form1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Form1_Toolbars_Dock_Area_Right
        '
        Me._Form1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Form1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(547, 22)
        Me._Form1_Toolbars_Dock_Area_Right.Name = "_Form1_Toolbars_Dock_Area_Right"
        Me._Form1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 303)
        Me._Form1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Timer1
        '
        Me.Timer1.Interval = 2000
        '
        'zSnmpmgr1
        '
        Me.zSnmpmgr1.About = "IP*Works! S/SNMP V8 [Build 3203]"
        '
        'Ipinfo1
        '
        Me.Ipinfo1.About = "IP*Works! V8 [Build 3203]"
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(547, 325)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CPU Single-Gauge for Cisco"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.optsetipv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents txtIPAddress As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents btnReset As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnMonitor As Infragistics.Win.Misc.UltraButton
    Friend WithEvents zMinCPULoad As System.Windows.Forms.Label
    Friend WithEvents zMaxCPULoad As System.Windows.Forms.Label
    Friend WithEvents zCPULoad As System.Windows.Forms.Label
    Friend WithEvents zlblDeviceName As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Private WithEvents UltraGauge1 As Infragistics.Win.UltraWinGauge.UltraGauge
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RestoreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Form1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents btnSet As Infragistics.Win.Misc.UltraButton
    Friend WithEvents optsetipv As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents txtSNMP As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents zSnmpmgr1 As nsoftware.IPWorksSSNMP.Snmpmgr
    Friend WithEvents Ipinfo1 As nsoftware.IPWorks.Ipinfo
End Class
