<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MonitorSettingsForm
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LinearGauge1 As Infragistics.UltraGauge.Resources.LinearGauge = New Infragistics.UltraGauge.Resources.LinearGauge
        Dim MultiStopLinearGradientBrushElement1 As Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement = New Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement
        Dim ColorStop1 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim ColorStop2 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim ColorStop3 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim LinearGaugeScale1 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim SimpleGradientBrushElement1 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
        Dim LinearGaugeRange1 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange
        Dim SolidFillBrushElement1 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeScale2 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis1 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim SolidFillBrushElement2 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeScale3 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis2 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim LinearGaugeRange2 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange
        Dim SimpleGradientBrushElement2 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
        Dim StrokeElement1 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim SolidFillBrushElement3 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim StrokeElement2 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim LinearGaugeScale4 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis3 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim SolidFillBrushElement4 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeScale5 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis4 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim SimpleGradientBrushElement3 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
        Dim SolidFillBrushElement5 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim SolidFillBrushElement6 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeNeedle1 As Infragistics.UltraGauge.Resources.LinearGaugeNeedle = New Infragistics.UltraGauge.Resources.LinearGaugeNeedle
        Dim RadialGradientBrushElement21 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MonitorSettingsForm))
        Dim SolidFillBrushElement7 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim StrokeElement3 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim StrokeElement4 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim SolidFillBrushElement8 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LinearGauge2 As Infragistics.UltraGauge.Resources.LinearGauge = New Infragistics.UltraGauge.Resources.LinearGauge
        Dim MultiStopLinearGradientBrushElement2 As Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement = New Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement
        Dim ColorStop4 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim ColorStop5 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim ColorStop6 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim LinearGaugeScale6 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim SimpleGradientBrushElement4 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
        Dim LinearGaugeRange3 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange
        Dim SolidFillBrushElement9 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeScale7 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis5 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim SolidFillBrushElement10 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeScale8 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis6 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim LinearGaugeRange4 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange
        Dim SimpleGradientBrushElement5 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
        Dim StrokeElement5 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim SolidFillBrushElement11 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim StrokeElement6 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim LinearGaugeScale9 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis7 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim SolidFillBrushElement12 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeScale10 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis8 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim SimpleGradientBrushElement6 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
        Dim SolidFillBrushElement13 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim SolidFillBrushElement14 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeNeedle2 As Infragistics.UltraGauge.Resources.LinearGaugeNeedle = New Infragistics.UltraGauge.Resources.LinearGaugeNeedle
        Dim RadialGradientBrushElement22 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement
        Dim SolidFillBrushElement15 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim StrokeElement7 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim StrokeElement8 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim SolidFillBrushElement16 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LinearGauge3 As Infragistics.UltraGauge.Resources.LinearGauge = New Infragistics.UltraGauge.Resources.LinearGauge
        Dim MultiStopLinearGradientBrushElement3 As Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement = New Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement
        Dim ColorStop7 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim ColorStop8 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim ColorStop9 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim LinearGaugeScale11 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim SimpleGradientBrushElement7 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
        Dim LinearGaugeRange5 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange
        Dim SolidFillBrushElement17 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeScale12 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis9 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim SolidFillBrushElement18 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeScale13 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis10 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim LinearGaugeRange6 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange
        Dim SimpleGradientBrushElement8 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
        Dim StrokeElement9 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim SolidFillBrushElement19 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim StrokeElement10 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim LinearGaugeScale14 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis11 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim SolidFillBrushElement20 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeScale15 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis12 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim SimpleGradientBrushElement9 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
        Dim SolidFillBrushElement21 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim SolidFillBrushElement22 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeNeedle3 As Infragistics.UltraGauge.Resources.LinearGaugeNeedle = New Infragistics.UltraGauge.Resources.LinearGaugeNeedle
        Dim RadialGradientBrushElement23 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement
        Dim SolidFillBrushElement23 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim StrokeElement11 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim StrokeElement12 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim SolidFillBrushElement24 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LinearGauge4 As Infragistics.UltraGauge.Resources.LinearGauge = New Infragistics.UltraGauge.Resources.LinearGauge
        Dim MultiStopLinearGradientBrushElement4 As Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement = New Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement
        Dim ColorStop10 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim ColorStop11 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim ColorStop12 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim LinearGaugeScale16 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim SimpleGradientBrushElement10 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
        Dim LinearGaugeRange7 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange
        Dim SolidFillBrushElement25 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeScale17 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis13 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim SolidFillBrushElement26 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeScale18 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis14 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim LinearGaugeRange8 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange
        Dim SimpleGradientBrushElement11 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
        Dim StrokeElement13 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim SolidFillBrushElement27 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim StrokeElement14 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim LinearGaugeScale19 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis15 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim SolidFillBrushElement28 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeScale20 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis16 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim SimpleGradientBrushElement12 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
        Dim SolidFillBrushElement29 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim SolidFillBrushElement30 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeNeedle4 As Infragistics.UltraGauge.Resources.LinearGaugeNeedle = New Infragistics.UltraGauge.Resources.LinearGaugeNeedle
        Dim RadialGradientBrushElement24 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement
        Dim SolidFillBrushElement31 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim StrokeElement15 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim StrokeElement16 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim SolidFillBrushElement32 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.chkSound = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.btnCancel = New Infragistics.Win.Misc.UltraButton
        Me.btnOK = New Infragistics.Win.Misc.UltraButton
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtMonAttempts = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.ScrollMonAttempts = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
        Me.GaugeMonitorAttempts = New Infragistics.Win.UltraWinGauge.UltraGauge
        Me.chkWarn = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chkAlert = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chkuseSNMP = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtSNMPTimeout = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.ScrollSNMPTimeout = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
        Me.GaugeSNMPTimeout = New Infragistics.Win.UltraWinGauge.UltraGauge
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtMonitorTimout = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.ScrollMonitortimeout = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
        Me.GaugeMonitorTimeout = New Infragistics.Win.UltraWinGauge.UltraGauge
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtMonFreq = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lbltimeout = New Infragistics.Win.Misc.UltraLabel
        Me.ScrollMonFreq = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
        Me.GaugeMonitorFrequency = New Infragistics.Win.UltraWinGauge.UltraGauge
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.txtMonAttempts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScrollMonAttempts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.txtSNMPTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScrollSNMPTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.txtMonitorTimout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScrollMonitortimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.txtMonFreq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScrollMonFreq, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.chkSound)
        Me.UltraGroupBox1.Controls.Add(Me.btnCancel)
        Me.UltraGroupBox1.Controls.Add(Me.btnOK)
        Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox5)
        Me.UltraGroupBox1.Controls.Add(Me.chkWarn)
        Me.UltraGroupBox1.Controls.Add(Me.chkAlert)
        Me.UltraGroupBox1.Controls.Add(Me.chkuseSNMP)
        Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox4)
        Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox3)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(528, 329)
        Me.UltraGroupBox1.TabIndex = 1
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'chkSound
        '
        Me.chkSound.BackColor = System.Drawing.Color.Transparent
        Me.chkSound.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkSound.Checked = True
        Me.chkSound.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSound.Location = New System.Drawing.Point(288, 250)
        Me.chkSound.Name = "chkSound"
        Me.chkSound.Size = New System.Drawing.Size(183, 16)
        Me.chkSound.TabIndex = 66
        Me.chkSound.Text = "Enable sound on time out"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(278, 285)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(56, 32)
        Me.btnCancel.TabIndex = 65
        Me.btnCancel.Text = "Cancel"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(197, 285)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(56, 32)
        Me.btnOK.TabIndex = 64
        Me.btnOK.Text = "OK"
        '
        'UltraGroupBox5
        '
        Me.UltraGroupBox5.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Formless
        Me.UltraGroupBox5.Controls.Add(Me.txtMonAttempts)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox5.Controls.Add(Me.ScrollMonAttempts)
        Me.UltraGroupBox5.Controls.Add(Me.GaugeMonitorAttempts)
        Me.UltraGroupBox5.Location = New System.Drawing.Point(272, 120)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(247, 102)
        Me.UltraGroupBox5.TabIndex = 61
        Me.UltraGroupBox5.Text = "Missed Heartbeats for Timeout Alert"
        Me.UltraGroupBox5.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'txtMonAttempts
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.TextHAlignAsString = "Center"
        Me.txtMonAttempts.Appearance = Appearance1
        Me.txtMonAttempts.BackColor = System.Drawing.Color.Transparent
        Me.txtMonAttempts.Location = New System.Drawing.Point(34, 62)
        Me.txtMonAttempts.Name = "txtMonAttempts"
        Me.txtMonAttempts.Size = New System.Drawing.Size(39, 21)
        Me.txtMonAttempts.TabIndex = 51
        Me.txtMonAttempts.Text = "2"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.TextHAlignAsString = "Center"
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.VisualStudio2005
        Me.UltraLabel1.Location = New System.Drawing.Point(91, 62)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(141, 21)
        Me.UltraLabel1.TabIndex = 52
        Me.UltraLabel1.Text = "Attempts"
        '
        'ScrollMonAttempts
        '
        Me.ScrollMonAttempts.Location = New System.Drawing.Point(16, 62)
        Me.ScrollMonAttempts.Name = "ScrollMonAttempts"
        Me.ScrollMonAttempts.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.ScrollMonAttempts.ScrollBarInfo.Enabled = True
        Me.ScrollMonAttempts.ScrollBarInfo.SetFocusOnClick = True
        Me.ScrollMonAttempts.ScrollBarInfo.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2003
        Me.ScrollMonAttempts.Size = New System.Drawing.Size(74, 21)
        Me.ScrollMonAttempts.TabIndex = 50
        '
        'GaugeMonitorAttempts
        '
        Me.GaugeMonitorAttempts.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GaugeMonitorAttempts.BackColor = System.Drawing.Color.Transparent
        MultiStopLinearGradientBrushElement1.Angle = 90.0!
        ColorStop1.Color = System.Drawing.Color.Black
        ColorStop2.Color = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        ColorStop2.Stop = 0.6791444!
        ColorStop3.Color = System.Drawing.Color.White
        ColorStop3.Stop = 1.0!
        MultiStopLinearGradientBrushElement1.ColorStops.Add(ColorStop1)
        MultiStopLinearGradientBrushElement1.ColorStops.Add(ColorStop2)
        MultiStopLinearGradientBrushElement1.ColorStops.Add(ColorStop3)
        LinearGauge1.BrushElements.Add(MultiStopLinearGradientBrushElement1)
        LinearGauge1.CornerExtent = 10.0R
        LinearGauge1.Margin = New Infragistics.UltraGauge.Resources.Margin(2.0R, 10.0R, 2.0R, 10.0R, Infragistics.UltraGauge.Resources.Measure.Percent)
        SimpleGradientBrushElement1.EndColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        SimpleGradientBrushElement1.StartColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        LinearGaugeScale1.BrushElements.Add(SimpleGradientBrushElement1)
        LinearGaugeScale1.EndExtent = 98.0R
        LinearGaugeScale1.InnerExtent = 50.0R
        LinearGaugeScale1.OuterExtent = 95.0R
        SolidFillBrushElement1.Color = System.Drawing.Color.White
        LinearGaugeRange1.BrushElements.Add(SolidFillBrushElement1)
        LinearGaugeRange1.EndValue = 100
        LinearGaugeRange1.OuterExtent = 80.0R
        LinearGaugeRange1.StartValue = 0
        LinearGaugeScale1.Ranges.Add(LinearGaugeRange1)
        LinearGaugeScale1.StartExtent = 2.0R
        NumericAxis1.EndValue = 100.0R
        NumericAxis1.TickmarkInterval = 6.0R
        LinearGaugeScale2.Axes.Add(NumericAxis1)
        LinearGaugeScale2.EndExtent = 90.0R
        SolidFillBrushElement2.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        LinearGaugeScale2.MajorTickmarks.BrushElements.Add(SolidFillBrushElement2)
        LinearGaugeScale2.MajorTickmarks.EndExtent = 27.0R
        LinearGaugeScale2.MajorTickmarks.StartExtent = 22.0R
        LinearGaugeScale2.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Black
        LinearGaugeScale2.MajorTickmarks.StrokeElement.Thickness = 2.0R
        LinearGaugeScale2.StartExtent = 10.0R
        NumericAxis2.TickmarkInterval = 12.0R
        LinearGaugeScale3.Axes.Add(NumericAxis2)
        LinearGaugeScale3.EndExtent = 90.0R
        LinearGaugeScale3.MajorTickmarks.EndExtent = 28.0R
        LinearGaugeScale3.MajorTickmarks.StartExtent = 20.0R
        LinearGaugeScale3.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Gray
        SimpleGradientBrushElement2.EndColor = System.Drawing.Color.Gainsboro
        SimpleGradientBrushElement2.StartColor = System.Drawing.Color.LightGray
        LinearGaugeRange2.BrushElements.Add(SimpleGradientBrushElement2)
        LinearGaugeRange2.EndValue = 100
        LinearGaugeRange2.InnerExtent = 20.0R
        LinearGaugeRange2.OuterExtent = 30.0R
        LinearGaugeRange2.StartValue = 0
        SolidFillBrushElement3.Color = System.Drawing.Color.Gray
        StrokeElement1.BrushElements.Add(SolidFillBrushElement3)
        LinearGaugeRange2.StrokeElement = StrokeElement1
        LinearGaugeScale3.Ranges.Add(LinearGaugeRange2)
        LinearGaugeScale3.StartExtent = 10.0R
        StrokeElement2.Color = System.Drawing.Color.Transparent
        LinearGaugeScale3.StrokeElement = StrokeElement2
        NumericAxis3.EndValue = 100.0R
        NumericAxis3.TickmarkInterval = 25.0R
        LinearGaugeScale4.Axes.Add(NumericAxis3)
        LinearGaugeScale4.EndExtent = 90.0R
        SolidFillBrushElement4.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(22, Byte), Integer))
        LinearGaugeScale4.MajorTickmarks.BrushElements.Add(SolidFillBrushElement4)
        LinearGaugeScale4.MajorTickmarks.EndExtent = 38.0R
        LinearGaugeScale4.MajorTickmarks.StartExtent = 20.0R
        LinearGaugeScale4.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        LinearGaugeScale4.StartExtent = 10.0R
        NumericAxis4.EndValue = 255.0R
        NumericAxis4.TickmarkInterval = 85.0R
        LinearGaugeScale5.Axes.Add(NumericAxis4)
        LinearGaugeScale5.EndExtent = 90.0R
        SimpleGradientBrushElement3.EndColor = System.Drawing.Color.DimGray
        SimpleGradientBrushElement3.GradientStyle = Infragistics.UltraGauge.Resources.Gradient.BackwardDiagonal
        SimpleGradientBrushElement3.StartColor = System.Drawing.Color.Black
        LinearGaugeScale5.Labels.BrushElements.Add(SimpleGradientBrushElement3)
        LinearGaugeScale5.Labels.Extent = 67.0R
        LinearGaugeScale5.Labels.Font = New System.Drawing.Font("Arial Black", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        LinearGaugeScale5.Labels.Shadow.BrushElements.Add(SolidFillBrushElement5)
        LinearGaugeScale5.Labels.Shadow.Depth = 2
        LinearGaugeScale5.Labels.ZPosition = Infragistics.UltraGauge.Resources.LinearTickmarkZPosition.InFront
        SolidFillBrushElement6.Color = System.Drawing.Color.White
        LinearGaugeScale5.MajorTickmarks.BrushElements.Add(SolidFillBrushElement6)
        LinearGaugeScale5.MajorTickmarks.EndExtent = 40.0R
        LinearGaugeScale5.MajorTickmarks.EndWidth = 2
        LinearGaugeScale5.MajorTickmarks.StartExtent = 20.0R
        LinearGaugeScale5.MajorTickmarks.StartWidth = 2
        LinearGaugeScale5.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.DimGray
        RadialGradientBrushElement21.CenterColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer))
        RadialGradientBrushElement21.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement21.CenterPoint"), System.Drawing.PointF)
        RadialGradientBrushElement21.FocusScales = CType(resources.GetObject("RadialGradientBrushElement21.FocusScales"), System.Drawing.PointF)
        RadialGradientBrushElement21.SurroundColor = System.Drawing.Color.FromArgb(CType(CType(86, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(176, Byte), Integer))
        LinearGaugeNeedle1.BrushElements.Add(RadialGradientBrushElement21)
        LinearGaugeNeedle1.EndExtent = 40.0R
        LinearGaugeNeedle1.MidExtent = 14.0R
        LinearGaugeNeedle1.MidWidth = 15.0R
        LinearGaugeNeedle1.Precision = 0
        LinearGaugeNeedle1.Shadow.Angle = 28.0R
        SolidFillBrushElement7.Color = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
        LinearGaugeNeedle1.Shadow.BrushElements.Add(SolidFillBrushElement7)
        LinearGaugeNeedle1.Shadow.Depth = 2
        StrokeElement3.Thickness = 0.0R
        LinearGaugeNeedle1.Shadow.StrokeElement = StrokeElement3
        LinearGaugeNeedle1.StartExtent = 15.0R
        LinearGaugeNeedle1.StartWidth = 14.0R
        LinearGaugeNeedle1.StrokeElement.Color = System.Drawing.Color.Transparent
        LinearGaugeNeedle1.StrokeElement.Thickness = 0.0R
        LinearGaugeNeedle1.Value = 65
        LinearGaugeScale5.Markers.Add(LinearGaugeNeedle1)
        LinearGaugeScale5.MinorTickmarks.EndExtent = 75.0R
        LinearGaugeScale5.MinorTickmarks.Frequency = 0.2R
        LinearGaugeScale5.MinorTickmarks.StartExtent = 65.0R
        LinearGaugeScale5.MinorTickmarks.StrokeElement.Color = System.Drawing.Color.Transparent
        LinearGaugeScale5.StartExtent = 10.0R
        LinearGauge1.Scales.Add(LinearGaugeScale1)
        LinearGauge1.Scales.Add(LinearGaugeScale2)
        LinearGauge1.Scales.Add(LinearGaugeScale3)
        LinearGauge1.Scales.Add(LinearGaugeScale4)
        LinearGauge1.Scales.Add(LinearGaugeScale5)
        SolidFillBrushElement8.Color = System.Drawing.Color.Silver
        StrokeElement4.BrushElements.Add(SolidFillBrushElement8)
        LinearGauge1.StrokeElement = StrokeElement4
        Me.GaugeMonitorAttempts.Gauges.Add(LinearGauge1)
        Me.GaugeMonitorAttempts.Location = New System.Drawing.Point(13, 20)
        Me.GaugeMonitorAttempts.Name = "GaugeMonitorAttempts"
        Me.GaugeMonitorAttempts.Size = New System.Drawing.Size(220, 50)
        Me.GaugeMonitorAttempts.TabIndex = 53
        '
        'chkWarn
        '
        Me.chkWarn.BackColor = System.Drawing.Color.Transparent
        Me.chkWarn.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkWarn.Checked = True
        Me.chkWarn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWarn.Location = New System.Drawing.Point(22, 228)
        Me.chkWarn.Name = "chkWarn"
        Me.chkWarn.Size = New System.Drawing.Size(191, 16)
        Me.chkWarn.TabIndex = 63
        Me.chkWarn.Text = "Warn if device misses heartbeat"
        '
        'chkAlert
        '
        Me.chkAlert.BackColor = System.Drawing.Color.Transparent
        Me.chkAlert.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkAlert.Checked = True
        Me.chkAlert.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAlert.Location = New System.Drawing.Point(288, 228)
        Me.chkAlert.Name = "chkAlert"
        Me.chkAlert.Size = New System.Drawing.Size(165, 16)
        Me.chkAlert.TabIndex = 62
        Me.chkAlert.Text = "Alert if device times out"
        '
        'chkuseSNMP
        '
        Me.chkuseSNMP.BackColor = System.Drawing.Color.Transparent
        Me.chkuseSNMP.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkuseSNMP.Location = New System.Drawing.Point(22, 250)
        Me.chkuseSNMP.Name = "chkuseSNMP"
        Me.chkuseSNMP.Size = New System.Drawing.Size(191, 16)
        Me.chkuseSNMP.TabIndex = 61
        Me.chkuseSNMP.Text = "Verify SNMP (not required)"
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Formless
        Me.UltraGroupBox4.Controls.Add(Me.txtSNMPTimeout)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel9)
        Me.UltraGroupBox4.Controls.Add(Me.ScrollSNMPTimeout)
        Me.UltraGroupBox4.Controls.Add(Me.GaugeSNMPTimeout)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(272, 12)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(247, 102)
        Me.UltraGroupBox4.TabIndex = 60
        Me.UltraGroupBox4.Text = "SNMP Timeout"
        Me.UltraGroupBox4.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'txtSNMPTimeout
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.TextHAlignAsString = "Center"
        Me.txtSNMPTimeout.Appearance = Appearance3
        Me.txtSNMPTimeout.BackColor = System.Drawing.Color.Transparent
        Me.txtSNMPTimeout.Location = New System.Drawing.Point(34, 62)
        Me.txtSNMPTimeout.Name = "txtSNMPTimeout"
        Me.txtSNMPTimeout.Size = New System.Drawing.Size(39, 21)
        Me.txtSNMPTimeout.TabIndex = 51
        Me.txtSNMPTimeout.Text = "2"
        '
        'UltraLabel9
        '
        Me.UltraLabel9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.TextHAlignAsString = "Center"
        Me.UltraLabel9.Appearance = Appearance4
        Me.UltraLabel9.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.VisualStudio2005
        Me.UltraLabel9.Location = New System.Drawing.Point(91, 62)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(141, 21)
        Me.UltraLabel9.TabIndex = 52
        Me.UltraLabel9.Text = "Seconds"
        '
        'ScrollSNMPTimeout
        '
        Me.ScrollSNMPTimeout.Location = New System.Drawing.Point(16, 62)
        Me.ScrollSNMPTimeout.Name = "ScrollSNMPTimeout"
        Me.ScrollSNMPTimeout.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.ScrollSNMPTimeout.ScrollBarInfo.Enabled = True
        Me.ScrollSNMPTimeout.ScrollBarInfo.SetFocusOnClick = True
        Me.ScrollSNMPTimeout.ScrollBarInfo.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2003
        Me.ScrollSNMPTimeout.Size = New System.Drawing.Size(74, 21)
        Me.ScrollSNMPTimeout.TabIndex = 50
        '
        'GaugeSNMPTimeout
        '
        Me.GaugeSNMPTimeout.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GaugeSNMPTimeout.BackColor = System.Drawing.Color.Transparent
        MultiStopLinearGradientBrushElement2.Angle = 90.0!
        ColorStop4.Color = System.Drawing.Color.Black
        ColorStop5.Color = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        ColorStop5.Stop = 0.6791444!
        ColorStop6.Color = System.Drawing.Color.White
        ColorStop6.Stop = 1.0!
        MultiStopLinearGradientBrushElement2.ColorStops.Add(ColorStop4)
        MultiStopLinearGradientBrushElement2.ColorStops.Add(ColorStop5)
        MultiStopLinearGradientBrushElement2.ColorStops.Add(ColorStop6)
        LinearGauge2.BrushElements.Add(MultiStopLinearGradientBrushElement2)
        LinearGauge2.CornerExtent = 10.0R
        LinearGauge2.Margin = New Infragistics.UltraGauge.Resources.Margin(2.0R, 10.0R, 2.0R, 10.0R, Infragistics.UltraGauge.Resources.Measure.Percent)
        SimpleGradientBrushElement4.EndColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        SimpleGradientBrushElement4.StartColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        LinearGaugeScale6.BrushElements.Add(SimpleGradientBrushElement4)
        LinearGaugeScale6.EndExtent = 98.0R
        LinearGaugeScale6.InnerExtent = 50.0R
        LinearGaugeScale6.OuterExtent = 95.0R
        SolidFillBrushElement9.Color = System.Drawing.Color.White
        LinearGaugeRange3.BrushElements.Add(SolidFillBrushElement9)
        LinearGaugeRange3.EndValue = 100
        LinearGaugeRange3.OuterExtent = 80.0R
        LinearGaugeRange3.StartValue = 0
        LinearGaugeScale6.Ranges.Add(LinearGaugeRange3)
        LinearGaugeScale6.StartExtent = 2.0R
        NumericAxis5.EndValue = 100.0R
        NumericAxis5.TickmarkInterval = 6.0R
        LinearGaugeScale7.Axes.Add(NumericAxis5)
        LinearGaugeScale7.EndExtent = 90.0R
        SolidFillBrushElement10.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        LinearGaugeScale7.MajorTickmarks.BrushElements.Add(SolidFillBrushElement10)
        LinearGaugeScale7.MajorTickmarks.EndExtent = 27.0R
        LinearGaugeScale7.MajorTickmarks.StartExtent = 22.0R
        LinearGaugeScale7.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Black
        LinearGaugeScale7.MajorTickmarks.StrokeElement.Thickness = 2.0R
        LinearGaugeScale7.StartExtent = 10.0R
        NumericAxis6.TickmarkInterval = 12.0R
        LinearGaugeScale8.Axes.Add(NumericAxis6)
        LinearGaugeScale8.EndExtent = 90.0R
        LinearGaugeScale8.MajorTickmarks.EndExtent = 28.0R
        LinearGaugeScale8.MajorTickmarks.StartExtent = 20.0R
        LinearGaugeScale8.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Gray
        SimpleGradientBrushElement5.EndColor = System.Drawing.Color.Gainsboro
        SimpleGradientBrushElement5.StartColor = System.Drawing.Color.LightGray
        LinearGaugeRange4.BrushElements.Add(SimpleGradientBrushElement5)
        LinearGaugeRange4.EndValue = 100
        LinearGaugeRange4.InnerExtent = 20.0R
        LinearGaugeRange4.OuterExtent = 30.0R
        LinearGaugeRange4.StartValue = 0
        SolidFillBrushElement11.Color = System.Drawing.Color.Gray
        StrokeElement5.BrushElements.Add(SolidFillBrushElement11)
        LinearGaugeRange4.StrokeElement = StrokeElement5
        LinearGaugeScale8.Ranges.Add(LinearGaugeRange4)
        LinearGaugeScale8.StartExtent = 10.0R
        StrokeElement6.Color = System.Drawing.Color.Transparent
        LinearGaugeScale8.StrokeElement = StrokeElement6
        NumericAxis7.EndValue = 100.0R
        NumericAxis7.TickmarkInterval = 25.0R
        LinearGaugeScale9.Axes.Add(NumericAxis7)
        LinearGaugeScale9.EndExtent = 90.0R
        SolidFillBrushElement12.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(22, Byte), Integer))
        LinearGaugeScale9.MajorTickmarks.BrushElements.Add(SolidFillBrushElement12)
        LinearGaugeScale9.MajorTickmarks.EndExtent = 38.0R
        LinearGaugeScale9.MajorTickmarks.StartExtent = 20.0R
        LinearGaugeScale9.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        LinearGaugeScale9.StartExtent = 10.0R
        NumericAxis8.EndValue = 255.0R
        NumericAxis8.TickmarkInterval = 85.0R
        LinearGaugeScale10.Axes.Add(NumericAxis8)
        LinearGaugeScale10.EndExtent = 90.0R
        SimpleGradientBrushElement6.EndColor = System.Drawing.Color.DimGray
        SimpleGradientBrushElement6.GradientStyle = Infragistics.UltraGauge.Resources.Gradient.BackwardDiagonal
        SimpleGradientBrushElement6.StartColor = System.Drawing.Color.Black
        LinearGaugeScale10.Labels.BrushElements.Add(SimpleGradientBrushElement6)
        LinearGaugeScale10.Labels.Extent = 67.0R
        LinearGaugeScale10.Labels.Font = New System.Drawing.Font("Arial Black", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        LinearGaugeScale10.Labels.Shadow.BrushElements.Add(SolidFillBrushElement13)
        LinearGaugeScale10.Labels.Shadow.Depth = 2
        LinearGaugeScale10.Labels.ZPosition = Infragistics.UltraGauge.Resources.LinearTickmarkZPosition.InFront
        SolidFillBrushElement14.Color = System.Drawing.Color.White
        LinearGaugeScale10.MajorTickmarks.BrushElements.Add(SolidFillBrushElement14)
        LinearGaugeScale10.MajorTickmarks.EndExtent = 40.0R
        LinearGaugeScale10.MajorTickmarks.EndWidth = 2
        LinearGaugeScale10.MajorTickmarks.StartExtent = 20.0R
        LinearGaugeScale10.MajorTickmarks.StartWidth = 2
        LinearGaugeScale10.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.DimGray
        RadialGradientBrushElement22.CenterColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer))
        RadialGradientBrushElement22.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement22.CenterPoint"), System.Drawing.PointF)
        RadialGradientBrushElement22.FocusScales = CType(resources.GetObject("RadialGradientBrushElement22.FocusScales"), System.Drawing.PointF)
        RadialGradientBrushElement22.SurroundColor = System.Drawing.Color.FromArgb(CType(CType(86, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(176, Byte), Integer))
        LinearGaugeNeedle2.BrushElements.Add(RadialGradientBrushElement22)
        LinearGaugeNeedle2.EndExtent = 40.0R
        LinearGaugeNeedle2.MidExtent = 14.0R
        LinearGaugeNeedle2.MidWidth = 15.0R
        LinearGaugeNeedle2.Precision = 0
        LinearGaugeNeedle2.Shadow.Angle = 28.0R
        SolidFillBrushElement15.Color = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
        LinearGaugeNeedle2.Shadow.BrushElements.Add(SolidFillBrushElement15)
        LinearGaugeNeedle2.Shadow.Depth = 2
        StrokeElement7.Thickness = 0.0R
        LinearGaugeNeedle2.Shadow.StrokeElement = StrokeElement7
        LinearGaugeNeedle2.StartExtent = 15.0R
        LinearGaugeNeedle2.StartWidth = 14.0R
        LinearGaugeNeedle2.StrokeElement.Color = System.Drawing.Color.Transparent
        LinearGaugeNeedle2.StrokeElement.Thickness = 0.0R
        LinearGaugeNeedle2.Value = 65
        LinearGaugeScale10.Markers.Add(LinearGaugeNeedle2)
        LinearGaugeScale10.MinorTickmarks.EndExtent = 75.0R
        LinearGaugeScale10.MinorTickmarks.Frequency = 0.2R
        LinearGaugeScale10.MinorTickmarks.StartExtent = 65.0R
        LinearGaugeScale10.MinorTickmarks.StrokeElement.Color = System.Drawing.Color.Transparent
        LinearGaugeScale10.StartExtent = 10.0R
        LinearGauge2.Scales.Add(LinearGaugeScale6)
        LinearGauge2.Scales.Add(LinearGaugeScale7)
        LinearGauge2.Scales.Add(LinearGaugeScale8)
        LinearGauge2.Scales.Add(LinearGaugeScale9)
        LinearGauge2.Scales.Add(LinearGaugeScale10)
        SolidFillBrushElement16.Color = System.Drawing.Color.Silver
        StrokeElement8.BrushElements.Add(SolidFillBrushElement16)
        LinearGauge2.StrokeElement = StrokeElement8
        Me.GaugeSNMPTimeout.Gauges.Add(LinearGauge2)
        Me.GaugeSNMPTimeout.Location = New System.Drawing.Point(13, 20)
        Me.GaugeSNMPTimeout.Name = "GaugeSNMPTimeout"
        Me.GaugeSNMPTimeout.Size = New System.Drawing.Size(220, 50)
        Me.GaugeSNMPTimeout.TabIndex = 53
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Formless
        Me.UltraGroupBox2.Controls.Add(Me.txtMonitorTimout)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox2.Controls.Add(Me.ScrollMonitortimeout)
        Me.UltraGroupBox2.Controls.Add(Me.GaugeMonitorTimeout)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(6, 120)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(247, 102)
        Me.UltraGroupBox2.TabIndex = 60
        Me.UltraGroupBox2.Text = "Heartbeat Reply Timeout"
        Me.UltraGroupBox2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'txtMonitorTimout
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.TextHAlignAsString = "Center"
        Me.txtMonitorTimout.Appearance = Appearance5
        Me.txtMonitorTimout.BackColor = System.Drawing.Color.Transparent
        Me.txtMonitorTimout.Location = New System.Drawing.Point(34, 62)
        Me.txtMonitorTimout.Name = "txtMonitorTimout"
        Me.txtMonitorTimout.Size = New System.Drawing.Size(39, 21)
        Me.txtMonitorTimout.TabIndex = 51
        Me.txtMonitorTimout.Text = "2"
        '
        'UltraLabel8
        '
        Me.UltraLabel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.TextHAlignAsString = "Center"
        Me.UltraLabel8.Appearance = Appearance6
        Me.UltraLabel8.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.VisualStudio2005
        Me.UltraLabel8.Location = New System.Drawing.Point(91, 62)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(141, 21)
        Me.UltraLabel8.TabIndex = 52
        Me.UltraLabel8.Text = "Seconds"
        '
        'ScrollMonitortimeout
        '
        Me.ScrollMonitortimeout.Location = New System.Drawing.Point(16, 62)
        Me.ScrollMonitortimeout.Name = "ScrollMonitortimeout"
        Me.ScrollMonitortimeout.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.ScrollMonitortimeout.ScrollBarInfo.Enabled = True
        Me.ScrollMonitortimeout.ScrollBarInfo.SetFocusOnClick = True
        Me.ScrollMonitortimeout.ScrollBarInfo.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2003
        Me.ScrollMonitortimeout.Size = New System.Drawing.Size(74, 21)
        Me.ScrollMonitortimeout.TabIndex = 50
        '
        'GaugeMonitorTimeout
        '
        Me.GaugeMonitorTimeout.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GaugeMonitorTimeout.BackColor = System.Drawing.Color.Transparent
        MultiStopLinearGradientBrushElement3.Angle = 90.0!
        ColorStop7.Color = System.Drawing.Color.Black
        ColorStop8.Color = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        ColorStop8.Stop = 0.6791444!
        ColorStop9.Color = System.Drawing.Color.White
        ColorStop9.Stop = 1.0!
        MultiStopLinearGradientBrushElement3.ColorStops.Add(ColorStop7)
        MultiStopLinearGradientBrushElement3.ColorStops.Add(ColorStop8)
        MultiStopLinearGradientBrushElement3.ColorStops.Add(ColorStop9)
        LinearGauge3.BrushElements.Add(MultiStopLinearGradientBrushElement3)
        LinearGauge3.CornerExtent = 10.0R
        LinearGauge3.Margin = New Infragistics.UltraGauge.Resources.Margin(2.0R, 10.0R, 2.0R, 10.0R, Infragistics.UltraGauge.Resources.Measure.Percent)
        SimpleGradientBrushElement7.EndColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        SimpleGradientBrushElement7.StartColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        LinearGaugeScale11.BrushElements.Add(SimpleGradientBrushElement7)
        LinearGaugeScale11.EndExtent = 98.0R
        LinearGaugeScale11.InnerExtent = 50.0R
        LinearGaugeScale11.OuterExtent = 95.0R
        SolidFillBrushElement17.Color = System.Drawing.Color.White
        LinearGaugeRange5.BrushElements.Add(SolidFillBrushElement17)
        LinearGaugeRange5.EndValue = 100
        LinearGaugeRange5.OuterExtent = 80.0R
        LinearGaugeRange5.StartValue = 0
        LinearGaugeScale11.Ranges.Add(LinearGaugeRange5)
        LinearGaugeScale11.StartExtent = 2.0R
        NumericAxis9.EndValue = 100.0R
        NumericAxis9.TickmarkInterval = 6.0R
        LinearGaugeScale12.Axes.Add(NumericAxis9)
        LinearGaugeScale12.EndExtent = 90.0R
        SolidFillBrushElement18.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        LinearGaugeScale12.MajorTickmarks.BrushElements.Add(SolidFillBrushElement18)
        LinearGaugeScale12.MajorTickmarks.EndExtent = 27.0R
        LinearGaugeScale12.MajorTickmarks.StartExtent = 22.0R
        LinearGaugeScale12.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Black
        LinearGaugeScale12.MajorTickmarks.StrokeElement.Thickness = 2.0R
        LinearGaugeScale12.StartExtent = 10.0R
        NumericAxis10.TickmarkInterval = 12.0R
        LinearGaugeScale13.Axes.Add(NumericAxis10)
        LinearGaugeScale13.EndExtent = 90.0R
        LinearGaugeScale13.MajorTickmarks.EndExtent = 28.0R
        LinearGaugeScale13.MajorTickmarks.StartExtent = 20.0R
        LinearGaugeScale13.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Gray
        SimpleGradientBrushElement8.EndColor = System.Drawing.Color.Gainsboro
        SimpleGradientBrushElement8.StartColor = System.Drawing.Color.LightGray
        LinearGaugeRange6.BrushElements.Add(SimpleGradientBrushElement8)
        LinearGaugeRange6.EndValue = 100
        LinearGaugeRange6.InnerExtent = 20.0R
        LinearGaugeRange6.OuterExtent = 30.0R
        LinearGaugeRange6.StartValue = 0
        SolidFillBrushElement19.Color = System.Drawing.Color.Gray
        StrokeElement9.BrushElements.Add(SolidFillBrushElement19)
        LinearGaugeRange6.StrokeElement = StrokeElement9
        LinearGaugeScale13.Ranges.Add(LinearGaugeRange6)
        LinearGaugeScale13.StartExtent = 10.0R
        StrokeElement10.Color = System.Drawing.Color.Transparent
        LinearGaugeScale13.StrokeElement = StrokeElement10
        NumericAxis11.EndValue = 100.0R
        NumericAxis11.TickmarkInterval = 25.0R
        LinearGaugeScale14.Axes.Add(NumericAxis11)
        LinearGaugeScale14.EndExtent = 90.0R
        SolidFillBrushElement20.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(22, Byte), Integer))
        LinearGaugeScale14.MajorTickmarks.BrushElements.Add(SolidFillBrushElement20)
        LinearGaugeScale14.MajorTickmarks.EndExtent = 38.0R
        LinearGaugeScale14.MajorTickmarks.StartExtent = 20.0R
        LinearGaugeScale14.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        LinearGaugeScale14.StartExtent = 10.0R
        NumericAxis12.EndValue = 255.0R
        NumericAxis12.TickmarkInterval = 85.0R
        LinearGaugeScale15.Axes.Add(NumericAxis12)
        LinearGaugeScale15.EndExtent = 90.0R
        SimpleGradientBrushElement9.EndColor = System.Drawing.Color.DimGray
        SimpleGradientBrushElement9.GradientStyle = Infragistics.UltraGauge.Resources.Gradient.BackwardDiagonal
        SimpleGradientBrushElement9.StartColor = System.Drawing.Color.Black
        LinearGaugeScale15.Labels.BrushElements.Add(SimpleGradientBrushElement9)
        LinearGaugeScale15.Labels.Extent = 67.0R
        LinearGaugeScale15.Labels.Font = New System.Drawing.Font("Arial Black", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        LinearGaugeScale15.Labels.Shadow.BrushElements.Add(SolidFillBrushElement21)
        LinearGaugeScale15.Labels.Shadow.Depth = 2
        LinearGaugeScale15.Labels.ZPosition = Infragistics.UltraGauge.Resources.LinearTickmarkZPosition.InFront
        SolidFillBrushElement22.Color = System.Drawing.Color.White
        LinearGaugeScale15.MajorTickmarks.BrushElements.Add(SolidFillBrushElement22)
        LinearGaugeScale15.MajorTickmarks.EndExtent = 40.0R
        LinearGaugeScale15.MajorTickmarks.EndWidth = 2
        LinearGaugeScale15.MajorTickmarks.StartExtent = 20.0R
        LinearGaugeScale15.MajorTickmarks.StartWidth = 2
        LinearGaugeScale15.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.DimGray
        RadialGradientBrushElement23.CenterColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer))
        RadialGradientBrushElement23.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement23.CenterPoint"), System.Drawing.PointF)
        RadialGradientBrushElement23.FocusScales = CType(resources.GetObject("RadialGradientBrushElement23.FocusScales"), System.Drawing.PointF)
        RadialGradientBrushElement23.SurroundColor = System.Drawing.Color.FromArgb(CType(CType(86, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(176, Byte), Integer))
        LinearGaugeNeedle3.BrushElements.Add(RadialGradientBrushElement23)
        LinearGaugeNeedle3.EndExtent = 40.0R
        LinearGaugeNeedle3.MidExtent = 14.0R
        LinearGaugeNeedle3.MidWidth = 15.0R
        LinearGaugeNeedle3.Precision = 0
        LinearGaugeNeedle3.Shadow.Angle = 28.0R
        SolidFillBrushElement23.Color = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
        LinearGaugeNeedle3.Shadow.BrushElements.Add(SolidFillBrushElement23)
        LinearGaugeNeedle3.Shadow.Depth = 2
        StrokeElement11.Thickness = 0.0R
        LinearGaugeNeedle3.Shadow.StrokeElement = StrokeElement11
        LinearGaugeNeedle3.StartExtent = 15.0R
        LinearGaugeNeedle3.StartWidth = 14.0R
        LinearGaugeNeedle3.StrokeElement.Color = System.Drawing.Color.Transparent
        LinearGaugeNeedle3.StrokeElement.Thickness = 0.0R
        LinearGaugeNeedle3.Value = 65
        LinearGaugeScale15.Markers.Add(LinearGaugeNeedle3)
        LinearGaugeScale15.MinorTickmarks.EndExtent = 75.0R
        LinearGaugeScale15.MinorTickmarks.Frequency = 0.2R
        LinearGaugeScale15.MinorTickmarks.StartExtent = 65.0R
        LinearGaugeScale15.MinorTickmarks.StrokeElement.Color = System.Drawing.Color.Transparent
        LinearGaugeScale15.StartExtent = 10.0R
        LinearGauge3.Scales.Add(LinearGaugeScale11)
        LinearGauge3.Scales.Add(LinearGaugeScale12)
        LinearGauge3.Scales.Add(LinearGaugeScale13)
        LinearGauge3.Scales.Add(LinearGaugeScale14)
        LinearGauge3.Scales.Add(LinearGaugeScale15)
        SolidFillBrushElement24.Color = System.Drawing.Color.Silver
        StrokeElement12.BrushElements.Add(SolidFillBrushElement24)
        LinearGauge3.StrokeElement = StrokeElement12
        Me.GaugeMonitorTimeout.Gauges.Add(LinearGauge3)
        Me.GaugeMonitorTimeout.Location = New System.Drawing.Point(13, 20)
        Me.GaugeMonitorTimeout.Name = "GaugeMonitorTimeout"
        Me.GaugeMonitorTimeout.Size = New System.Drawing.Size(220, 50)
        Me.GaugeMonitorTimeout.TabIndex = 53
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Formless
        Me.UltraGroupBox3.Controls.Add(Me.txtMonFreq)
        Me.UltraGroupBox3.Controls.Add(Me.lbltimeout)
        Me.UltraGroupBox3.Controls.Add(Me.ScrollMonFreq)
        Me.UltraGroupBox3.Controls.Add(Me.GaugeMonitorFrequency)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(6, 12)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(247, 102)
        Me.UltraGroupBox3.TabIndex = 59
        Me.UltraGroupBox3.Text = "Heartbeat Send Frequency"
        Me.UltraGroupBox3.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'txtMonFreq
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.TextHAlignAsString = "Center"
        Me.txtMonFreq.Appearance = Appearance7
        Me.txtMonFreq.BackColor = System.Drawing.Color.Transparent
        Me.txtMonFreq.Location = New System.Drawing.Point(34, 62)
        Me.txtMonFreq.Name = "txtMonFreq"
        Me.txtMonFreq.Size = New System.Drawing.Size(39, 21)
        Me.txtMonFreq.TabIndex = 51
        Me.txtMonFreq.Text = "2"
        '
        'lbltimeout
        '
        Me.lbltimeout.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.TextHAlignAsString = "Center"
        Me.lbltimeout.Appearance = Appearance8
        Me.lbltimeout.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.VisualStudio2005
        Me.lbltimeout.Location = New System.Drawing.Point(91, 62)
        Me.lbltimeout.Name = "lbltimeout"
        Me.lbltimeout.Size = New System.Drawing.Size(141, 21)
        Me.lbltimeout.TabIndex = 52
        Me.lbltimeout.Text = "Seconds"
        '
        'ScrollMonFreq
        '
        Me.ScrollMonFreq.Location = New System.Drawing.Point(16, 62)
        Me.ScrollMonFreq.Name = "ScrollMonFreq"
        Me.ScrollMonFreq.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.ScrollMonFreq.ScrollBarInfo.Enabled = True
        Me.ScrollMonFreq.ScrollBarInfo.SetFocusOnClick = True
        Me.ScrollMonFreq.ScrollBarInfo.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2003
        Me.ScrollMonFreq.Size = New System.Drawing.Size(74, 21)
        Me.ScrollMonFreq.TabIndex = 50
        '
        'GaugeMonitorFrequency
        '
        Me.GaugeMonitorFrequency.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GaugeMonitorFrequency.BackColor = System.Drawing.Color.Transparent
        MultiStopLinearGradientBrushElement4.Angle = 90.0!
        ColorStop10.Color = System.Drawing.Color.Black
        ColorStop11.Color = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        ColorStop11.Stop = 0.6791444!
        ColorStop12.Color = System.Drawing.Color.White
        ColorStop12.Stop = 1.0!
        MultiStopLinearGradientBrushElement4.ColorStops.Add(ColorStop10)
        MultiStopLinearGradientBrushElement4.ColorStops.Add(ColorStop11)
        MultiStopLinearGradientBrushElement4.ColorStops.Add(ColorStop12)
        LinearGauge4.BrushElements.Add(MultiStopLinearGradientBrushElement4)
        LinearGauge4.CornerExtent = 10.0R
        LinearGauge4.Margin = New Infragistics.UltraGauge.Resources.Margin(2.0R, 10.0R, 2.0R, 10.0R, Infragistics.UltraGauge.Resources.Measure.Percent)
        SimpleGradientBrushElement10.EndColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        SimpleGradientBrushElement10.StartColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        LinearGaugeScale16.BrushElements.Add(SimpleGradientBrushElement10)
        LinearGaugeScale16.EndExtent = 98.0R
        LinearGaugeScale16.InnerExtent = 50.0R
        LinearGaugeScale16.OuterExtent = 95.0R
        SolidFillBrushElement25.Color = System.Drawing.Color.White
        LinearGaugeRange7.BrushElements.Add(SolidFillBrushElement25)
        LinearGaugeRange7.EndValue = 100
        LinearGaugeRange7.OuterExtent = 80.0R
        LinearGaugeRange7.StartValue = 0
        LinearGaugeScale16.Ranges.Add(LinearGaugeRange7)
        LinearGaugeScale16.StartExtent = 2.0R
        NumericAxis13.EndValue = 100.0R
        NumericAxis13.TickmarkInterval = 6.0R
        LinearGaugeScale17.Axes.Add(NumericAxis13)
        LinearGaugeScale17.EndExtent = 90.0R
        SolidFillBrushElement26.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        LinearGaugeScale17.MajorTickmarks.BrushElements.Add(SolidFillBrushElement26)
        LinearGaugeScale17.MajorTickmarks.EndExtent = 27.0R
        LinearGaugeScale17.MajorTickmarks.StartExtent = 22.0R
        LinearGaugeScale17.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Black
        LinearGaugeScale17.MajorTickmarks.StrokeElement.Thickness = 2.0R
        LinearGaugeScale17.StartExtent = 10.0R
        NumericAxis14.TickmarkInterval = 12.0R
        LinearGaugeScale18.Axes.Add(NumericAxis14)
        LinearGaugeScale18.EndExtent = 90.0R
        LinearGaugeScale18.MajorTickmarks.EndExtent = 28.0R
        LinearGaugeScale18.MajorTickmarks.StartExtent = 20.0R
        LinearGaugeScale18.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Gray
        SimpleGradientBrushElement11.EndColor = System.Drawing.Color.Gainsboro
        SimpleGradientBrushElement11.StartColor = System.Drawing.Color.LightGray
        LinearGaugeRange8.BrushElements.Add(SimpleGradientBrushElement11)
        LinearGaugeRange8.EndValue = 100
        LinearGaugeRange8.InnerExtent = 20.0R
        LinearGaugeRange8.OuterExtent = 30.0R
        LinearGaugeRange8.StartValue = 0
        SolidFillBrushElement27.Color = System.Drawing.Color.Gray
        StrokeElement13.BrushElements.Add(SolidFillBrushElement27)
        LinearGaugeRange8.StrokeElement = StrokeElement13
        LinearGaugeScale18.Ranges.Add(LinearGaugeRange8)
        LinearGaugeScale18.StartExtent = 10.0R
        StrokeElement14.Color = System.Drawing.Color.Transparent
        LinearGaugeScale18.StrokeElement = StrokeElement14
        NumericAxis15.EndValue = 100.0R
        NumericAxis15.TickmarkInterval = 25.0R
        LinearGaugeScale19.Axes.Add(NumericAxis15)
        LinearGaugeScale19.EndExtent = 90.0R
        SolidFillBrushElement28.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(22, Byte), Integer))
        LinearGaugeScale19.MajorTickmarks.BrushElements.Add(SolidFillBrushElement28)
        LinearGaugeScale19.MajorTickmarks.EndExtent = 38.0R
        LinearGaugeScale19.MajorTickmarks.StartExtent = 20.0R
        LinearGaugeScale19.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        LinearGaugeScale19.StartExtent = 10.0R
        NumericAxis16.EndValue = 255.0R
        NumericAxis16.TickmarkInterval = 85.0R
        LinearGaugeScale20.Axes.Add(NumericAxis16)
        LinearGaugeScale20.EndExtent = 90.0R
        SimpleGradientBrushElement12.EndColor = System.Drawing.Color.DimGray
        SimpleGradientBrushElement12.GradientStyle = Infragistics.UltraGauge.Resources.Gradient.BackwardDiagonal
        SimpleGradientBrushElement12.StartColor = System.Drawing.Color.Black
        LinearGaugeScale20.Labels.BrushElements.Add(SimpleGradientBrushElement12)
        LinearGaugeScale20.Labels.Extent = 67.0R
        LinearGaugeScale20.Labels.Font = New System.Drawing.Font("Arial Black", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        LinearGaugeScale20.Labels.Shadow.BrushElements.Add(SolidFillBrushElement29)
        LinearGaugeScale20.Labels.Shadow.Depth = 2
        LinearGaugeScale20.Labels.ZPosition = Infragistics.UltraGauge.Resources.LinearTickmarkZPosition.InFront
        SolidFillBrushElement30.Color = System.Drawing.Color.White
        LinearGaugeScale20.MajorTickmarks.BrushElements.Add(SolidFillBrushElement30)
        LinearGaugeScale20.MajorTickmarks.EndExtent = 40.0R
        LinearGaugeScale20.MajorTickmarks.EndWidth = 2
        LinearGaugeScale20.MajorTickmarks.StartExtent = 20.0R
        LinearGaugeScale20.MajorTickmarks.StartWidth = 2
        LinearGaugeScale20.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.DimGray
        RadialGradientBrushElement24.CenterColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer))
        RadialGradientBrushElement24.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement24.CenterPoint"), System.Drawing.PointF)
        RadialGradientBrushElement24.FocusScales = CType(resources.GetObject("RadialGradientBrushElement24.FocusScales"), System.Drawing.PointF)
        RadialGradientBrushElement24.SurroundColor = System.Drawing.Color.FromArgb(CType(CType(86, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(176, Byte), Integer))
        LinearGaugeNeedle4.BrushElements.Add(RadialGradientBrushElement24)
        LinearGaugeNeedle4.EndExtent = 40.0R
        LinearGaugeNeedle4.MidExtent = 14.0R
        LinearGaugeNeedle4.MidWidth = 15.0R
        LinearGaugeNeedle4.Precision = 0
        LinearGaugeNeedle4.Shadow.Angle = 28.0R
        SolidFillBrushElement31.Color = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
        LinearGaugeNeedle4.Shadow.BrushElements.Add(SolidFillBrushElement31)
        LinearGaugeNeedle4.Shadow.Depth = 2
        StrokeElement15.Thickness = 0.0R
        LinearGaugeNeedle4.Shadow.StrokeElement = StrokeElement15
        LinearGaugeNeedle4.StartExtent = 15.0R
        LinearGaugeNeedle4.StartWidth = 14.0R
        LinearGaugeNeedle4.StrokeElement.Color = System.Drawing.Color.Transparent
        LinearGaugeNeedle4.StrokeElement.Thickness = 0.0R
        LinearGaugeNeedle4.Value = 65
        LinearGaugeScale20.Markers.Add(LinearGaugeNeedle4)
        LinearGaugeScale20.MinorTickmarks.EndExtent = 75.0R
        LinearGaugeScale20.MinorTickmarks.Frequency = 0.2R
        LinearGaugeScale20.MinorTickmarks.StartExtent = 65.0R
        LinearGaugeScale20.MinorTickmarks.StrokeElement.Color = System.Drawing.Color.Transparent
        LinearGaugeScale20.StartExtent = 10.0R
        LinearGauge4.Scales.Add(LinearGaugeScale16)
        LinearGauge4.Scales.Add(LinearGaugeScale17)
        LinearGauge4.Scales.Add(LinearGaugeScale18)
        LinearGauge4.Scales.Add(LinearGaugeScale19)
        LinearGauge4.Scales.Add(LinearGaugeScale20)
        SolidFillBrushElement32.Color = System.Drawing.Color.Silver
        StrokeElement16.BrushElements.Add(SolidFillBrushElement32)
        LinearGauge4.StrokeElement = StrokeElement16
        Me.GaugeMonitorFrequency.Gauges.Add(LinearGauge4)
        Me.GaugeMonitorFrequency.Location = New System.Drawing.Point(13, 20)
        Me.GaugeMonitorFrequency.Name = "GaugeMonitorFrequency"
        Me.GaugeMonitorFrequency.Size = New System.Drawing.Size(220, 50)
        Me.GaugeMonitorFrequency.TabIndex = 53
        '
        'MonitorSettingsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(528, 329)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MonitorSettingsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Monitor Settings"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.UltraGroupBox5.PerformLayout()
        CType(Me.txtMonAttempts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScrollMonAttempts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.txtSNMPTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScrollSNMPTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.txtMonitorTimout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScrollMonitortimeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.txtMonFreq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScrollMonFreq, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtMonAttempts As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ScrollMonAttempts As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Private WithEvents GaugeMonitorAttempts As Infragistics.Win.UltraWinGauge.UltraGauge
    Friend WithEvents chkWarn As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkAlert As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkuseSNMP As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtSNMPTimeout As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ScrollSNMPTimeout As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Private WithEvents GaugeSNMPTimeout As Infragistics.Win.UltraWinGauge.UltraGauge
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtMonitorTimout As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ScrollMonitortimeout As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Private WithEvents GaugeMonitorTimeout As Infragistics.Win.UltraWinGauge.UltraGauge
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtMonFreq As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lbltimeout As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ScrollMonFreq As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Private WithEvents GaugeMonitorFrequency As Infragistics.Win.UltraWinGauge.UltraGauge
    Friend WithEvents chkSound As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
