<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tracesettings1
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
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ColorStop1 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim ColorStop2 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim ColorStop3 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim Gauge3 As Infragistics.UltraGauge.Resources.LinearGauge = New Infragistics.UltraGauge.Resources.LinearGauge
        Dim MultiStopLinearGradientBrushElement4 As Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement = New Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement
        Dim LinearGaugeScale3 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim SimpleGradientBrushElement11 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
        Dim LinearGaugeRange48 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange
        Dim SolidFillBrushElement9 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeScale4 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis8 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim SolidFillBrushElement17 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim SolidFillBrushElement16 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeScale1 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis7 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim LinearGaugeRange49 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange
        Dim SimpleGradientBrushElement12 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
        Dim SolidFillBrushElement21 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim StrokeElement3 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim SolidFillBrushElement11 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim StrokeElement4 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim LinearGaugeScale5 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis9 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim SolidFillBrushElement18 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeScale2 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis10 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim SimpleGradientBrushElement13 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
        Dim SolidFillBrushElement22 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim SolidFillBrushElement23 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeNeedle1 As Infragistics.UltraGauge.Resources.LinearGaugeNeedle = New Infragistics.UltraGauge.Resources.LinearGaugeNeedle
        Dim RadialGradientBrushElement1 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tracesettings1))
        Dim SolidFillBrushElement24 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim StrokeElement1 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim StrokeElement2 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim SolidFillBrushElement19 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Gauge4 As Infragistics.UltraGauge.Resources.LinearGauge = New Infragistics.UltraGauge.Resources.LinearGauge
        Dim MultiStopLinearGradientBrushElement8 As Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement = New Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement
        Dim ColorStop4 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim ColorStop5 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim ColorStop6 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim LinearGaugeScale6 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim SimpleGradientBrushElement17 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
        Dim LinearGaugeRange52 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange
        Dim SolidFillBrushElement29 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeScale7 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis12 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim SolidFillBrushElement20 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeScale8 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis13 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim LinearGaugeRange53 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange
        Dim SimpleGradientBrushElement18 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
        Dim StrokeElement5 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim SolidFillBrushElement28 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim StrokeElement6 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim LinearGaugeScale9 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis14 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim SolidFillBrushElement30 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeScale10 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis15 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim SimpleGradientBrushElement19 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
        Dim SolidFillBrushElement31 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim SolidFillBrushElement32 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeNeedle2 As Infragistics.UltraGauge.Resources.LinearGaugeNeedle = New Infragistics.UltraGauge.Resources.LinearGaugeNeedle
        Dim RadialGradientBrushElement2 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement
        Dim SolidFillBrushElement33 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim StrokeElement7 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim StrokeElement8 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim SolidFillBrushElement34 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.chkcontin_onoff = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chksnmp_onoff = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txttimeout = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.timeoutScroll = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
        Me.lbltimeout = New Infragistics.Win.Misc.UltraLabel
        Me.timeoutGauge = New Infragistics.Win.UltraWinGauge.UltraGauge
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtdelay = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.delayScroll = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.delayGauge = New Infragistics.Win.UltraWinGauge.UltraGauge
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lsthide = New Infragistics.Win.UltraWinListView.UltraListView
        Me.lstvisible = New Infragistics.Win.UltraWinListView.UltraListView
        Me.btndown = New Infragistics.Win.Misc.UltraButton
        Me.btnmoveup = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.btnHideall = New Infragistics.Win.Misc.UltraButton
        Me.btnshowall = New Infragistics.Win.Misc.UltraButton
        Me.btnHide = New Infragistics.Win.Misc.UltraButton
        Me.btnshow = New Infragistics.Win.Misc.UltraButton
        Me.btnok = New Infragistics.Win.Misc.UltraButton
        Me.btncancel = New Infragistics.Win.Misc.UltraButton
        Me.chkDefault = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.Dns1 = New nsoftware.IPWorks.Dns(Me.components)
        Me.Ipinfo3 = New nsoftware.IPWorks.Ipinfo(Me.components)
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.txttimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.timeoutScroll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.txtdelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.delayScroll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.lsthide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstvisible, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraButton1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl1.Controls.Add(Me.chkcontin_onoff)
        Me.UltraTabPageControl1.Controls.Add(Me.chksnmp_onoff)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox3)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 22)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(500, 284)
        '
        'UltraButton1
        '
        Me.UltraButton1.Location = New System.Drawing.Point(293, 255)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(196, 23)
        Me.UltraButton1.TabIndex = 62
        Me.UltraButton1.Text = "Manage SNMP Credential Settings"
        '
        'UltraLabel7
        '
        Me.UltraLabel7.Location = New System.Drawing.Point(38, 183)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(164, 14)
        Me.UltraLabel7.TabIndex = 61
        Me.UltraLabel7.Text = "Performance Settings:"
        '
        'chkcontin_onoff
        '
        Appearance12.TextHAlignAsString = "Left"
        Me.chkcontin_onoff.Appearance = Appearance12
        Me.chkcontin_onoff.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.chkcontin_onoff.Location = New System.Drawing.Point(55, 203)
        Me.chkcontin_onoff.Name = "chkcontin_onoff"
        Me.chkcontin_onoff.Size = New System.Drawing.Size(385, 20)
        Me.chkcontin_onoff.TabIndex = 60
        Me.chkcontin_onoff.Text = "Continuous Trace  (Disabling this feature may improve performance)"
        '
        'chksnmp_onoff
        '
        Appearance1.TextHAlignAsString = "Left"
        Me.chksnmp_onoff.Appearance = Appearance1
        Me.chksnmp_onoff.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.chksnmp_onoff.Location = New System.Drawing.Point(55, 229)
        Me.chksnmp_onoff.Name = "chksnmp_onoff"
        Me.chksnmp_onoff.Size = New System.Drawing.Size(385, 20)
        Me.chksnmp_onoff.TabIndex = 59
        Me.chksnmp_onoff.Text = "SNMP  (Enabling this feature will display additional details)"
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangle
        Me.UltraGroupBox3.Controls.Add(Me.txttimeout)
        Me.UltraGroupBox3.Controls.Add(Me.timeoutScroll)
        Me.UltraGroupBox3.Controls.Add(Me.lbltimeout)
        Me.UltraGroupBox3.Controls.Add(Me.timeoutGauge)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(20, 93)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(458, 84)
        Me.UltraGroupBox3.TabIndex = 58
        Me.UltraGroupBox3.Text = "Packet Timeout"
        Me.UltraGroupBox3.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'txttimeout
        '
        Me.txttimeout.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.TextHAlignAsString = "Center"
        Me.txttimeout.Appearance = Appearance2
        Me.txttimeout.BackColor = System.Drawing.Color.Transparent
        Me.txttimeout.Location = New System.Drawing.Point(56, 55)
        Me.txttimeout.Name = "txttimeout"
        Me.txttimeout.Size = New System.Drawing.Size(39, 21)
        Me.txttimeout.TabIndex = 51
        Me.txttimeout.Text = "2"
        '
        'timeoutScroll
        '
        Me.timeoutScroll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.timeoutScroll.Location = New System.Drawing.Point(38, 55)
        Me.timeoutScroll.Name = "timeoutScroll"
        Me.timeoutScroll.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.timeoutScroll.ScrollBarInfo.Enabled = True
        Me.timeoutScroll.ScrollBarInfo.SetFocusOnClick = True
        Me.timeoutScroll.ScrollBarInfo.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.WindowsVista
        Me.timeoutScroll.Size = New System.Drawing.Size(74, 21)
        Me.timeoutScroll.TabIndex = 50
        '
        'lbltimeout
        '
        Me.lbltimeout.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.TextHAlignAsString = "Center"
        Me.lbltimeout.Appearance = Appearance3
        Me.lbltimeout.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Dashed
        Me.lbltimeout.Location = New System.Drawing.Point(113, 55)
        Me.lbltimeout.Name = "lbltimeout"
        Me.lbltimeout.Size = New System.Drawing.Size(309, 21)
        Me.lbltimeout.TabIndex = 52
        Me.lbltimeout.Text = "Seconds"
        '
        'timeoutGauge
        '
        Me.timeoutGauge.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.timeoutGauge.BackColor = System.Drawing.Color.Transparent
        MultiStopLinearGradientBrushElement4.Angle = 90
        ColorStop1.Color = System.Drawing.Color.Black
        ColorStop2.Color = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        ColorStop2.Stop = 0.6791444!
        ColorStop3.Color = System.Drawing.Color.White
        ColorStop3.Stop = 1
        MultiStopLinearGradientBrushElement4.ColorStops.Add(ColorStop1)
        MultiStopLinearGradientBrushElement4.ColorStops.Add(ColorStop2)
        MultiStopLinearGradientBrushElement4.ColorStops.Add(ColorStop3)
        Gauge3.BrushElements.Add(MultiStopLinearGradientBrushElement4)
        Gauge3.CornerExtent = 10
        Gauge3.Margin = New Infragistics.UltraGauge.Resources.Margin(2.0!, 10.0!, 2.0!, 10.0!, Infragistics.UltraGauge.Resources.Measure.Percent)
        SimpleGradientBrushElement11.EndColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        SimpleGradientBrushElement11.StartColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        LinearGaugeScale3.BrushElements.Add(SimpleGradientBrushElement11)
        LinearGaugeScale3.EndExtent = 98.0!
        LinearGaugeScale3.InnerExtent = 50.0!
        LinearGaugeScale3.OuterExtent = 95.0!
        SolidFillBrushElement9.Color = System.Drawing.Color.White
        LinearGaugeRange48.BrushElements.Add(SolidFillBrushElement9)
        LinearGaugeRange48.EndValue = CType(100, Double)
        LinearGaugeRange48.OuterExtent = 80.0!
        LinearGaugeRange48.StartValue = CType(0, Double)
        LinearGaugeScale3.Ranges.Add(LinearGaugeRange48)
        LinearGaugeScale3.StartExtent = 2.0!
        NumericAxis8.EndValue = 100.0R
        NumericAxis8.TickmarkInterval = 6.0R
        LinearGaugeScale4.Axes.Add(NumericAxis8)
        LinearGaugeScale4.EndExtent = 90.0!
        SolidFillBrushElement17.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        LinearGaugeScale4.MajorTickmarks.BrushElements.Add(SolidFillBrushElement17)
        LinearGaugeScale4.MajorTickmarks.EndExtent = 27.0!
        LinearGaugeScale4.MajorTickmarks.StartExtent = 22.0!
        LinearGaugeScale4.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Black
        LinearGaugeScale4.MajorTickmarks.StrokeElement.Thickness = 2.0!
        LinearGaugeScale4.StartExtent = 10.0!
        NumericAxis7.TickmarkInterval = 12.0R
        LinearGaugeScale1.Axes.Add(NumericAxis7)
        LinearGaugeScale1.EndExtent = 90.0!
        LinearGaugeScale1.MajorTickmarks.EndExtent = 28.0!
        LinearGaugeScale1.MajorTickmarks.StartExtent = 20.0!
        LinearGaugeScale1.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Gray
        SimpleGradientBrushElement12.EndColor = System.Drawing.Color.Gainsboro
        SimpleGradientBrushElement12.StartColor = System.Drawing.Color.LightGray
        LinearGaugeRange49.BrushElements.Add(SimpleGradientBrushElement12)
        LinearGaugeRange49.EndValue = CType(100, Double)
        LinearGaugeRange49.InnerExtent = 20.0!
        LinearGaugeRange49.OuterExtent = 30.0!
        LinearGaugeRange49.StartValue = CType(0, Double)
        SolidFillBrushElement21.Color = System.Drawing.Color.Gray
        StrokeElement3.BrushElements.Add(SolidFillBrushElement21)
        LinearGaugeRange49.StrokeElement = StrokeElement3
        LinearGaugeScale1.Ranges.Add(LinearGaugeRange49)
        LinearGaugeScale1.StartExtent = 10.0!
        StrokeElement4.Color = System.Drawing.Color.Transparent
        LinearGaugeScale1.StrokeElement = StrokeElement4
        NumericAxis9.EndValue = 100.0R
        NumericAxis9.TickmarkInterval = 25.0R
        LinearGaugeScale5.Axes.Add(NumericAxis9)
        LinearGaugeScale5.EndExtent = 90.0!
        SolidFillBrushElement18.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(22, Byte), Integer))
        LinearGaugeScale5.MajorTickmarks.BrushElements.Add(SolidFillBrushElement18)
        LinearGaugeScale5.MajorTickmarks.EndExtent = 38.0!
        LinearGaugeScale5.MajorTickmarks.StartExtent = 20.0!
        LinearGaugeScale5.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        LinearGaugeScale5.StartExtent = 10.0!
        NumericAxis10.EndValue = 255.0R
        NumericAxis10.TickmarkInterval = 85.0R
        LinearGaugeScale2.Axes.Add(NumericAxis10)
        LinearGaugeScale2.EndExtent = 90.0!
        SimpleGradientBrushElement13.EndColor = System.Drawing.Color.DimGray
        SimpleGradientBrushElement13.GradientStyle = Infragistics.UltraGauge.Resources.Gradient.LeftToRight
        SimpleGradientBrushElement13.StartColor = System.Drawing.Color.Black
        LinearGaugeScale2.Labels.BrushElements.Add(SimpleGradientBrushElement13)
        LinearGaugeScale2.Labels.Extent = 67.0!
        LinearGaugeScale2.Labels.Font = New System.Drawing.Font("Arial Black", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        LinearGaugeScale2.Labels.Shadow.BrushElements.Add(SolidFillBrushElement22)
        LinearGaugeScale2.Labels.Shadow.Depth = 2
        LinearGaugeScale2.Labels.ZPosition = Infragistics.UltraGauge.Resources.LinearTickmarkZPosition.BehindScale
        SolidFillBrushElement23.Color = System.Drawing.Color.White
        LinearGaugeScale2.MajorTickmarks.BrushElements.Add(SolidFillBrushElement23)
        LinearGaugeScale2.MajorTickmarks.EndExtent = 40.0!
        LinearGaugeScale2.MajorTickmarks.EndWidth = 2
        LinearGaugeScale2.MajorTickmarks.StartExtent = 20.0!
        LinearGaugeScale2.MajorTickmarks.StartWidth = 2
        LinearGaugeScale2.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.DimGray
        RadialGradientBrushElement1.CenterColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer))
        RadialGradientBrushElement1.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement1.CenterPoint"), System.Drawing.PointF)
        RadialGradientBrushElement1.FocusScales = CType(resources.GetObject("RadialGradientBrushElement1.FocusScales"), System.Drawing.PointF)
        RadialGradientBrushElement1.SurroundColor = System.Drawing.Color.FromArgb(CType(CType(86, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(176, Byte), Integer))
        LinearGaugeNeedle1.BrushElements.Add(RadialGradientBrushElement1)
        LinearGaugeNeedle1.EndExtent = 40.0!
        LinearGaugeNeedle1.MidExtent = 14.0!
        LinearGaugeNeedle1.MidWidth = 15.0!
        LinearGaugeNeedle1.Precision = 0
        LinearGaugeNeedle1.Shadow.Angle = 28.0!
        SolidFillBrushElement24.Color = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
        LinearGaugeNeedle1.Shadow.BrushElements.Add(SolidFillBrushElement24)
        LinearGaugeNeedle1.Shadow.Depth = 2
        StrokeElement1.Thickness = 0.0!
        LinearGaugeNeedle1.Shadow.StrokeElement = StrokeElement1
        LinearGaugeNeedle1.StartExtent = 15.0!
        LinearGaugeNeedle1.StartWidth = 14.0!
        LinearGaugeNeedle1.StrokeElement.Color = System.Drawing.Color.Transparent
        LinearGaugeNeedle1.StrokeElement.Thickness = 0.0!
        LinearGaugeNeedle1.Value = 65
        LinearGaugeScale2.Markers.Add(LinearGaugeNeedle1)
        LinearGaugeScale2.MinorTickmarks.EndExtent = 75.0!
        LinearGaugeScale2.MinorTickmarks.Frequency = 0.2R
        LinearGaugeScale2.MinorTickmarks.StartExtent = 65.0!
        LinearGaugeScale2.MinorTickmarks.StrokeElement.Color = System.Drawing.Color.Transparent
        LinearGaugeScale2.StartExtent = 10.0!
        Gauge3.Scales.Add(LinearGaugeScale3)
        Gauge3.Scales.Add(LinearGaugeScale4)
        Gauge3.Scales.Add(LinearGaugeScale1)
        Gauge3.Scales.Add(LinearGaugeScale5)
        Gauge3.Scales.Add(LinearGaugeScale2)
        SolidFillBrushElement19.Color = System.Drawing.Color.Silver
        StrokeElement2.BrushElements.Add(SolidFillBrushElement19)
        Gauge3.StrokeElement = StrokeElement2
        Me.timeoutGauge.Gauges.Add(Gauge3)
        Me.timeoutGauge.Location = New System.Drawing.Point(35, 14)
        Me.timeoutGauge.Name = "timeoutGauge"
        Me.timeoutGauge.Size = New System.Drawing.Size(388, 50)
        Me.timeoutGauge.TabIndex = 49
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Me.UltraGroupBox2.Controls.Add(Me.txtdelay)
        Me.UltraGroupBox2.Controls.Add(Me.delayScroll)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox2.Controls.Add(Me.delayGauge)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(20, 3)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(458, 84)
        Me.UltraGroupBox2.TabIndex = 57
        Me.UltraGroupBox2.Text = "Inner Packet Delay"
        Me.UltraGroupBox2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'txtdelay
        '
        Me.txtdelay.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.TextHAlignAsString = "Center"
        Me.txtdelay.Appearance = Appearance5
        Me.txtdelay.BackColor = System.Drawing.Color.Transparent
        Me.txtdelay.Location = New System.Drawing.Point(56, 56)
        Me.txtdelay.Name = "txtdelay"
        Me.txtdelay.Size = New System.Drawing.Size(39, 21)
        Me.txtdelay.TabIndex = 55
        Me.txtdelay.Text = "200"
        '
        'delayScroll
        '
        Me.delayScroll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.delayScroll.Location = New System.Drawing.Point(38, 55)
        Me.delayScroll.Name = "delayScroll"
        Me.delayScroll.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.delayScroll.ScrollBarInfo.Enabled = True
        Me.delayScroll.ScrollBarInfo.SetFocusOnClick = True
        Me.delayScroll.ScrollBarInfo.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.WindowsVista
        Me.delayScroll.Size = New System.Drawing.Size(74, 21)
        Me.delayScroll.TabIndex = 54
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Appearance10.TextHAlignAsString = "Center"
        Me.UltraLabel6.Appearance = Appearance10
        Me.UltraLabel6.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Dashed
        Me.UltraLabel6.Location = New System.Drawing.Point(113, 56)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(310, 21)
        Me.UltraLabel6.TabIndex = 56
        Me.UltraLabel6.Text = "Milliseconds (Delay interval between Hops)"
        '
        'delayGauge
        '
        Me.delayGauge.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.delayGauge.BackColor = System.Drawing.Color.Transparent
        MultiStopLinearGradientBrushElement8.Angle = 90
        ColorStop4.Color = System.Drawing.Color.Black
        ColorStop5.Color = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        ColorStop5.Stop = 0.6791444!
        ColorStop6.Color = System.Drawing.Color.White
        ColorStop6.Stop = 1
        MultiStopLinearGradientBrushElement8.ColorStops.Add(ColorStop4)
        MultiStopLinearGradientBrushElement8.ColorStops.Add(ColorStop5)
        MultiStopLinearGradientBrushElement8.ColorStops.Add(ColorStop6)
        Gauge4.BrushElements.Add(MultiStopLinearGradientBrushElement8)
        Gauge4.CornerExtent = 10
        Gauge4.Margin = New Infragistics.UltraGauge.Resources.Margin(2.0!, 10.0!, 2.0!, 10.0!, Infragistics.UltraGauge.Resources.Measure.Percent)
        SimpleGradientBrushElement17.EndColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        SimpleGradientBrushElement17.StartColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        LinearGaugeScale6.BrushElements.Add(SimpleGradientBrushElement17)
        LinearGaugeScale6.EndExtent = 98.0!
        LinearGaugeScale6.InnerExtent = 50.0!
        LinearGaugeScale6.OuterExtent = 95.0!
        SolidFillBrushElement29.Color = System.Drawing.Color.White
        LinearGaugeRange52.BrushElements.Add(SolidFillBrushElement29)
        LinearGaugeRange52.EndValue = CType(100, Double)
        LinearGaugeRange52.OuterExtent = 80.0!
        LinearGaugeRange52.StartValue = CType(0, Double)
        LinearGaugeScale6.Ranges.Add(LinearGaugeRange52)
        LinearGaugeScale6.StartExtent = 2.0!
        NumericAxis12.EndValue = 100.0R
        NumericAxis12.TickmarkInterval = 6.0R
        LinearGaugeScale7.Axes.Add(NumericAxis12)
        LinearGaugeScale7.EndExtent = 90.0!
        SolidFillBrushElement20.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        LinearGaugeScale7.MajorTickmarks.BrushElements.Add(SolidFillBrushElement20)
        LinearGaugeScale7.MajorTickmarks.EndExtent = 27.0!
        LinearGaugeScale7.MajorTickmarks.StartExtent = 22.0!
        LinearGaugeScale7.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Black
        LinearGaugeScale7.MajorTickmarks.StrokeElement.Thickness = 2.0!
        LinearGaugeScale7.StartExtent = 10.0!
        NumericAxis13.TickmarkInterval = 12.0R
        LinearGaugeScale8.Axes.Add(NumericAxis13)
        LinearGaugeScale8.EndExtent = 90.0!
        LinearGaugeScale8.MajorTickmarks.EndExtent = 28.0!
        LinearGaugeScale8.MajorTickmarks.StartExtent = 20.0!
        LinearGaugeScale8.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Gray
        SimpleGradientBrushElement18.EndColor = System.Drawing.Color.Gainsboro
        SimpleGradientBrushElement18.StartColor = System.Drawing.Color.LightGray
        LinearGaugeRange53.BrushElements.Add(SimpleGradientBrushElement18)
        LinearGaugeRange53.EndValue = CType(100, Double)
        LinearGaugeRange53.InnerExtent = 20.0!
        LinearGaugeRange53.OuterExtent = 30.0!
        LinearGaugeRange53.StartValue = CType(0, Double)
        SolidFillBrushElement28.Color = System.Drawing.Color.Gray
        StrokeElement5.BrushElements.Add(SolidFillBrushElement28)
        LinearGaugeRange53.StrokeElement = StrokeElement5
        LinearGaugeScale8.Ranges.Add(LinearGaugeRange53)
        LinearGaugeScale8.StartExtent = 10.0!
        StrokeElement6.Color = System.Drawing.Color.Transparent
        LinearGaugeScale8.StrokeElement = StrokeElement6
        NumericAxis14.EndValue = 100.0R
        NumericAxis14.TickmarkInterval = 25.0R
        LinearGaugeScale9.Axes.Add(NumericAxis14)
        LinearGaugeScale9.EndExtent = 90.0!
        SolidFillBrushElement30.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(22, Byte), Integer))
        LinearGaugeScale9.MajorTickmarks.BrushElements.Add(SolidFillBrushElement30)
        LinearGaugeScale9.MajorTickmarks.EndExtent = 38.0!
        LinearGaugeScale9.MajorTickmarks.StartExtent = 20.0!
        LinearGaugeScale9.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        LinearGaugeScale9.StartExtent = 10.0!
        NumericAxis15.EndValue = 255.0R
        NumericAxis15.TickmarkInterval = 85.0R
        LinearGaugeScale10.Axes.Add(NumericAxis15)
        LinearGaugeScale10.EndExtent = 90.0!
        SimpleGradientBrushElement19.EndColor = System.Drawing.Color.DimGray
        SimpleGradientBrushElement19.GradientStyle = Infragistics.UltraGauge.Resources.Gradient.LeftToRight
        SimpleGradientBrushElement19.StartColor = System.Drawing.Color.Black
        LinearGaugeScale10.Labels.BrushElements.Add(SimpleGradientBrushElement19)
        LinearGaugeScale10.Labels.Extent = 67.0!
        LinearGaugeScale10.Labels.Font = New System.Drawing.Font("Arial Black", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        LinearGaugeScale10.Labels.Shadow.BrushElements.Add(SolidFillBrushElement31)
        LinearGaugeScale10.Labels.Shadow.Depth = 2
        LinearGaugeScale10.Labels.ZPosition = Infragistics.UltraGauge.Resources.LinearTickmarkZPosition.BehindScale
        SolidFillBrushElement32.Color = System.Drawing.Color.White
        LinearGaugeScale10.MajorTickmarks.BrushElements.Add(SolidFillBrushElement32)
        LinearGaugeScale10.MajorTickmarks.EndExtent = 40.0!
        LinearGaugeScale10.MajorTickmarks.EndWidth = 2
        LinearGaugeScale10.MajorTickmarks.StartExtent = 20.0!
        LinearGaugeScale10.MajorTickmarks.StartWidth = 2
        LinearGaugeScale10.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.DimGray
        RadialGradientBrushElement2.CenterColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer))
        RadialGradientBrushElement2.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement2.CenterPoint"), System.Drawing.PointF)
        RadialGradientBrushElement2.FocusScales = CType(resources.GetObject("RadialGradientBrushElement2.FocusScales"), System.Drawing.PointF)
        RadialGradientBrushElement2.SurroundColor = System.Drawing.Color.FromArgb(CType(CType(86, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(176, Byte), Integer))
        LinearGaugeNeedle2.BrushElements.Add(RadialGradientBrushElement2)
        LinearGaugeNeedle2.EndExtent = 40.0!
        LinearGaugeNeedle2.MidExtent = 14.0!
        LinearGaugeNeedle2.MidWidth = 15.0!
        LinearGaugeNeedle2.Precision = 0
        LinearGaugeNeedle2.Shadow.Angle = 28.0!
        SolidFillBrushElement33.Color = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
        LinearGaugeNeedle2.Shadow.BrushElements.Add(SolidFillBrushElement33)
        LinearGaugeNeedle2.Shadow.Depth = 2
        StrokeElement7.Thickness = 0.0!
        LinearGaugeNeedle2.Shadow.StrokeElement = StrokeElement7
        LinearGaugeNeedle2.StartExtent = 15.0!
        LinearGaugeNeedle2.StartWidth = 14.0!
        LinearGaugeNeedle2.StrokeElement.Color = System.Drawing.Color.Transparent
        LinearGaugeNeedle2.StrokeElement.Thickness = 0.0!
        LinearGaugeNeedle2.Value = 65
        LinearGaugeScale10.Markers.Add(LinearGaugeNeedle2)
        LinearGaugeScale10.MinorTickmarks.EndExtent = 75.0!
        LinearGaugeScale10.MinorTickmarks.Frequency = 0.2R
        LinearGaugeScale10.MinorTickmarks.StartExtent = 65.0!
        LinearGaugeScale10.MinorTickmarks.StrokeElement.Color = System.Drawing.Color.Transparent
        LinearGaugeScale10.StartExtent = 10.0!
        Gauge4.Scales.Add(LinearGaugeScale6)
        Gauge4.Scales.Add(LinearGaugeScale7)
        Gauge4.Scales.Add(LinearGaugeScale8)
        Gauge4.Scales.Add(LinearGaugeScale9)
        Gauge4.Scales.Add(LinearGaugeScale10)
        SolidFillBrushElement34.Color = System.Drawing.Color.Silver
        StrokeElement8.BrushElements.Add(SolidFillBrushElement34)
        Gauge4.StrokeElement = StrokeElement8
        Me.delayGauge.Gauges.Add(Gauge4)
        Me.delayGauge.Location = New System.Drawing.Point(35, 15)
        Me.delayGauge.Name = "delayGauge"
        Me.delayGauge.Size = New System.Drawing.Size(388, 50)
        Me.delayGauge.TabIndex = 53
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.lsthide)
        Me.UltraTabPageControl5.Controls.Add(Me.lstvisible)
        Me.UltraTabPageControl5.Controls.Add(Me.btndown)
        Me.UltraTabPageControl5.Controls.Add(Me.btnmoveup)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl5.Controls.Add(Me.btnHideall)
        Me.UltraTabPageControl5.Controls.Add(Me.btnshowall)
        Me.UltraTabPageControl5.Controls.Add(Me.btnHide)
        Me.UltraTabPageControl5.Controls.Add(Me.btnshow)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(500, 284)
        '
        'lsthide
        '
        Me.lsthide.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.lsthide.ItemSettings.HideSelection = False
        Me.lsthide.Location = New System.Drawing.Point(10, 40)
        Me.lsthide.Name = "lsthide"
        Me.lsthide.Size = New System.Drawing.Size(161, 212)
        Me.lsthide.TabIndex = 13
        Me.lsthide.Text = "UltraListView1"
        Me.lsthide.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.List
        Me.lsthide.ViewSettingsList.ImageSize = New System.Drawing.Size(0, 0)
        Me.lsthide.ViewSettingsList.MultiColumn = False
        '
        'lstvisible
        '
        Me.lstvisible.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstvisible.ItemSettings.HideSelection = False
        Me.lstvisible.Location = New System.Drawing.Point(249, 40)
        Me.lstvisible.Name = "lstvisible"
        Me.lstvisible.Size = New System.Drawing.Size(161, 212)
        Me.lstvisible.TabIndex = 12
        Me.lstvisible.Text = "UltraListView1"
        Me.lstvisible.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.List
        Me.lstvisible.ViewSettingsList.ImageSize = New System.Drawing.Size(0, 0)
        Me.lstvisible.ViewSettingsList.MultiColumn = False
        '
        'btndown
        '
        Me.btndown.Location = New System.Drawing.Point(416, 69)
        Me.btndown.Name = "btndown"
        Me.btndown.Size = New System.Drawing.Size(75, 23)
        Me.btndown.TabIndex = 9
        Me.btndown.Text = "Move Down"
        '
        'btnmoveup
        '
        Me.btnmoveup.Location = New System.Drawing.Point(416, 40)
        Me.btnmoveup.Name = "btnmoveup"
        Me.btnmoveup.Size = New System.Drawing.Size(74, 23)
        Me.btnmoveup.TabIndex = 8
        Me.btnmoveup.Text = "Move Up"
        '
        'UltraLabel2
        '
        Appearance21.TextHAlignAsString = "Center"
        Me.UltraLabel2.Appearance = Appearance21
        Me.UltraLabel2.Location = New System.Drawing.Point(249, 23)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(161, 15)
        Me.UltraLabel2.TabIndex = 7
        Me.UltraLabel2.Text = "Visible Columns:"
        '
        'UltraLabel1
        '
        Appearance19.TextHAlignAsString = "Center"
        Me.UltraLabel1.Appearance = Appearance19
        Me.UltraLabel1.Location = New System.Drawing.Point(10, 23)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(158, 15)
        Me.UltraLabel1.TabIndex = 6
        Me.UltraLabel1.Text = "Hidden Columns:"
        '
        'btnHideall
        '
        Me.btnHideall.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHideall.Location = New System.Drawing.Point(177, 168)
        Me.btnHideall.Name = "btnHideall"
        Me.btnHideall.Size = New System.Drawing.Size(66, 31)
        Me.btnHideall.TabIndex = 5
        Me.btnHideall.Text = "<< Move All"
        '
        'btnshowall
        '
        Me.btnshowall.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnshowall.Location = New System.Drawing.Point(177, 92)
        Me.btnshowall.Name = "btnshowall"
        Me.btnshowall.Size = New System.Drawing.Size(66, 32)
        Me.btnshowall.TabIndex = 4
        Me.btnshowall.Text = "Move > > All"
        '
        'btnHide
        '
        Me.btnHide.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHide.Location = New System.Drawing.Point(177, 205)
        Me.btnHide.Name = "btnHide"
        Me.btnHide.Size = New System.Drawing.Size(66, 31)
        Me.btnHide.TabIndex = 3
        Me.btnHide.Text = "<< Move Selected"
        '
        'btnshow
        '
        Me.btnshow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnshow.Location = New System.Drawing.Point(177, 54)
        Me.btnshow.Name = "btnshow"
        Me.btnshow.Size = New System.Drawing.Size(66, 32)
        Me.btnshow.TabIndex = 2
        Me.btnshow.Text = "Move >> Selected"
        '
        'btnok
        '
        Me.btnok.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnok.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnok.Location = New System.Drawing.Point(380, 6)
        Me.btnok.Name = "btnok"
        Me.btnok.Size = New System.Drawing.Size(55, 24)
        Me.btnok.TabIndex = 59
        Me.btnok.Text = "OK"
        '
        'btncancel
        '
        Me.btncancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btncancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btncancel.Location = New System.Drawing.Point(441, 6)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(55, 24)
        Me.btncancel.TabIndex = 60
        Me.btncancel.Text = "Cancel"
        '
        'chkDefault
        '
        Me.chkDefault.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDefault.BackColor = System.Drawing.Color.Transparent
        Me.chkDefault.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkDefault.Checked = True
        Me.chkDefault.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDefault.Location = New System.Drawing.Point(274, 9)
        Me.chkDefault.Name = "chkDefault"
        Me.chkDefault.Size = New System.Drawing.Size(100, 18)
        Me.chkDefault.TabIndex = 3
        Me.chkDefault.Text = "Save Settings"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(486, 275)
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(486, 275)
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(500, 284)
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(502, 307)
        Me.UltraTabControl1.TabIndex = 2
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Basic Settings"
        UltraTab2.TabPage = Me.UltraTabPageControl5
        UltraTab2.Text = "Column Settings"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.btnok)
        Me.UltraGroupBox1.Controls.Add(Me.btncancel)
        Me.UltraGroupBox1.Controls.Add(Me.chkDefault)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 304)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(502, 36)
        Me.UltraGroupBox1.TabIndex = 61
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'Dns1
        '
        Me.Dns1.About = "IP*Works! V8 [Build 3203]"
        '
        'Ipinfo3
        '
        Me.Ipinfo3.About = "IP*Works! V8 [Build 3203]"
        '
        'Tracesettings1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(502, 340)
        Me.Controls.Add(Me.UltraTabControl1)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Tracesettings1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "TraceRoute Plus Settings "
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.txttimeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.timeoutScroll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.txtdelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.delayScroll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.lsthide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstvisible, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txttimeout As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents timeoutScroll As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents lbltimeout As Infragistics.Win.Misc.UltraLabel
    Private WithEvents timeoutGauge As Infragistics.Win.UltraWinGauge.UltraGauge
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtdelay As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents delayScroll As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents delayGauge As Infragistics.Win.UltraWinGauge.UltraGauge
    Friend WithEvents chkDefault As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents btnHideall As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnshowall As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnHide As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnshow As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btndown As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnmoveup As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnok As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btncancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Dns1 As nsoftware.IPWorks.Dns
    Friend WithEvents Ipinfo3 As nsoftware.IPWorks.Ipinfo
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkcontin_onoff As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chksnmp_onoff As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lstvisible As Infragistics.Win.UltraWinListView.UltraListView
    Friend WithEvents lsthide As Infragistics.Win.UltraWinListView.UltraListView
End Class
