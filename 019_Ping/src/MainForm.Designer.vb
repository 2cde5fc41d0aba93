Imports Infragistics.UltraGauge.Resources
Imports Infragistics.Win.UltraWinScrollBar
Imports Infragistics.Win.UltraWinGauge
Imports Infragistics.Win.UltraWinStatusBar
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.Printing
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
  Inherits System.Windows.Forms.Form

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
    Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
    Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim LinearGauge1 As Infragistics.UltraGauge.Resources.LinearGauge = New Infragistics.UltraGauge.Resources.LinearGauge
    Dim MultiStopLinearGradientBrushElement1 As Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement = New Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement
    Dim ColorStop1 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
    Dim ColorStop4 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
    Dim ColorStop5 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
    Dim LinearGaugeScale1 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
    Dim SimpleGradientBrushElement1 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
    Dim LinearGaugeRange1 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange
    Dim SolidFillBrushElement1 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim LinearGaugeScale4 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
    Dim NumericAxis1 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
    Dim SolidFillBrushElement2 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim LinearGaugeScale5 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
    Dim NumericAxis2 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
    Dim LinearGaugeRange6 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange
    Dim SimpleGradientBrushElement6 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
    Dim StrokeElement1 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
    Dim SolidFillBrushElement3 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim StrokeElement2 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
    Dim LinearGaugeScale6 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
    Dim NumericAxis3 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
    Dim SolidFillBrushElement4 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim LinearGaugeScale7 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
    Dim NumericAxis4 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
    Dim SimpleGradientBrushElement7 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
    Dim SolidFillBrushElement5 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim SolidFillBrushElement6 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim LinearGaugeNeedle10 As Infragistics.UltraGauge.Resources.LinearGaugeNeedle = New Infragistics.UltraGauge.Resources.LinearGaugeNeedle
    Dim RadialGradientBrushElement1 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
    Dim SolidFillBrushElement7 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim StrokeElement3 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
    Dim StrokeElement4 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
    Dim SolidFillBrushElement8 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
    Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim LinearGauge2 As Infragistics.UltraGauge.Resources.LinearGauge = New Infragistics.UltraGauge.Resources.LinearGauge
    Dim MultiStopLinearGradientBrushElement2 As Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement = New Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement
    Dim ColorStop2 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
    Dim ColorStop3 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
    Dim ColorStop6 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
    Dim LinearGaugeScale11 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
    Dim SimpleGradientBrushElement8 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
    Dim LinearGaugeRange7 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange
    Dim SolidFillBrushElement9 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim LinearGaugeScale12 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
    Dim NumericAxis5 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
    Dim SolidFillBrushElement10 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim LinearGaugeScale13 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
    Dim NumericAxis6 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
    Dim LinearGaugeRange9 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange
    Dim SimpleGradientBrushElement9 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
    Dim StrokeElement5 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
    Dim SolidFillBrushElement11 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim StrokeElement6 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
    Dim LinearGaugeScale14 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
    Dim NumericAxis7 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
    Dim SolidFillBrushElement12 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim LinearGaugeScale15 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
    Dim NumericAxis8 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
    Dim SimpleGradientBrushElement10 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
    Dim SolidFillBrushElement13 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim SolidFillBrushElement14 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim LinearGaugeNeedle1 As Infragistics.UltraGauge.Resources.LinearGaugeNeedle = New Infragistics.UltraGauge.Resources.LinearGaugeNeedle
    Dim RadialGradientBrushElement2 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement
    Dim SolidFillBrushElement15 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim StrokeElement7 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
    Dim StrokeElement8 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
    Dim SolidFillBrushElement16 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim LinearGauge4 As Infragistics.UltraGauge.Resources.LinearGauge = New Infragistics.UltraGauge.Resources.LinearGauge
    Dim MultiStopLinearGradientBrushElement4 As Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement = New Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement
    Dim ColorStop8 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
    Dim ColorStop9 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
    Dim ColorStop10 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
    Dim LinearGaugeScale16 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
    Dim SimpleGradientBrushElement11 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
    Dim LinearGaugeRange11 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange
    Dim SolidFillBrushElement17 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim LinearGaugeScale17 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
    Dim NumericAxis9 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
    Dim SolidFillBrushElement18 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim LinearGaugeScale18 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
    Dim NumericAxis10 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
    Dim LinearGaugeRange14 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange
    Dim SimpleGradientBrushElement13 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
    Dim StrokeElement9 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
    Dim SolidFillBrushElement19 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim StrokeElement11 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
    Dim LinearGaugeScale19 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
    Dim NumericAxis11 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
    Dim SolidFillBrushElement20 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim LinearGaugeScale20 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
    Dim NumericAxis12 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
    Dim SimpleGradientBrushElement14 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
    Dim SolidFillBrushElement21 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim SolidFillBrushElement22 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim LinearGaugeNeedle2 As Infragistics.UltraGauge.Resources.LinearGaugeNeedle = New Infragistics.UltraGauge.Resources.LinearGaugeNeedle
    Dim RadialGradientBrushElement3 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement
    Dim SolidFillBrushElement23 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim StrokeElement10 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
    Dim StrokeElement12 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
    Dim SolidFillBrushElement24 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim RadialGauge1 As Infragistics.UltraGauge.Resources.RadialGauge = New Infragistics.UltraGauge.Resources.RadialGauge
    Dim BrushElementGroup1 As Infragistics.UltraGauge.Resources.BrushElementGroup = New Infragistics.UltraGauge.Resources.BrushElementGroup
    Dim SimpleGradientBrushElement15 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
    Dim SimpleGradientBrushElement16 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
    Dim SimpleGradientBrushElement17 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
    Dim MultiStopRadialGradientBrushElement1 As Infragistics.UltraGauge.Resources.MultiStopRadialGradientBrushElement = New Infragistics.UltraGauge.Resources.MultiStopRadialGradientBrushElement
    Dim ColorStop11 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
    Dim ColorStop12 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
    Dim ColorStop13 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
    Dim RadialGaugeScale1 As Infragistics.UltraGauge.Resources.RadialGaugeScale = New Infragistics.UltraGauge.Resources.RadialGaugeScale
    Dim NumericAxis13 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
    Dim SolidFillBrushElement25 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim SolidFillBrushElement26 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim SolidFillBrushElement27 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim SolidFillBrushElement28 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim RadialGaugeNeedle1 As Infragistics.UltraGauge.Resources.RadialGaugeNeedle = New Infragistics.UltraGauge.Resources.RadialGaugeNeedle
    Dim SimpleGradientBrushElement18 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
    Dim SimpleGradientBrushElement19 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
    Dim SolidFillBrushElement29 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim SolidFillBrushElement30 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim SolidFillBrushElement31 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim SolidFillBrushElement32 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim RadialGaugeRange2 As Infragistics.UltraGauge.Resources.RadialGaugeRange = New Infragistics.UltraGauge.Resources.RadialGaugeRange
    Dim SolidFillBrushElement33 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim StrokeElement13 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
    Dim StrokeElement14 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
    Dim RadialGauge2 As Infragistics.UltraGauge.Resources.RadialGauge = New Infragistics.UltraGauge.Resources.RadialGauge
    Dim RadialGradientBrushElement4 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement
    Dim SolidFillBrushElement34 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim SolidFillBrushElement35 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim RadialGaugeScale2 As Infragistics.UltraGauge.Resources.RadialGaugeScale = New Infragistics.UltraGauge.Resources.RadialGaugeScale
    Dim NumericAxis14 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
    Dim SolidFillBrushElement36 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim SolidFillBrushElement37 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim RadialGaugeNeedle2 As Infragistics.UltraGauge.Resources.RadialGaugeNeedle = New Infragistics.UltraGauge.Resources.RadialGaugeNeedle
    Dim SimpleGradientBrushElement20 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
    Dim SimpleGradientBrushElement21 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
    Dim SolidFillBrushElement38 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim RadialGaugeRange3 As Infragistics.UltraGauge.Resources.RadialGaugeRange = New Infragistics.UltraGauge.Resources.RadialGaugeRange
    Dim SolidFillBrushElement39 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim RadialGauge3 As Infragistics.UltraGauge.Resources.RadialGauge = New Infragistics.UltraGauge.Resources.RadialGauge
    Dim RadialGradientBrushElement5 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement
    Dim RadialGauge4 As Infragistics.UltraGauge.Resources.RadialGauge = New Infragistics.UltraGauge.Resources.RadialGauge
    Dim MultiStopRadialGradientBrushElement2 As Infragistics.UltraGauge.Resources.MultiStopRadialGradientBrushElement = New Infragistics.UltraGauge.Resources.MultiStopRadialGradientBrushElement
    Dim ColorStop7 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
    Dim ColorStop17 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
    Dim LinearGauge5 As Infragistics.UltraGauge.Resources.LinearGauge = New Infragistics.UltraGauge.Resources.LinearGauge
    Dim MultiStopLinearGradientBrushElement5 As Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement = New Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement
    Dim ColorStop14 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
    Dim ColorStop15 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
    Dim ColorStop16 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
    Dim LinearGaugeScale21 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
    Dim SimpleGradientBrushElement22 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
    Dim LinearGaugeRange12 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange
    Dim SolidFillBrushElement40 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim LinearGaugeScale22 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
    Dim NumericAxis15 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
    Dim SolidFillBrushElement41 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim LinearGaugeScale23 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
    Dim NumericAxis16 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
    Dim LinearGaugeRange13 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange
    Dim SimpleGradientBrushElement23 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
    Dim StrokeElement15 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
    Dim SolidFillBrushElement42 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim StrokeElement16 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
    Dim LinearGaugeScale24 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
    Dim NumericAxis17 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
    Dim SolidFillBrushElement43 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim LinearGaugeScale25 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
    Dim NumericAxis18 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
    Dim SimpleGradientBrushElement24 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
    Dim SolidFillBrushElement44 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim SolidFillBrushElement45 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim LinearGaugeNeedle7 As Infragistics.UltraGauge.Resources.LinearGaugeNeedle = New Infragistics.UltraGauge.Resources.LinearGaugeNeedle
    Dim RadialGradientBrushElement6 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement
    Dim SolidFillBrushElement46 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim StrokeElement17 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
    Dim StrokeElement18 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
    Dim SolidFillBrushElement47 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
    Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraStatusPanel1 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
    Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
    Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
    Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Edit")
    Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
    Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
    Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
    Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
    Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save Settings")
    Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
    Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
    Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ping Plus Log")
    Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
    Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Contents")
    Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Submit Feedback")
    Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
    Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
    Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
    Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
    Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Save Settings")
    Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Edit")
    Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
    Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
    Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Contents")
    Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Submit Feedback")
    Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ping Plus Log")
    Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
    Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
    Me.chkInputtime = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Me.chkRandomData = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Me.chkSNDFailure = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Me.chkSndSuccess = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Me.chkDF = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Me.radIPVersion = New Infragistics.Win.UltraWinEditors.UltraOptionSet
    Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
    Me.btnPing = New Infragistics.Win.Misc.UltraButton
    Me.cboHOST = New Infragistics.Win.UltraWinEditors.UltraComboEditor
    Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
    Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
    Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
    Me.tiText = New Infragistics.Win.UltraWinEditors.UltraTextEditor
    Me.tiScroll = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Me.tiGauge = New Infragistics.Win.UltraWinGauge.UltraGauge
    Me.psText = New Infragistics.Win.UltraWinEditors.UltraTextEditor
    Me.psScroll = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
    Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
    Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
    Me.ttlText = New Infragistics.Win.UltraWinEditors.UltraTextEditor
    Me.ttlScroll = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
    Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
    Me.pfText = New Infragistics.Win.UltraWinEditors.UltraTextEditor
    Me.pfScroll = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Me.Gaugepktfreq = New Infragistics.Win.UltraWinGauge.UltraGauge
    Me.psGuage = New Infragistics.Win.UltraWinGauge.UltraGauge
    Me.gaugedash = New Infragistics.Win.UltraWinGauge.UltraGauge
    Me.ttlGuage = New Infragistics.Win.UltraWinGauge.UltraGauge
    Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
    Me.grpbxTimeStamp = New Infragistics.Win.Misc.UltraGroupBox
    Me.lbltimeformat = New Infragistics.Win.UltraWinEditors.UltraTextEditor
    Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
    Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
    Me.UltraStatusBar1 = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
    Me.UltraFlowLayoutManager1 = New Infragistics.Win.Misc.UltraFlowLayoutManager(Me.components)
    Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
    Me._MainForm_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Me._MainForm_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Me._MainForm_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Me._MainForm_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Me.UltraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
    Me.RichLogger = New System.Windows.Forms.RichTextBox
    Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
    CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.UltraGroupBox1.SuspendLayout()
    CType(Me.radIPVersion, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.UltraGroupBox2.SuspendLayout()
    CType(Me.cboHOST, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.UltraGroupBox3.SuspendLayout()
    CType(Me.tiText, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tiScroll, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.psText, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.psScroll, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ttlText, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ttlScroll, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pfText, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pfScroll, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SplitContainer1.Panel1.SuspendLayout()
    Me.SplitContainer1.Panel2.SuspendLayout()
    Me.SplitContainer1.SuspendLayout()
    CType(Me.grpbxTimeStamp, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.grpbxTimeStamp.SuspendLayout()
    CType(Me.lbltimeformat, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.UltraGroupBox4.SuspendLayout()
    CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'Timer1
    '
    Me.Timer1.Enabled = True
    Me.Timer1.Interval = 2000
    '
    'UltraGroupBox1
    '
    Me.UltraGroupBox1.Controls.Add(Me.chkInputtime)
    Me.UltraGroupBox1.Controls.Add(Me.chkRandomData)
    Me.UltraGroupBox1.Controls.Add(Me.chkSNDFailure)
    Me.UltraGroupBox1.Controls.Add(Me.chkSndSuccess)
    Me.UltraGroupBox1.Controls.Add(Me.chkDF)
    Me.UltraGroupBox1.Controls.Add(Me.radIPVersion)
    Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 58)
    Me.UltraGroupBox1.Name = "UltraGroupBox1"
    Me.UltraGroupBox1.Size = New System.Drawing.Size(380, 77)
    Me.UltraGroupBox1.TabIndex = 26
    Me.UltraGroupBox1.Text = "Options"
    Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
    '
    'chkInputtime
    '
    Me.chkInputtime.BackColor = System.Drawing.Color.Transparent
    Me.chkInputtime.BackColorInternal = System.Drawing.Color.Transparent
    Me.chkInputtime.Checked = True
    Me.chkInputtime.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chkInputtime.Location = New System.Drawing.Point(8, 21)
    Me.chkInputtime.Name = "chkInputtime"
    Me.chkInputtime.Size = New System.Drawing.Size(120, 18)
    Me.chkInputtime.TabIndex = 33
    Me.chkInputtime.Text = "Use Timestamp"
    '
    'chkRandomData
    '
    Me.chkRandomData.BackColor = System.Drawing.Color.Transparent
    Me.chkRandomData.BackColorInternal = System.Drawing.Color.Transparent
    Me.chkRandomData.Location = New System.Drawing.Point(133, 21)
    Me.chkRandomData.Name = "chkRandomData"
    Me.chkRandomData.Size = New System.Drawing.Size(120, 18)
    Me.chkRandomData.TabIndex = 32
    Me.chkRandomData.Text = "Randomize Data"
    '
    'chkSNDFailure
    '
    Me.chkSNDFailure.BackColor = System.Drawing.Color.Transparent
    Me.chkSNDFailure.BackColorInternal = System.Drawing.Color.Transparent
    Me.chkSNDFailure.Location = New System.Drawing.Point(258, 21)
    Me.chkSNDFailure.Name = "chkSNDFailure"
    Me.chkSNDFailure.Size = New System.Drawing.Size(111, 18)
    Me.chkSNDFailure.TabIndex = 31
    Me.chkSNDFailure.Text = "Sound - Failure"
    '
    'chkSndSuccess
    '
    Me.chkSndSuccess.BackColor = System.Drawing.Color.Transparent
    Me.chkSndSuccess.BackColorInternal = System.Drawing.Color.Transparent
    Me.chkSndSuccess.Location = New System.Drawing.Point(8, 44)
    Me.chkSndSuccess.Name = "chkSndSuccess"
    Me.chkSndSuccess.Size = New System.Drawing.Size(110, 18)
    Me.chkSndSuccess.TabIndex = 30
    Me.chkSndSuccess.Text = "Sound - Success"
    '
    'chkDF
    '
    Appearance1.BackColorAlpha = Infragistics.Win.Alpha.Transparent
    Me.chkDF.Appearance = Appearance1
    Me.chkDF.BackColor = System.Drawing.Color.Transparent
    Me.chkDF.BackColorInternal = System.Drawing.Color.Transparent
    Me.chkDF.Location = New System.Drawing.Point(123, 44)
    Me.chkDF.Name = "chkDF"
    Me.chkDF.Size = New System.Drawing.Size(120, 18)
    Me.chkDF.TabIndex = 28
    Me.chkDF.Text = "Don't Fragment"
    '
    'radIPVersion
    '
    Appearance2.BackColor = System.Drawing.Color.Transparent
    Appearance2.BackColor2 = System.Drawing.Color.Transparent
    Me.radIPVersion.Appearance = Appearance2
    Me.radIPVersion.BackColor = System.Drawing.Color.Transparent
    Me.radIPVersion.BackColorInternal = System.Drawing.SystemColors.ControlDark
    Me.radIPVersion.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
    Me.radIPVersion.CheckedIndex = 0
    ValueListItem1.DataValue = CType(4, Short)
    ValueListItem1.DisplayText = "IPv4"
    ValueListItem2.DataValue = CType(6, Short)
    ValueListItem2.DisplayText = "IPv6"
    Me.radIPVersion.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
    Me.radIPVersion.Location = New System.Drawing.Point(248, 44)
    Me.radIPVersion.Name = "radIPVersion"
    Me.UltraFlowLayoutManager1.SetPreferredSize(Me.radIPVersion, New System.Drawing.Size(116, 18))
    Me.radIPVersion.Size = New System.Drawing.Size(116, 18)
    Me.radIPVersion.TabIndex = 3
    Me.radIPVersion.Text = "IPv4"
    '
    'UltraGroupBox2
    '
    Me.UltraGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.UltraGroupBox2.Controls.Add(Me.btnPing)
    Me.UltraGroupBox2.Controls.Add(Me.cboHOST)
    Me.UltraGroupBox2.Location = New System.Drawing.Point(3, 3)
    Me.UltraGroupBox2.Name = "UltraGroupBox2"
    Me.UltraGroupBox2.Size = New System.Drawing.Size(488, 52)
    Me.UltraGroupBox2.TabIndex = 27
    Me.UltraGroupBox2.Text = "IP Address or Hostname"
    Me.UltraGroupBox2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
    '
    'btnPing
    '
    Me.btnPing.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnPing.Location = New System.Drawing.Point(424, 23)
    Me.btnPing.Name = "btnPing"
    Me.btnPing.Size = New System.Drawing.Size(40, 23)
    Me.btnPing.TabIndex = 31
    Me.btnPing.Text = "Ping"
    '
    'cboHOST
    '
    Me.cboHOST.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cboHOST.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
    Me.cboHOST.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
    Me.cboHOST.Location = New System.Drawing.Point(6, 25)
    Me.cboHOST.Name = "cboHOST"
    Me.cboHOST.ShowOverflowIndicator = True
    Me.cboHOST.Size = New System.Drawing.Size(412, 21)
    Me.cboHOST.SortStyle = Infragistics.Win.ValueListSortStyle.DescendingByValue
    Me.cboHOST.TabIndex = 29
    '
    'UltraGroupBox3
    '
    Me.UltraGroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.UltraGroupBox3.Controls.Add(Me.UltraLabel7)
    Me.UltraGroupBox3.Controls.Add(Me.UltraLabel1)
    Me.UltraGroupBox3.Controls.Add(Me.tiText)
    Me.UltraGroupBox3.Controls.Add(Me.tiScroll)
    Me.UltraGroupBox3.Controls.Add(Me.tiGauge)
    Me.UltraGroupBox3.Controls.Add(Me.psText)
    Me.UltraGroupBox3.Controls.Add(Me.psScroll)
    Me.UltraGroupBox3.Controls.Add(Me.UltraLabel6)
    Me.UltraGroupBox3.Controls.Add(Me.UltraLabel5)
    Me.UltraGroupBox3.Controls.Add(Me.UltraLabel4)
    Me.UltraGroupBox3.Controls.Add(Me.ttlText)
    Me.UltraGroupBox3.Controls.Add(Me.ttlScroll)
    Me.UltraGroupBox3.Controls.Add(Me.UltraLabel3)
    Me.UltraGroupBox3.Controls.Add(Me.UltraLabel2)
    Me.UltraGroupBox3.Controls.Add(Me.pfText)
    Me.UltraGroupBox3.Controls.Add(Me.pfScroll)
    Me.UltraGroupBox3.Controls.Add(Me.Gaugepktfreq)
    Me.UltraGroupBox3.Controls.Add(Me.psGuage)
    Me.UltraGroupBox3.Controls.Add(Me.gaugedash)
    Me.UltraGroupBox3.Controls.Add(Me.ttlGuage)
    Me.UltraGroupBox3.Location = New System.Drawing.Point(1, 3)
    Me.UltraGroupBox3.Name = "UltraGroupBox3"
    Me.UltraGroupBox3.Size = New System.Drawing.Size(238, 495)
    Me.UltraGroupBox3.TabIndex = 28
    Me.UltraGroupBox3.Text = "IP Dashboard"
    Me.UltraGroupBox3.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
    '
    'UltraLabel7
    '
    Me.UltraLabel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.UltraLabel7.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Etched
    Me.UltraLabel7.Location = New System.Drawing.Point(6, 297)
    Me.UltraLabel7.Name = "UltraLabel7"
    Me.UltraLabel7.Size = New System.Drawing.Size(236, 1)
    Me.UltraLabel7.TabIndex = 49
    '
    'UltraLabel1
    '
    Me.UltraLabel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Appearance5.BackColor = System.Drawing.Color.Transparent
    Me.UltraLabel1.Appearance = Appearance5
    Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
    Me.UltraLabel1.Location = New System.Drawing.Point(100, 266)
    Me.UltraLabel1.Name = "UltraLabel1"
    Me.UltraLabel1.Size = New System.Drawing.Size(107, 21)
    Me.UltraLabel1.TabIndex = 48
    Me.UltraLabel1.Text = "Timeout (ms)"
    '
    'tiText
    '
    Me.tiText.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Appearance6.BackColor = System.Drawing.Color.Transparent
    Me.tiText.Appearance = Appearance6
    Me.tiText.BackColor = System.Drawing.Color.Transparent
    Me.tiText.Location = New System.Drawing.Point(43, 266)
    Me.tiText.Name = "tiText"
    Me.tiText.Size = New System.Drawing.Size(39, 21)
    Me.tiText.TabIndex = 47
    Me.tiText.Text = "255"
    '
    'tiScroll
    '
    Me.tiScroll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.tiScroll.Location = New System.Drawing.Point(25, 265)
    Me.tiScroll.Name = "tiScroll"
    Me.tiScroll.NonAutoSize = New System.Drawing.Size(80, 17)
    Me.tiScroll.ScrollBarInfo.Enabled = True
    Me.tiScroll.ScrollBarInfo.SetFocusOnClick = True
    Me.tiScroll.ScrollBarInfo.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2007
    Me.tiScroll.Size = New System.Drawing.Size(74, 21)
    Me.tiScroll.TabIndex = 46
    '
    'tiGauge
    '
    Me.tiGauge.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.tiGauge.BackColor = System.Drawing.Color.Transparent
    MultiStopLinearGradientBrushElement1.Angle = 90
    ColorStop1.Color = System.Drawing.Color.Black
    ColorStop4.Color = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
    ColorStop4.Stop = 0.6791444!
    ColorStop5.Color = System.Drawing.Color.White
    ColorStop5.Stop = 1.0!
    MultiStopLinearGradientBrushElement1.ColorStops.Add(ColorStop1)
    MultiStopLinearGradientBrushElement1.ColorStops.Add(ColorStop4)
    MultiStopLinearGradientBrushElement1.ColorStops.Add(ColorStop5)
    LinearGauge1.BrushElements.Add(MultiStopLinearGradientBrushElement1)
    LinearGauge1.CornerExtent = 10.0!
    LinearGauge1.Margin = New Infragistics.UltraGauge.Resources.Margin(2.0!, 10.0!, 2.0!, 10.0!, Infragistics.UltraGauge.Resources.Measure.Pixels)
    SimpleGradientBrushElement1.EndColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    SimpleGradientBrushElement1.StartColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    LinearGaugeScale1.BrushElements.Add(SimpleGradientBrushElement1)
    LinearGaugeScale1.EndExtent = 98.0!
    LinearGaugeScale1.InnerExtent = 50.0!
    LinearGaugeScale1.OuterExtent = 95.0!
    SolidFillBrushElement1.Color = System.Drawing.Color.White
    LinearGaugeRange1.BrushElements.Add(SolidFillBrushElement1)
    LinearGaugeRange1.EndValue = 100
    LinearGaugeRange1.OuterExtent = 80.0!
    LinearGaugeRange1.StartValue = 0
    LinearGaugeScale1.Ranges.Add(LinearGaugeRange1)
    LinearGaugeScale1.StartExtent = 2.0!
    NumericAxis1.EndValue = 100.0!
    NumericAxis1.TickmarkInterval = 6.0!
    LinearGaugeScale4.Axes.Add(NumericAxis1)
    LinearGaugeScale4.EndExtent = 90.0!
    SolidFillBrushElement2.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
    LinearGaugeScale4.MajorTickmarks.BrushElements.Add(SolidFillBrushElement2)
    LinearGaugeScale4.MajorTickmarks.EndExtent = 27.0!
    LinearGaugeScale4.MajorTickmarks.StartExtent = 22.0!
    LinearGaugeScale4.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Black
    LinearGaugeScale4.MajorTickmarks.StrokeElement.Thickness = 2.0!
    LinearGaugeScale4.StartExtent = 10.0!
    NumericAxis2.TickmarkInterval = 12.0!
    LinearGaugeScale5.Axes.Add(NumericAxis2)
    LinearGaugeScale5.EndExtent = 90.0!
    LinearGaugeScale5.MajorTickmarks.EndExtent = 28.0!
    LinearGaugeScale5.MajorTickmarks.StartExtent = 20.0!
    LinearGaugeScale5.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Gray
    SimpleGradientBrushElement6.EndColor = System.Drawing.Color.Gainsboro
    SimpleGradientBrushElement6.StartColor = System.Drawing.Color.LightGray
    LinearGaugeRange6.BrushElements.Add(SimpleGradientBrushElement6)
    LinearGaugeRange6.EndValue = 100
    LinearGaugeRange6.InnerExtent = 20.0!
    LinearGaugeRange6.OuterExtent = 30.0!
    LinearGaugeRange6.StartValue = 0
    SolidFillBrushElement3.Color = System.Drawing.Color.Gray
    StrokeElement1.BrushElements.Add(SolidFillBrushElement3)
    LinearGaugeRange6.StrokeElement = StrokeElement1
    LinearGaugeScale5.Ranges.Add(LinearGaugeRange6)
    LinearGaugeScale5.StartExtent = 10.0!
    StrokeElement2.Color = System.Drawing.Color.Transparent
    LinearGaugeScale5.StrokeElement = StrokeElement2
    NumericAxis3.EndValue = 100.0!
    NumericAxis3.TickmarkInterval = 25.0!
    LinearGaugeScale6.Axes.Add(NumericAxis3)
    LinearGaugeScale6.EndExtent = 90.0!
    SolidFillBrushElement4.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(22, Byte), Integer))
    LinearGaugeScale6.MajorTickmarks.BrushElements.Add(SolidFillBrushElement4)
    LinearGaugeScale6.MajorTickmarks.EndExtent = 38.0!
    LinearGaugeScale6.MajorTickmarks.StartExtent = 20.0!
    LinearGaugeScale6.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
    LinearGaugeScale6.StartExtent = 10.0!
    NumericAxis4.EndValue = 255.0!
    NumericAxis4.TickmarkInterval = 85.0!
    LinearGaugeScale7.Axes.Add(NumericAxis4)
    LinearGaugeScale7.EndExtent = 90.0!
    SimpleGradientBrushElement7.EndColor = System.Drawing.Color.DimGray
    SimpleGradientBrushElement7.GradientStyle = Infragistics.UltraGauge.Resources.Gradient.BackwardDiagonal
    SimpleGradientBrushElement7.StartColor = System.Drawing.Color.Black
    LinearGaugeScale7.Labels.BrushElements.Add(SimpleGradientBrushElement7)
    LinearGaugeScale7.Labels.Extent = 67.0!
    LinearGaugeScale7.Labels.Font = New System.Drawing.Font("Arial Black", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
    LinearGaugeScale7.Labels.Shadow.BrushElements.Add(SolidFillBrushElement5)
    LinearGaugeScale7.Labels.Shadow.Depth = 2
    LinearGaugeScale7.Labels.ZPosition = Infragistics.UltraGauge.Resources.LinearTickmarkZPosition.Behind
    SolidFillBrushElement6.Color = System.Drawing.Color.White
    LinearGaugeScale7.MajorTickmarks.BrushElements.Add(SolidFillBrushElement6)
    LinearGaugeScale7.MajorTickmarks.EndExtent = 40.0!
    LinearGaugeScale7.MajorTickmarks.EndWidth = 2
    LinearGaugeScale7.MajorTickmarks.StartExtent = 20.0!
    LinearGaugeScale7.MajorTickmarks.StartWidth = 2
    LinearGaugeScale7.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.DimGray
    RadialGradientBrushElement1.CenterColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer))
    RadialGradientBrushElement1.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement1.CenterPoint"), System.Drawing.PointF)
    RadialGradientBrushElement1.FocusScales = CType(resources.GetObject("RadialGradientBrushElement1.FocusScales"), System.Drawing.PointF)
    RadialGradientBrushElement1.SurroundColor = System.Drawing.Color.FromArgb(CType(CType(86, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(176, Byte), Integer))
    LinearGaugeNeedle10.BrushElements.Add(RadialGradientBrushElement1)
    LinearGaugeNeedle10.EndExtent = 40.0!
    LinearGaugeNeedle10.MidExtent = 14.0!
    LinearGaugeNeedle10.MidWidth = 15.0!
    LinearGaugeNeedle10.Precision = 0
    LinearGaugeNeedle10.Shadow.Angle = 28.0!
    SolidFillBrushElement7.Color = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
    LinearGaugeNeedle10.Shadow.BrushElements.Add(SolidFillBrushElement7)
    LinearGaugeNeedle10.Shadow.Depth = 2
    StrokeElement3.Thickness = 0.0!
    LinearGaugeNeedle10.Shadow.StrokeElement = StrokeElement3
    LinearGaugeNeedle10.StartExtent = 15.0!
    LinearGaugeNeedle10.StartWidth = 14.0!
    LinearGaugeNeedle10.StrokeElement.Color = System.Drawing.Color.Transparent
    LinearGaugeNeedle10.StrokeElement.Thickness = 0.0!
    LinearGaugeNeedle10.Value = 65
    LinearGaugeScale7.Markers.Add(LinearGaugeNeedle10)
    LinearGaugeScale7.MinorTickmarks.EndExtent = 75.0!
    LinearGaugeScale7.MinorTickmarks.Frequency = 0.2
    LinearGaugeScale7.MinorTickmarks.StartExtent = 65.0!
    LinearGaugeScale7.MinorTickmarks.StrokeElement.Color = System.Drawing.Color.Transparent
    LinearGaugeScale7.StartExtent = 10.0!
    LinearGauge1.Scales.Add(LinearGaugeScale1)
    LinearGauge1.Scales.Add(LinearGaugeScale4)
    LinearGauge1.Scales.Add(LinearGaugeScale5)
    LinearGauge1.Scales.Add(LinearGaugeScale6)
    LinearGauge1.Scales.Add(LinearGaugeScale7)
    SolidFillBrushElement8.Color = System.Drawing.Color.Silver
    StrokeElement4.BrushElements.Add(SolidFillBrushElement8)
    LinearGauge1.StrokeElement = StrokeElement4
    Me.tiGauge.Gauges.Add(LinearGauge1)
    Me.tiGauge.Location = New System.Drawing.Point(22, 225)
    Me.tiGauge.Name = "tiGauge"
    Me.tiGauge.Size = New System.Drawing.Size(186, 50)
    Me.tiGauge.TabIndex = 45
    '
    'psText
    '
    Me.psText.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Appearance7.BackColor = System.Drawing.Color.Transparent
    Me.psText.Appearance = Appearance7
    Me.psText.BackColor = System.Drawing.Color.Transparent
    Me.psText.Location = New System.Drawing.Point(43, 405)
    Me.psText.Name = "psText"
    Me.psText.Size = New System.Drawing.Size(39, 21)
    Me.psText.TabIndex = 44
    Me.psText.Text = "64"
    '
    'psScroll
    '
    Me.psScroll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.psScroll.Location = New System.Drawing.Point(25, 404)
    Me.psScroll.Name = "psScroll"
    Me.psScroll.NonAutoSize = New System.Drawing.Size(80, 17)
    Me.psScroll.ScrollBarInfo.Enabled = True
    Me.psScroll.ScrollBarInfo.SetFocusOnClick = True
    Me.psScroll.ScrollBarInfo.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2007
    Me.psScroll.Size = New System.Drawing.Size(74, 21)
    Me.psScroll.TabIndex = 43
    '
    'UltraLabel6
    '
    Me.UltraLabel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Appearance8.BackColor = System.Drawing.Color.Transparent
    Me.UltraLabel6.Appearance = Appearance8
    Me.UltraLabel6.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
    Me.UltraLabel6.Location = New System.Drawing.Point(100, 470)
    Me.UltraLabel6.Name = "UltraLabel6"
    Me.UltraLabel6.Size = New System.Drawing.Size(108, 21)
    Me.UltraLabel6.TabIndex = 42
    Me.UltraLabel6.Text = "Packet Frequency"
    '
    'UltraLabel5
    '
    Me.UltraLabel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Appearance9.BackColor = System.Drawing.Color.Transparent
    Me.UltraLabel5.Appearance = Appearance9
    Me.UltraLabel5.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
    Me.UltraLabel5.Location = New System.Drawing.Point(100, 405)
    Me.UltraLabel5.Name = "UltraLabel5"
    Me.UltraLabel5.Size = New System.Drawing.Size(109, 21)
    Me.UltraLabel5.TabIndex = 41
    Me.UltraLabel5.Text = "Packet Size"
    '
    'UltraLabel4
    '
    Me.UltraLabel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Appearance10.BackColor = System.Drawing.Color.Transparent
    Me.UltraLabel4.Appearance = Appearance10
    Me.UltraLabel4.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
    Me.UltraLabel4.Location = New System.Drawing.Point(100, 337)
    Me.UltraLabel4.Name = "UltraLabel4"
    Me.UltraLabel4.Size = New System.Drawing.Size(107, 21)
    Me.UltraLabel4.TabIndex = 40
    Me.UltraLabel4.Text = "Time To Live (TTL)"
    '
    'ttlText
    '
    Me.ttlText.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Appearance11.BackColor = System.Drawing.Color.Transparent
    Me.ttlText.Appearance = Appearance11
    Me.ttlText.BackColor = System.Drawing.Color.Transparent
    Me.ttlText.Location = New System.Drawing.Point(43, 337)
    Me.ttlText.Name = "ttlText"
    Me.ttlText.Size = New System.Drawing.Size(39, 21)
    Me.ttlText.TabIndex = 36
    Me.ttlText.Text = "255"
    '
    'ttlScroll
    '
    Me.ttlScroll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.ttlScroll.Location = New System.Drawing.Point(25, 336)
    Me.ttlScroll.Name = "ttlScroll"
    Me.ttlScroll.NonAutoSize = New System.Drawing.Size(80, 17)
    Me.ttlScroll.ScrollBarInfo.Enabled = True
    Me.ttlScroll.ScrollBarInfo.SetFocusOnClick = True
    Me.ttlScroll.ScrollBarInfo.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2007
    Me.ttlScroll.Size = New System.Drawing.Size(74, 21)
    Me.ttlScroll.TabIndex = 35
    '
    'UltraLabel3
    '
    Me.UltraLabel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.UltraLabel3.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Etched
    Me.UltraLabel3.Location = New System.Drawing.Point(5, 429)
    Me.UltraLabel3.Name = "UltraLabel3"
    Me.UltraLabel3.Size = New System.Drawing.Size(236, 1)
    Me.UltraLabel3.TabIndex = 34
    '
    'UltraLabel2
    '
    Me.UltraLabel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.UltraLabel2.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Etched
    Me.UltraLabel2.Location = New System.Drawing.Point(6, 366)
    Me.UltraLabel2.Name = "UltraLabel2"
    Me.UltraLabel2.Size = New System.Drawing.Size(236, 1)
    Me.UltraLabel2.TabIndex = 33
    '
    'pfText
    '
    Me.pfText.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Appearance12.BackColor = System.Drawing.Color.Transparent
    Me.pfText.Appearance = Appearance12
    Me.pfText.BackColor = System.Drawing.Color.Transparent
    Me.pfText.Location = New System.Drawing.Point(43, 470)
    Me.pfText.Name = "pfText"
    Me.pfText.Size = New System.Drawing.Size(39, 21)
    Me.pfText.TabIndex = 32
    Me.pfText.Text = "1"
    '
    'pfScroll
    '
    Me.pfScroll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.pfScroll.Location = New System.Drawing.Point(25, 469)
    Me.pfScroll.Name = "pfScroll"
    Me.pfScroll.NonAutoSize = New System.Drawing.Size(80, 17)
    Me.pfScroll.ScrollBarInfo.Enabled = True
    Appearance14.BackColor = System.Drawing.Color.Transparent
    ScrollBarLook1.Appearance = Appearance14
    Me.pfScroll.ScrollBarInfo.ScrollBarLook = ScrollBarLook1
    Me.pfScroll.ScrollBarInfo.SetFocusOnClick = True
    Me.pfScroll.ScrollBarInfo.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2007
    Me.pfScroll.Size = New System.Drawing.Size(74, 21)
    Me.pfScroll.TabIndex = 31
    '
    'Gaugepktfreq
    '
    Me.Gaugepktfreq.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Gaugepktfreq.BackColor = System.Drawing.Color.Transparent
    MultiStopLinearGradientBrushElement2.Angle = 90
    ColorStop2.Color = System.Drawing.Color.Black
    ColorStop3.Color = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
    ColorStop3.Stop = 0.6791444!
    ColorStop6.Color = System.Drawing.Color.White
    ColorStop6.Stop = 1.0!
    MultiStopLinearGradientBrushElement2.ColorStops.Add(ColorStop2)
    MultiStopLinearGradientBrushElement2.ColorStops.Add(ColorStop3)
    MultiStopLinearGradientBrushElement2.ColorStops.Add(ColorStop6)
    LinearGauge2.BrushElements.Add(MultiStopLinearGradientBrushElement2)
    LinearGauge2.CornerExtent = 10.0!
    LinearGauge2.Margin = New Infragistics.UltraGauge.Resources.Margin(2.0!, 10.0!, 2.0!, 10.0!, Infragistics.UltraGauge.Resources.Measure.Pixels)
    SimpleGradientBrushElement8.EndColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    SimpleGradientBrushElement8.StartColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    LinearGaugeScale11.BrushElements.Add(SimpleGradientBrushElement8)
    LinearGaugeScale11.EndExtent = 98.0!
    LinearGaugeScale11.InnerExtent = 50.0!
    LinearGaugeScale11.OuterExtent = 95.0!
    SolidFillBrushElement9.Color = System.Drawing.Color.White
    LinearGaugeRange7.BrushElements.Add(SolidFillBrushElement9)
    LinearGaugeRange7.EndValue = 100
    LinearGaugeRange7.OuterExtent = 80.0!
    LinearGaugeRange7.StartValue = 0
    LinearGaugeScale11.Ranges.Add(LinearGaugeRange7)
    LinearGaugeScale11.StartExtent = 2.0!
    NumericAxis5.EndValue = 100.0!
    NumericAxis5.TickmarkInterval = 6.0!
    LinearGaugeScale12.Axes.Add(NumericAxis5)
    LinearGaugeScale12.EndExtent = 90.0!
    SolidFillBrushElement10.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
    LinearGaugeScale12.MajorTickmarks.BrushElements.Add(SolidFillBrushElement10)
    LinearGaugeScale12.MajorTickmarks.EndExtent = 27.0!
    LinearGaugeScale12.MajorTickmarks.StartExtent = 22.0!
    LinearGaugeScale12.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Black
    LinearGaugeScale12.MajorTickmarks.StrokeElement.Thickness = 2.0!
    LinearGaugeScale12.StartExtent = 10.0!
    NumericAxis6.TickmarkInterval = 12.0!
    LinearGaugeScale13.Axes.Add(NumericAxis6)
    LinearGaugeScale13.EndExtent = 90.0!
    LinearGaugeScale13.MajorTickmarks.EndExtent = 28.0!
    LinearGaugeScale13.MajorTickmarks.StartExtent = 20.0!
    LinearGaugeScale13.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Gray
    SimpleGradientBrushElement9.EndColor = System.Drawing.Color.Gainsboro
    SimpleGradientBrushElement9.StartColor = System.Drawing.Color.LightGray
    LinearGaugeRange9.BrushElements.Add(SimpleGradientBrushElement9)
    LinearGaugeRange9.EndValue = 100
    LinearGaugeRange9.InnerExtent = 20.0!
    LinearGaugeRange9.OuterExtent = 30.0!
    LinearGaugeRange9.StartValue = 0
    SolidFillBrushElement11.Color = System.Drawing.Color.Gray
    StrokeElement5.BrushElements.Add(SolidFillBrushElement11)
    LinearGaugeRange9.StrokeElement = StrokeElement5
    LinearGaugeScale13.Ranges.Add(LinearGaugeRange9)
    LinearGaugeScale13.StartExtent = 10.0!
    StrokeElement6.Color = System.Drawing.Color.Transparent
    LinearGaugeScale13.StrokeElement = StrokeElement6
    NumericAxis7.EndValue = 100.0!
    NumericAxis7.TickmarkInterval = 25.0!
    LinearGaugeScale14.Axes.Add(NumericAxis7)
    LinearGaugeScale14.EndExtent = 90.0!
    SolidFillBrushElement12.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(22, Byte), Integer))
    LinearGaugeScale14.MajorTickmarks.BrushElements.Add(SolidFillBrushElement12)
    LinearGaugeScale14.MajorTickmarks.EndExtent = 38.0!
    LinearGaugeScale14.MajorTickmarks.StartExtent = 20.0!
    LinearGaugeScale14.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
    LinearGaugeScale14.StartExtent = 10.0!
    NumericAxis8.EndValue = 255.0!
    NumericAxis8.TickmarkInterval = 85.0!
    LinearGaugeScale15.Axes.Add(NumericAxis8)
    LinearGaugeScale15.EndExtent = 90.0!
    SimpleGradientBrushElement10.EndColor = System.Drawing.Color.DimGray
    SimpleGradientBrushElement10.GradientStyle = Infragistics.UltraGauge.Resources.Gradient.BackwardDiagonal
    SimpleGradientBrushElement10.StartColor = System.Drawing.Color.Black
    LinearGaugeScale15.Labels.BrushElements.Add(SimpleGradientBrushElement10)
    LinearGaugeScale15.Labels.Extent = 67.0!
    LinearGaugeScale15.Labels.Font = New System.Drawing.Font("Arial Black", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
    LinearGaugeScale15.Labels.Shadow.BrushElements.Add(SolidFillBrushElement13)
    LinearGaugeScale15.Labels.Shadow.Depth = 2
    LinearGaugeScale15.Labels.ZPosition = Infragistics.UltraGauge.Resources.LinearTickmarkZPosition.Behind
    SolidFillBrushElement14.Color = System.Drawing.Color.White
    LinearGaugeScale15.MajorTickmarks.BrushElements.Add(SolidFillBrushElement14)
    LinearGaugeScale15.MajorTickmarks.EndExtent = 40.0!
    LinearGaugeScale15.MajorTickmarks.EndWidth = 2
    LinearGaugeScale15.MajorTickmarks.StartExtent = 20.0!
    LinearGaugeScale15.MajorTickmarks.StartWidth = 2
    LinearGaugeScale15.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.DimGray
    RadialGradientBrushElement2.CenterColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer))
    RadialGradientBrushElement2.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement2.CenterPoint"), System.Drawing.PointF)
    RadialGradientBrushElement2.FocusScales = CType(resources.GetObject("RadialGradientBrushElement2.FocusScales"), System.Drawing.PointF)
    RadialGradientBrushElement2.SurroundColor = System.Drawing.Color.FromArgb(CType(CType(86, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(176, Byte), Integer))
    LinearGaugeNeedle1.BrushElements.Add(RadialGradientBrushElement2)
    LinearGaugeNeedle1.EndExtent = 40.0!
    LinearGaugeNeedle1.MidExtent = 14.0!
    LinearGaugeNeedle1.MidWidth = 15.0!
    LinearGaugeNeedle1.Precision = 0
    LinearGaugeNeedle1.Shadow.Angle = 28.0!
    SolidFillBrushElement15.Color = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
    LinearGaugeNeedle1.Shadow.BrushElements.Add(SolidFillBrushElement15)
    LinearGaugeNeedle1.Shadow.Depth = 2
    StrokeElement7.Thickness = 0.0!
    LinearGaugeNeedle1.Shadow.StrokeElement = StrokeElement7
    LinearGaugeNeedle1.StartExtent = 15.0!
    LinearGaugeNeedle1.StartWidth = 14.0!
    LinearGaugeNeedle1.StrokeElement.Color = System.Drawing.Color.Transparent
    LinearGaugeNeedle1.StrokeElement.Thickness = 0.0!
    LinearGaugeNeedle1.Value = 65
    LinearGaugeScale15.Markers.Add(LinearGaugeNeedle1)
    LinearGaugeScale15.MinorTickmarks.EndExtent = 75.0!
    LinearGaugeScale15.MinorTickmarks.Frequency = 0.2
    LinearGaugeScale15.MinorTickmarks.StartExtent = 65.0!
    LinearGaugeScale15.MinorTickmarks.StrokeElement.Color = System.Drawing.Color.Transparent
    LinearGaugeScale15.StartExtent = 10.0!
    LinearGauge2.Scales.Add(LinearGaugeScale11)
    LinearGauge2.Scales.Add(LinearGaugeScale12)
    LinearGauge2.Scales.Add(LinearGaugeScale13)
    LinearGauge2.Scales.Add(LinearGaugeScale14)
    LinearGauge2.Scales.Add(LinearGaugeScale15)
    SolidFillBrushElement16.Color = System.Drawing.Color.Silver
    StrokeElement8.BrushElements.Add(SolidFillBrushElement16)
    LinearGauge2.StrokeElement = StrokeElement8
    Me.Gaugepktfreq.Gauges.Add(LinearGauge2)
    Me.Gaugepktfreq.Location = New System.Drawing.Point(22, 429)
    Me.Gaugepktfreq.Name = "Gaugepktfreq"
    Me.Gaugepktfreq.Size = New System.Drawing.Size(186, 50)
    Me.Gaugepktfreq.TabIndex = 30
    '
    'psGuage
    '
    Me.psGuage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.psGuage.BackColor = System.Drawing.Color.Transparent
    MultiStopLinearGradientBrushElement4.Angle = 90
    ColorStop8.Color = System.Drawing.Color.Black
    ColorStop9.Color = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
    ColorStop9.Stop = 0.6791444!
    ColorStop10.Color = System.Drawing.Color.White
    ColorStop10.Stop = 1.0!
    MultiStopLinearGradientBrushElement4.ColorStops.Add(ColorStop8)
    MultiStopLinearGradientBrushElement4.ColorStops.Add(ColorStop9)
    MultiStopLinearGradientBrushElement4.ColorStops.Add(ColorStop10)
    LinearGauge4.BrushElements.Add(MultiStopLinearGradientBrushElement4)
    LinearGauge4.CornerExtent = 10.0!
    LinearGauge4.Margin = New Infragistics.UltraGauge.Resources.Margin(2.0!, 10.0!, 2.0!, 10.0!, Infragistics.UltraGauge.Resources.Measure.Pixels)
    SimpleGradientBrushElement11.EndColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    SimpleGradientBrushElement11.StartColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    LinearGaugeScale16.BrushElements.Add(SimpleGradientBrushElement11)
    LinearGaugeScale16.EndExtent = 98.0!
    LinearGaugeScale16.InnerExtent = 50.0!
    LinearGaugeScale16.OuterExtent = 95.0!
    SolidFillBrushElement17.Color = System.Drawing.Color.White
    LinearGaugeRange11.BrushElements.Add(SolidFillBrushElement17)
    LinearGaugeRange11.EndValue = 100
    LinearGaugeRange11.OuterExtent = 80.0!
    LinearGaugeRange11.StartValue = 0
    LinearGaugeScale16.Ranges.Add(LinearGaugeRange11)
    LinearGaugeScale16.StartExtent = 2.0!
    NumericAxis9.EndValue = 100.0!
    NumericAxis9.TickmarkInterval = 6.0!
    LinearGaugeScale17.Axes.Add(NumericAxis9)
    LinearGaugeScale17.EndExtent = 90.0!
    SolidFillBrushElement18.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
    LinearGaugeScale17.MajorTickmarks.BrushElements.Add(SolidFillBrushElement18)
    LinearGaugeScale17.MajorTickmarks.EndExtent = 27.0!
    LinearGaugeScale17.MajorTickmarks.StartExtent = 22.0!
    LinearGaugeScale17.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Black
    LinearGaugeScale17.MajorTickmarks.StrokeElement.Thickness = 2.0!
    LinearGaugeScale17.StartExtent = 10.0!
    NumericAxis10.TickmarkInterval = 12.0!
    LinearGaugeScale18.Axes.Add(NumericAxis10)
    LinearGaugeScale18.EndExtent = 90.0!
    LinearGaugeScale18.MajorTickmarks.EndExtent = 28.0!
    LinearGaugeScale18.MajorTickmarks.StartExtent = 20.0!
    LinearGaugeScale18.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Gray
    SimpleGradientBrushElement13.EndColor = System.Drawing.Color.Gainsboro
    SimpleGradientBrushElement13.StartColor = System.Drawing.Color.LightGray
    LinearGaugeRange14.BrushElements.Add(SimpleGradientBrushElement13)
    LinearGaugeRange14.EndValue = 100
    LinearGaugeRange14.InnerExtent = 20.0!
    LinearGaugeRange14.OuterExtent = 30.0!
    LinearGaugeRange14.StartValue = 0
    SolidFillBrushElement19.Color = System.Drawing.Color.Gray
    StrokeElement9.BrushElements.Add(SolidFillBrushElement19)
    LinearGaugeRange14.StrokeElement = StrokeElement9
    LinearGaugeScale18.Ranges.Add(LinearGaugeRange14)
    LinearGaugeScale18.StartExtent = 10.0!
    StrokeElement11.Color = System.Drawing.Color.Transparent
    LinearGaugeScale18.StrokeElement = StrokeElement11
    NumericAxis11.EndValue = 100.0!
    NumericAxis11.TickmarkInterval = 25.0!
    LinearGaugeScale19.Axes.Add(NumericAxis11)
    LinearGaugeScale19.EndExtent = 90.0!
    SolidFillBrushElement20.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(22, Byte), Integer))
    LinearGaugeScale19.MajorTickmarks.BrushElements.Add(SolidFillBrushElement20)
    LinearGaugeScale19.MajorTickmarks.EndExtent = 38.0!
    LinearGaugeScale19.MajorTickmarks.StartExtent = 20.0!
    LinearGaugeScale19.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
    LinearGaugeScale19.StartExtent = 10.0!
    NumericAxis12.EndValue = 255.0!
    NumericAxis12.TickmarkInterval = 85.0!
    LinearGaugeScale20.Axes.Add(NumericAxis12)
    LinearGaugeScale20.EndExtent = 90.0!
    SimpleGradientBrushElement14.EndColor = System.Drawing.Color.DimGray
    SimpleGradientBrushElement14.GradientStyle = Infragistics.UltraGauge.Resources.Gradient.BackwardDiagonal
    SimpleGradientBrushElement14.StartColor = System.Drawing.Color.Black
    LinearGaugeScale20.Labels.BrushElements.Add(SimpleGradientBrushElement14)
    LinearGaugeScale20.Labels.Extent = 67.0!
    LinearGaugeScale20.Labels.Font = New System.Drawing.Font("Arial Black", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
    LinearGaugeScale20.Labels.Shadow.BrushElements.Add(SolidFillBrushElement21)
    LinearGaugeScale20.Labels.Shadow.Depth = 2
    LinearGaugeScale20.Labels.ZPosition = Infragistics.UltraGauge.Resources.LinearTickmarkZPosition.Behind
    SolidFillBrushElement22.Color = System.Drawing.Color.White
    LinearGaugeScale20.MajorTickmarks.BrushElements.Add(SolidFillBrushElement22)
    LinearGaugeScale20.MajorTickmarks.EndExtent = 40.0!
    LinearGaugeScale20.MajorTickmarks.EndWidth = 2
    LinearGaugeScale20.MajorTickmarks.StartExtent = 20.0!
    LinearGaugeScale20.MajorTickmarks.StartWidth = 2
    LinearGaugeScale20.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.DimGray
    RadialGradientBrushElement3.CenterColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer))
    RadialGradientBrushElement3.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement3.CenterPoint"), System.Drawing.PointF)
    RadialGradientBrushElement3.FocusScales = CType(resources.GetObject("RadialGradientBrushElement3.FocusScales"), System.Drawing.PointF)
    RadialGradientBrushElement3.SurroundColor = System.Drawing.Color.FromArgb(CType(CType(86, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(176, Byte), Integer))
    LinearGaugeNeedle2.BrushElements.Add(RadialGradientBrushElement3)
    LinearGaugeNeedle2.EndExtent = 40.0!
    LinearGaugeNeedle2.MidExtent = 14.0!
    LinearGaugeNeedle2.MidWidth = 15.0!
    LinearGaugeNeedle2.Precision = 0
    LinearGaugeNeedle2.Shadow.Angle = 28.0!
    SolidFillBrushElement23.Color = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
    LinearGaugeNeedle2.Shadow.BrushElements.Add(SolidFillBrushElement23)
    LinearGaugeNeedle2.Shadow.Depth = 2
    StrokeElement10.Thickness = 0.0!
    LinearGaugeNeedle2.Shadow.StrokeElement = StrokeElement10
    LinearGaugeNeedle2.StartExtent = 15.0!
    LinearGaugeNeedle2.StartWidth = 14.0!
    LinearGaugeNeedle2.StrokeElement.Color = System.Drawing.Color.Transparent
    LinearGaugeNeedle2.StrokeElement.Thickness = 0.0!
    LinearGaugeNeedle2.Value = 65
    LinearGaugeScale20.Markers.Add(LinearGaugeNeedle2)
    LinearGaugeScale20.MinorTickmarks.EndExtent = 75.0!
    LinearGaugeScale20.MinorTickmarks.Frequency = 0.2
    LinearGaugeScale20.MinorTickmarks.StartExtent = 65.0!
    LinearGaugeScale20.MinorTickmarks.StrokeElement.Color = System.Drawing.Color.Transparent
    LinearGaugeScale20.StartExtent = 10.0!
    LinearGauge4.Scales.Add(LinearGaugeScale16)
    LinearGauge4.Scales.Add(LinearGaugeScale17)
    LinearGauge4.Scales.Add(LinearGaugeScale18)
    LinearGauge4.Scales.Add(LinearGaugeScale19)
    LinearGauge4.Scales.Add(LinearGaugeScale20)
    SolidFillBrushElement24.Color = System.Drawing.Color.Silver
    StrokeElement12.BrushElements.Add(SolidFillBrushElement24)
    LinearGauge4.StrokeElement = StrokeElement12
    Me.psGuage.Gauges.Add(LinearGauge4)
    Me.psGuage.Location = New System.Drawing.Point(22, 364)
    Me.psGuage.Name = "psGuage"
    Me.psGuage.Size = New System.Drawing.Size(186, 50)
    Me.psGuage.TabIndex = 29
    '
    'gaugedash
    '
    Me.gaugedash.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.gaugedash.BackColor = System.Drawing.Color.Transparent
    Me.gaugedash.Enabled = False
    SimpleGradientBrushElement15.EndColor = System.Drawing.Color.DimGray
    SimpleGradientBrushElement15.RelativeBounds = New System.Drawing.Rectangle(0, 0, 100, 100)
    SimpleGradientBrushElement15.RelativeBoundsMeasure = Infragistics.UltraGauge.Resources.Measure.Percent
    SimpleGradientBrushElement15.StartColor = System.Drawing.Color.DarkGray
    SimpleGradientBrushElement16.EndColor = System.Drawing.Color.LightGray
    SimpleGradientBrushElement16.RelativeBounds = New System.Drawing.Rectangle(2, 2, 96, 96)
    SimpleGradientBrushElement16.RelativeBoundsMeasure = Infragistics.UltraGauge.Resources.Measure.Percent
    SimpleGradientBrushElement16.StartColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    SimpleGradientBrushElement17.EndColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    SimpleGradientBrushElement17.RelativeBounds = New System.Drawing.Rectangle(3, 3, 94, 94)
    SimpleGradientBrushElement17.RelativeBoundsMeasure = Infragistics.UltraGauge.Resources.Measure.Percent
    SimpleGradientBrushElement17.StartColor = System.Drawing.Color.Black
    MultiStopRadialGradientBrushElement1.CenterPoint = CType(resources.GetObject("MultiStopRadialGradientBrushElement1.CenterPoint"), System.Drawing.PointF)
    ColorStop11.Color = System.Drawing.Color.Black
    ColorStop12.Color = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(113, Byte), Integer), CType(CType(127, Byte), Integer))
    ColorStop12.Stop = 0.2647059!
    ColorStop13.Color = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(125, Byte), Integer))
    ColorStop13.Stop = 1.0!
    MultiStopRadialGradientBrushElement1.ColorStops.Add(ColorStop11)
    MultiStopRadialGradientBrushElement1.ColorStops.Add(ColorStop12)
    MultiStopRadialGradientBrushElement1.ColorStops.Add(ColorStop13)
    MultiStopRadialGradientBrushElement1.FocusScales = CType(resources.GetObject("MultiStopRadialGradientBrushElement1.FocusScales"), System.Drawing.PointF)
    MultiStopRadialGradientBrushElement1.RelativeBounds = New System.Drawing.Rectangle(11, 11, 78, 78)
    MultiStopRadialGradientBrushElement1.RelativeBoundsMeasure = Infragistics.UltraGauge.Resources.Measure.Percent
    BrushElementGroup1.BrushElements.Add(SimpleGradientBrushElement15)
    BrushElementGroup1.BrushElements.Add(SimpleGradientBrushElement16)
    BrushElementGroup1.BrushElements.Add(SimpleGradientBrushElement17)
    BrushElementGroup1.BrushElements.Add(MultiStopRadialGradientBrushElement1)
    RadialGauge1.Dial.BrushElements.Add(BrushElementGroup1)
    RadialGauge1.OverDial.BoundsMeasure = Infragistics.UltraGauge.Resources.Measure.Percent
    RadialGauge1.OverDial.CornerExtent = 0.0!
    RadialGauge1.OverDial.InnerExtent = 0.0!
    RadialGauge1.OverDial.StrokeElement.Thickness = 0.0!
    NumericAxis13.EndValue = 300.0!
    NumericAxis13.TickmarkInterval = 25.0!
    RadialGaugeScale1.Axes.Add(NumericAxis13)
    RadialGaugeScale1.BrushElements.Add(SolidFillBrushElement25)
    RadialGaugeScale1.EndAngle = 450.0!
    SolidFillBrushElement26.Color = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer), CType(CType(210, Byte), Integer))
    RadialGaugeScale1.Labels.BrushElements.Add(SolidFillBrushElement26)
    RadialGaugeScale1.Labels.Extent = 86.0!
    RadialGaugeScale1.Labels.Font = New System.Drawing.Font("Franklin Gothic Medium", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
    RadialGaugeScale1.Labels.Orientation = Infragistics.UltraGauge.Resources.RadialLabelOrientation.Horizontal
    RadialGaugeScale1.Labels.Shadow.BrushElements.Add(SolidFillBrushElement27)
    RadialGaugeScale1.Labels.Shadow.Depth = 2
    RadialGaugeScale1.Labels.SpanMaximum = 18.0!
    SolidFillBrushElement28.Color = System.Drawing.Color.White
    RadialGaugeScale1.MajorTickmarks.BrushElements.Add(SolidFillBrushElement28)
    RadialGaugeScale1.MajorTickmarks.EndExtent = 75.0!
    RadialGaugeScale1.MajorTickmarks.StartExtent = 70.0!
    RadialGaugeScale1.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.White
    SimpleGradientBrushElement18.EndColor = System.Drawing.Color.White
    SimpleGradientBrushElement18.GradientStyle = Infragistics.UltraGauge.Resources.Gradient.Elliptical
    SimpleGradientBrushElement18.StartColor = System.Drawing.Color.DimGray
    RadialGaugeNeedle1.Anchor.BrushElements.Add(SimpleGradientBrushElement18)
    RadialGaugeNeedle1.Anchor.Radius = 7.0!
    RadialGaugeNeedle1.Anchor.RadiusMeasure = Infragistics.UltraGauge.Resources.Measure.Percent
    SimpleGradientBrushElement19.EndColor = System.Drawing.Color.DimGray
    SimpleGradientBrushElement19.GradientStyle = Infragistics.UltraGauge.Resources.Gradient.Elliptical
    SimpleGradientBrushElement19.StartColor = System.Drawing.Color.White
    RadialGaugeNeedle1.BackAnchor.BrushElements.Add(SimpleGradientBrushElement19)
    RadialGaugeNeedle1.BackAnchor.RadiusMeasure = Infragistics.UltraGauge.Resources.Measure.Percent
    SolidFillBrushElement29.Color = System.Drawing.Color.FromArgb(CType(CType(209, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(34, Byte), Integer))
    RadialGaugeNeedle1.BrushElements.Add(SolidFillBrushElement29)
    RadialGaugeNeedle1.EndExtent = 72.0!
    RadialGaugeNeedle1.MidExtent = 67.0!
    RadialGaugeNeedle1.MidWidth = 2.0!
    RadialGaugeNeedle1.StartWidth = 2.0!
    SolidFillBrushElement30.Color = System.Drawing.Color.Black
    RadialGaugeNeedle1.StrokeElement.BrushElements.Add(SolidFillBrushElement30)
    RadialGaugeNeedle1.StrokeElement.Color = System.Drawing.Color.LightGray
    RadialGaugeNeedle1.Value = 0
    RadialGaugeNeedle1.WidthMeasure = Infragistics.UltraGauge.Resources.Measure.Percent
    RadialGaugeScale1.Markers.Add(RadialGaugeNeedle1)
    SolidFillBrushElement31.Color = System.Drawing.Color.White
    RadialGaugeScale1.MinorTickmarks.BrushElements.Add(SolidFillBrushElement31)
    RadialGaugeScale1.MinorTickmarks.EndExtent = 75.0!
    RadialGaugeScale1.MinorTickmarks.EndWidth = 1
    RadialGaugeScale1.MinorTickmarks.Frequency = 0.25
    RadialGaugeScale1.MinorTickmarks.StartExtent = 70.0!
    SolidFillBrushElement32.Color = System.Drawing.Color.White
    RadialGaugeScale1.MinorTickmarks.StrokeElement.BrushElements.Add(SolidFillBrushElement32)
    SolidFillBrushElement33.Color = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
    RadialGaugeRange2.BrushElements.Add(SolidFillBrushElement33)
    RadialGaugeRange2.EndValue = 100
    RadialGaugeRange2.InnerExtentEnd = 70.0!
    RadialGaugeRange2.InnerExtentStart = 70.0!
    RadialGaugeRange2.OuterExtent = 75.0!
    RadialGaugeRange2.StartValue = 0
    StrokeElement13.Color = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
    RadialGaugeRange2.StrokeElement = StrokeElement13
    RadialGaugeScale1.Ranges.Add(RadialGaugeRange2)
    RadialGaugeScale1.StartAngle = 180.0!
    RadialGauge1.Scales.Add(RadialGaugeScale1)
    StrokeElement14.Thickness = 0.0!
    RadialGauge1.StrokeElement = StrokeElement14
    RadialGauge2.Dial.Bounds = New System.Drawing.Rectangle(18, 50, 30, 30)
    RadialGauge2.Dial.BoundsMeasure = Infragistics.UltraGauge.Resources.Measure.Percent
    RadialGradientBrushElement4.CenterColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(232, Byte), Integer))
    RadialGradientBrushElement4.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement4.CenterPoint"), System.Drawing.PointF)
    RadialGradientBrushElement4.FocusScales = CType(resources.GetObject("RadialGradientBrushElement4.FocusScales"), System.Drawing.PointF)
    RadialGradientBrushElement4.SurroundColor = System.Drawing.Color.Transparent
    RadialGauge2.Dial.BrushElements.Add(RadialGradientBrushElement4)
    RadialGauge2.OverDial.Bounds = New System.Drawing.Rectangle(18, 50, 30, 30)
    RadialGauge2.OverDial.BoundsMeasure = Infragistics.UltraGauge.Resources.Measure.Percent
    SolidFillBrushElement34.Color = System.Drawing.Color.FromArgb(CType(CType(40, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    RadialGauge2.OverDial.BrushElements.Add(SolidFillBrushElement34)
    SolidFillBrushElement35.Color = System.Drawing.Color.Transparent
    RadialGauge2.OverDial.StrokeElement.BrushElements.Add(SolidFillBrushElement35)
    NumericAxis14.EndValue = 300.0!
    NumericAxis14.TickmarkInterval = 25.0!
    RadialGaugeScale2.Axes.Add(NumericAxis14)
    RadialGaugeScale2.EndAngle = 300.0!
    SolidFillBrushElement36.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
    RadialGaugeScale2.Labels.BrushElements.Add(SolidFillBrushElement36)
    RadialGaugeScale2.Labels.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
    RadialGaugeScale2.Labels.Orientation = Infragistics.UltraGauge.Resources.RadialLabelOrientation.Horizontal
    RadialGaugeScale2.Labels.SpanMaximum = 28.0!
    SolidFillBrushElement37.Color = System.Drawing.Color.Black
    RadialGaugeScale2.MajorTickmarks.BrushElements.Add(SolidFillBrushElement37)
    RadialGaugeScale2.MajorTickmarks.EndExtent = 65.0!
    RadialGaugeScale2.MajorTickmarks.StartExtent = 55.0!
    RadialGaugeScale2.MajorTickmarks.StartWidth = 2
    SimpleGradientBrushElement20.EndColor = System.Drawing.Color.White
    SimpleGradientBrushElement20.GradientStyle = Infragistics.UltraGauge.Resources.Gradient.Elliptical
    SimpleGradientBrushElement20.StartColor = System.Drawing.Color.DimGray
    RadialGaugeNeedle2.Anchor.BrushElements.Add(SimpleGradientBrushElement20)
    RadialGaugeNeedle2.Anchor.RadiusMeasure = Infragistics.UltraGauge.Resources.Measure.Percent
    SimpleGradientBrushElement21.EndColor = System.Drawing.Color.DimGray
    SimpleGradientBrushElement21.GradientStyle = Infragistics.UltraGauge.Resources.Gradient.Elliptical
    SimpleGradientBrushElement21.StartColor = System.Drawing.Color.White
    RadialGaugeNeedle2.BackAnchor.BrushElements.Add(SimpleGradientBrushElement21)
    RadialGaugeNeedle2.BackAnchor.Radius = 15.0!
    RadialGaugeNeedle2.BackAnchor.RadiusMeasure = Infragistics.UltraGauge.Resources.Measure.Percent
    SolidFillBrushElement38.Color = System.Drawing.Color.Black
    RadialGaugeNeedle2.BrushElements.Add(SolidFillBrushElement38)
    RadialGaugeNeedle2.EndExtent = 55.0!
    RadialGaugeNeedle2.MidExtent = 50.0!
    RadialGaugeNeedle2.MidWidth = 4.0!
    RadialGaugeNeedle2.StartWidth = 4.0!
    RadialGaugeNeedle2.Value = 0
    RadialGaugeNeedle2.WidthMeasure = Infragistics.UltraGauge.Resources.Measure.Percent
    RadialGaugeScale2.Markers.Add(RadialGaugeNeedle2)
    SolidFillBrushElement39.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
    RadialGaugeRange3.BrushElements.Add(SolidFillBrushElement39)
    RadialGaugeRange3.EndValue = 100
    RadialGaugeRange3.InnerExtentEnd = 55.0!
    RadialGaugeRange3.InnerExtentStart = 55.0!
    RadialGaugeRange3.OuterExtent = 65.0!
    RadialGaugeRange3.StartValue = 0
    RadialGaugeScale2.Ranges.Add(RadialGaugeRange3)
    RadialGauge2.Scales.Add(RadialGaugeScale2)
    RadialGradientBrushElement5.CenterColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    RadialGradientBrushElement5.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement5.CenterPoint"), System.Drawing.PointF)
    RadialGradientBrushElement5.FocusScales = CType(resources.GetObject("RadialGradientBrushElement5.FocusScales"), System.Drawing.PointF)
    RadialGradientBrushElement5.SurroundColor = System.Drawing.Color.Transparent
    RadialGauge3.Dial.BrushElements.Add(RadialGradientBrushElement5)
    MultiStopRadialGradientBrushElement2.CenterPoint = CType(resources.GetObject("MultiStopRadialGradientBrushElement2.CenterPoint"), System.Drawing.PointF)
    ColorStop7.Color = System.Drawing.Color.Transparent
    ColorStop17.Color = System.Drawing.Color.Transparent
    ColorStop17.Stop = 1.0!
    MultiStopRadialGradientBrushElement2.ColorStops.Add(ColorStop7)
    MultiStopRadialGradientBrushElement2.ColorStops.Add(ColorStop17)
    MultiStopRadialGradientBrushElement2.FocusScales = CType(resources.GetObject("MultiStopRadialGradientBrushElement2.FocusScales"), System.Drawing.PointF)
    RadialGauge4.Dial.BrushElements.Add(MultiStopRadialGradientBrushElement2)
    Me.gaugedash.Gauges.Add(RadialGauge1)
    Me.gaugedash.Gauges.Add(RadialGauge2)
    Me.gaugedash.Gauges.Add(RadialGauge3)
    Me.gaugedash.Gauges.Add(RadialGauge4)
    Me.gaugedash.Location = New System.Drawing.Point(2, 19)
    Me.gaugedash.Name = "gaugedash"
    Me.gaugedash.Size = New System.Drawing.Size(236, 193)
    Me.gaugedash.TabIndex = 25
    '
    'ttlGuage
    '
    Me.ttlGuage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.ttlGuage.BackColor = System.Drawing.Color.Transparent
    MultiStopLinearGradientBrushElement5.Angle = 90
    ColorStop14.Color = System.Drawing.Color.Black
    ColorStop15.Color = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
    ColorStop15.Stop = 0.6791444!
    ColorStop16.Color = System.Drawing.Color.White
    ColorStop16.Stop = 1.0!
    MultiStopLinearGradientBrushElement5.ColorStops.Add(ColorStop14)
    MultiStopLinearGradientBrushElement5.ColorStops.Add(ColorStop15)
    MultiStopLinearGradientBrushElement5.ColorStops.Add(ColorStop16)
    LinearGauge5.BrushElements.Add(MultiStopLinearGradientBrushElement5)
    LinearGauge5.CornerExtent = 10.0!
    LinearGauge5.Margin = New Infragistics.UltraGauge.Resources.Margin(2.0!, 10.0!, 2.0!, 10.0!, Infragistics.UltraGauge.Resources.Measure.Pixels)
    SimpleGradientBrushElement22.EndColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    SimpleGradientBrushElement22.StartColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
    LinearGaugeScale21.BrushElements.Add(SimpleGradientBrushElement22)
    LinearGaugeScale21.EndExtent = 98.0!
    LinearGaugeScale21.InnerExtent = 50.0!
    LinearGaugeScale21.OuterExtent = 95.0!
    SolidFillBrushElement40.Color = System.Drawing.Color.White
    LinearGaugeRange12.BrushElements.Add(SolidFillBrushElement40)
    LinearGaugeRange12.EndValue = 100
    LinearGaugeRange12.OuterExtent = 80.0!
    LinearGaugeRange12.StartValue = 0
    LinearGaugeScale21.Ranges.Add(LinearGaugeRange12)
    LinearGaugeScale21.StartExtent = 2.0!
    NumericAxis15.EndValue = 100.0!
    NumericAxis15.TickmarkInterval = 6.0!
    LinearGaugeScale22.Axes.Add(NumericAxis15)
    LinearGaugeScale22.EndExtent = 90.0!
    SolidFillBrushElement41.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
    LinearGaugeScale22.MajorTickmarks.BrushElements.Add(SolidFillBrushElement41)
    LinearGaugeScale22.MajorTickmarks.EndExtent = 27.0!
    LinearGaugeScale22.MajorTickmarks.StartExtent = 22.0!
    LinearGaugeScale22.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Black
    LinearGaugeScale22.MajorTickmarks.StrokeElement.Thickness = 2.0!
    LinearGaugeScale22.StartExtent = 10.0!
    NumericAxis16.TickmarkInterval = 12.0!
    LinearGaugeScale23.Axes.Add(NumericAxis16)
    LinearGaugeScale23.EndExtent = 90.0!
    LinearGaugeScale23.MajorTickmarks.EndExtent = 28.0!
    LinearGaugeScale23.MajorTickmarks.StartExtent = 20.0!
    LinearGaugeScale23.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Gray
    SimpleGradientBrushElement23.EndColor = System.Drawing.Color.Gainsboro
    SimpleGradientBrushElement23.StartColor = System.Drawing.Color.LightGray
    LinearGaugeRange13.BrushElements.Add(SimpleGradientBrushElement23)
    LinearGaugeRange13.EndValue = 100
    LinearGaugeRange13.InnerExtent = 20.0!
    LinearGaugeRange13.OuterExtent = 30.0!
    LinearGaugeRange13.StartValue = 0
    SolidFillBrushElement42.Color = System.Drawing.Color.Gray
    StrokeElement15.BrushElements.Add(SolidFillBrushElement42)
    LinearGaugeRange13.StrokeElement = StrokeElement15
    LinearGaugeScale23.Ranges.Add(LinearGaugeRange13)
    LinearGaugeScale23.StartExtent = 10.0!
    StrokeElement16.Color = System.Drawing.Color.Transparent
    LinearGaugeScale23.StrokeElement = StrokeElement16
    NumericAxis17.EndValue = 100.0!
    NumericAxis17.TickmarkInterval = 25.0!
    LinearGaugeScale24.Axes.Add(NumericAxis17)
    LinearGaugeScale24.EndExtent = 90.0!
    SolidFillBrushElement43.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(22, Byte), Integer))
    LinearGaugeScale24.MajorTickmarks.BrushElements.Add(SolidFillBrushElement43)
    LinearGaugeScale24.MajorTickmarks.EndExtent = 38.0!
    LinearGaugeScale24.MajorTickmarks.StartExtent = 20.0!
    LinearGaugeScale24.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
    LinearGaugeScale24.StartExtent = 10.0!
    NumericAxis18.EndValue = 255.0!
    NumericAxis18.TickmarkInterval = 85.0!
    LinearGaugeScale25.Axes.Add(NumericAxis18)
    LinearGaugeScale25.EndExtent = 90.0!
    SimpleGradientBrushElement24.EndColor = System.Drawing.Color.DimGray
    SimpleGradientBrushElement24.GradientStyle = Infragistics.UltraGauge.Resources.Gradient.BackwardDiagonal
    SimpleGradientBrushElement24.StartColor = System.Drawing.Color.Black
    LinearGaugeScale25.Labels.BrushElements.Add(SimpleGradientBrushElement24)
    LinearGaugeScale25.Labels.Extent = 67.0!
    LinearGaugeScale25.Labels.Font = New System.Drawing.Font("Arial Black", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
    LinearGaugeScale25.Labels.Shadow.BrushElements.Add(SolidFillBrushElement44)
    LinearGaugeScale25.Labels.Shadow.Depth = 2
    LinearGaugeScale25.Labels.ZPosition = Infragistics.UltraGauge.Resources.LinearTickmarkZPosition.Behind
    SolidFillBrushElement45.Color = System.Drawing.Color.White
    LinearGaugeScale25.MajorTickmarks.BrushElements.Add(SolidFillBrushElement45)
    LinearGaugeScale25.MajorTickmarks.EndExtent = 40.0!
    LinearGaugeScale25.MajorTickmarks.EndWidth = 2
    LinearGaugeScale25.MajorTickmarks.StartExtent = 20.0!
    LinearGaugeScale25.MajorTickmarks.StartWidth = 2
    LinearGaugeScale25.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.DimGray
    RadialGradientBrushElement6.CenterColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer))
    RadialGradientBrushElement6.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement6.CenterPoint"), System.Drawing.PointF)
    RadialGradientBrushElement6.FocusScales = CType(resources.GetObject("RadialGradientBrushElement6.FocusScales"), System.Drawing.PointF)
    RadialGradientBrushElement6.SurroundColor = System.Drawing.Color.FromArgb(CType(CType(86, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(176, Byte), Integer))
    LinearGaugeNeedle7.BrushElements.Add(RadialGradientBrushElement6)
    LinearGaugeNeedle7.EndExtent = 40.0!
    LinearGaugeNeedle7.MidExtent = 14.0!
    LinearGaugeNeedle7.MidWidth = 15.0!
    LinearGaugeNeedle7.Precision = 0
    LinearGaugeNeedle7.Shadow.Angle = 28.0!
    SolidFillBrushElement46.Color = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
    LinearGaugeNeedle7.Shadow.BrushElements.Add(SolidFillBrushElement46)
    LinearGaugeNeedle7.Shadow.Depth = 2
    StrokeElement17.Thickness = 0.0!
    LinearGaugeNeedle7.Shadow.StrokeElement = StrokeElement17
    LinearGaugeNeedle7.StartExtent = 15.0!
    LinearGaugeNeedle7.StartWidth = 14.0!
    LinearGaugeNeedle7.StrokeElement.Color = System.Drawing.Color.Transparent
    LinearGaugeNeedle7.StrokeElement.Thickness = 0.0!
    LinearGaugeNeedle7.Value = 65
    LinearGaugeScale25.Markers.Add(LinearGaugeNeedle7)
    LinearGaugeScale25.MinorTickmarks.EndExtent = 75.0!
    LinearGaugeScale25.MinorTickmarks.Frequency = 0.2
    LinearGaugeScale25.MinorTickmarks.StartExtent = 65.0!
    LinearGaugeScale25.MinorTickmarks.StrokeElement.Color = System.Drawing.Color.Transparent
    LinearGaugeScale25.StartExtent = 10.0!
    LinearGauge5.Scales.Add(LinearGaugeScale21)
    LinearGauge5.Scales.Add(LinearGaugeScale22)
    LinearGauge5.Scales.Add(LinearGaugeScale23)
    LinearGauge5.Scales.Add(LinearGaugeScale24)
    LinearGauge5.Scales.Add(LinearGaugeScale25)
    SolidFillBrushElement47.Color = System.Drawing.Color.Silver
    StrokeElement18.BrushElements.Add(SolidFillBrushElement47)
    LinearGauge5.StrokeElement = StrokeElement18
    Me.ttlGuage.Gauges.Add(LinearGauge5)
    Me.ttlGuage.Location = New System.Drawing.Point(22, 296)
    Me.ttlGuage.Name = "ttlGuage"
    Me.ttlGuage.Size = New System.Drawing.Size(186, 50)
    Me.ttlGuage.TabIndex = 26
    '
    'SplitContainer1
    '
    Me.SplitContainer1.BackColor = System.Drawing.Color.Transparent
    Me.SplitContainer1.Cursor = System.Windows.Forms.Cursors.Default
    Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.SplitContainer1.Location = New System.Drawing.Point(3, 0)
    Me.SplitContainer1.Name = "SplitContainer1"
    '
    'SplitContainer1.Panel1
    '
    Me.SplitContainer1.Panel1.Controls.Add(Me.grpbxTimeStamp)
    Me.SplitContainer1.Panel1.Controls.Add(Me.UltraStatusBar1)
    Me.SplitContainer1.Panel1.Controls.Add(Me.RichTextBox1)
    Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox2)
    Me.SplitContainer1.Panel1.Controls.Add(Me.UltraGroupBox1)
    Me.SplitContainer1.Panel1.Controls.Add(Me.RichLogger)
    '
    'SplitContainer1.Panel2
    '
    Me.SplitContainer1.Panel2.Controls.Add(Me.UltraGroupBox3)
    Me.SplitContainer1.Size = New System.Drawing.Size(738, 501)
    Me.SplitContainer1.SplitterDistance = 494
    Me.SplitContainer1.SplitterWidth = 2
    Me.SplitContainer1.TabIndex = 29
    '
    'grpbxTimeStamp
    '
    Me.grpbxTimeStamp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.grpbxTimeStamp.Controls.Add(Me.lbltimeformat)
    Me.grpbxTimeStamp.Controls.Add(Me.UltraLabel8)
    Me.grpbxTimeStamp.Controls.Add(Me.UltraLabel9)
    Me.grpbxTimeStamp.Location = New System.Drawing.Point(385, 58)
    Me.grpbxTimeStamp.Name = "grpbxTimeStamp"
    Me.grpbxTimeStamp.Size = New System.Drawing.Size(106, 77)
    Me.grpbxTimeStamp.TabIndex = 29
    Me.grpbxTimeStamp.Text = "Time/Date Stamp"
    Me.grpbxTimeStamp.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
    '
    'lbltimeformat
    '
    Me.lbltimeformat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.lbltimeformat.Location = New System.Drawing.Point(6, 43)
    Me.lbltimeformat.MaximumSize = New System.Drawing.Size(300, 21)
    Me.lbltimeformat.Name = "lbltimeformat"
    Me.lbltimeformat.Size = New System.Drawing.Size(94, 21)
    Me.lbltimeformat.TabIndex = 0
    Me.lbltimeformat.Text = "hh:mm:ss tt"
    '
    'UltraLabel8
    '
    Me.UltraLabel8.Location = New System.Drawing.Point(4, 26)
    Me.UltraLabel8.Name = "UltraLabel8"
    Me.UltraLabel8.Size = New System.Drawing.Size(47, 22)
    Me.UltraLabel8.TabIndex = 1
    Me.UltraLabel8.Text = "Format : "
    '
    'UltraLabel9
    '
    Me.UltraLabel9.Cursor = System.Windows.Forms.Cursors.Hand
    Appearance3.BackColor = System.Drawing.Color.Silver
    Me.UltraLabel9.HotTrackAppearance = Appearance3
    Me.UltraLabel9.Location = New System.Drawing.Point(83, 26)
    Me.UltraLabel9.Name = "UltraLabel9"
    Me.UltraLabel9.Size = New System.Drawing.Size(14, 22)
    Me.UltraLabel9.TabIndex = 2
    Me.UltraLabel9.Text = "?"
    '
    'UltraStatusBar1
    '
    Me.UltraStatusBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
    Me.UltraStatusBar1.Location = New System.Drawing.Point(0, 478)
    Me.UltraStatusBar1.Margin = New System.Windows.Forms.Padding(6, 1, 6, 6)
    Me.UltraStatusBar1.Name = "UltraStatusBar1"
    Me.UltraStatusBar1.Padding = New Infragistics.Win.UltraWinStatusBar.UIElementMargins(2, 2, 3, 2)
    UltraStatusPanel1.Text = "Resolving..."
    UltraStatusPanel1.Width = 500
    Me.UltraStatusBar1.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {UltraStatusPanel1})
    Me.UltraStatusBar1.Size = New System.Drawing.Size(494, 23)
    Me.UltraStatusBar1.TabIndex = 28
    Me.UltraStatusBar1.Text = "UltraStatusBar1"
    Me.UltraStatusBar1.ViewStyle = Infragistics.Win.UltraWinStatusBar.ViewStyle.Office2007
    '
    'RichTextBox1
    '
    Me.RichTextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.RichTextBox1.AutoWordSelection = True
    Me.RichTextBox1.BackColor = System.Drawing.Color.White
    Me.RichTextBox1.Location = New System.Drawing.Point(3, 141)
    Me.RichTextBox1.Name = "RichTextBox1"
    Me.RichTextBox1.ReadOnly = True
    Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
    Me.RichTextBox1.ShowSelectionMargin = True
    Me.RichTextBox1.Size = New System.Drawing.Size(488, 331)
    Me.RichTextBox1.TabIndex = 16
    Me.RichTextBox1.Text = ""
    '
    'UltraFlowLayoutManager1
    '
    Me.UltraFlowLayoutManager1.ContainerControl = Me.UltraGroupBox1
    Me.UltraFlowLayoutManager1.HorizontalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
    Me.UltraFlowLayoutManager1.VerticalAlignment = Infragistics.Win.Layout.DefaultableFlowLayoutAlignment.Near
    '
    'UltraGroupBox4
    '
    Me.UltraGroupBox4.Controls.Add(Me.SplitContainer1)
    Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
    Me.UltraGroupBox4.Location = New System.Drawing.Point(0, 22)
    Me.UltraGroupBox4.Name = "UltraGroupBox4"
    Me.UltraGroupBox4.Size = New System.Drawing.Size(744, 504)
    Me.UltraGroupBox4.TabIndex = 30
    Me.UltraGroupBox4.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
    '
    '_MainForm_Toolbars_Dock_Area_Left
    '
    Me._MainForm_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._MainForm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
    Me._MainForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
    Me._MainForm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
    Me._MainForm_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 22)
    Me._MainForm_Toolbars_Dock_Area_Left.Name = "_MainForm_Toolbars_Dock_Area_Left"
    Me._MainForm_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 504)
    Me._MainForm_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
    '
    '_MainForm_Toolbars_Dock_Area_Right
    '
    Me._MainForm_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._MainForm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
    Me._MainForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
    Me._MainForm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
    Me._MainForm_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(744, 22)
    Me._MainForm_Toolbars_Dock_Area_Right.Name = "_MainForm_Toolbars_Dock_Area_Right"
    Me._MainForm_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 504)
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
    Me._MainForm_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(744, 22)
    Me._MainForm_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
    '
    '_MainForm_Toolbars_Dock_Area_Bottom
    '
    Me._MainForm_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._MainForm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
    Me._MainForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
    Me._MainForm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
    Me._MainForm_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 526)
    Me._MainForm_Toolbars_Dock_Area_Bottom.Name = "_MainForm_Toolbars_Dock_Area_Bottom"
    Me._MainForm_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(744, 0)
    Me._MainForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
    '
    'UltraPrintPreviewDialog1
    '
    Me.UltraPrintPreviewDialog1.Name = "UltraPrintPreviewDialog1"
    '
    'RichLogger
    '
    Me.RichLogger.Location = New System.Drawing.Point(11, 160)
    Me.RichLogger.Name = "RichLogger"
    Me.RichLogger.Size = New System.Drawing.Size(461, 210)
    Me.RichLogger.TabIndex = 35
    Me.RichLogger.Text = ""
    Me.RichLogger.Visible = False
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
    UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2, PopupMenuTool3})
    UltraToolbar1.Text = "UltraToolbar1"
    Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
    PopupMenuTool4.SharedProps.Caption = "&File"
    PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool1})
    PopupMenuTool5.SharedProps.Caption = "&Help"
    PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool7, ButtonTool3, ButtonTool4})
    ButtonTool2.SharedProps.Caption = "E&xit"
    ButtonTool6.SharedProps.Caption = "&About"
    ButtonTool12.SharedProps.Caption = "&Export"
    ButtonTool13.SharedProps.Caption = "&Print"
    ButtonTool8.SharedProps.Caption = "&Save Settings"
    PopupMenuTool6.SharedProps.Caption = "E&dit"
    PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool14})
    ButtonTool15.SharedProps.Caption = "&Copy"
    ButtonTool16.SharedProps.Caption = "&Contents"
    ButtonTool17.SharedProps.Caption = "&Submit Feedback"
    ButtonTool18.SharedProps.Caption = "Ping Plus Log"
    Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool4, PopupMenuTool5, ButtonTool2, ButtonTool6, ButtonTool12, ButtonTool13, ButtonTool8, PopupMenuTool6, ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18})
    '
    'MainForm
    '
    Me.ClientSize = New System.Drawing.Size(744, 526)
    Me.Controls.Add(Me.UltraGroupBox4)
    Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Left)
    Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Right)
    Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Top)
    Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Bottom)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "MainForm"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Ping Plus"
    CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.UltraGroupBox1.ResumeLayout(False)
    CType(Me.radIPVersion, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.UltraGroupBox2.ResumeLayout(False)
    Me.UltraGroupBox2.PerformLayout()
    CType(Me.cboHOST, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
    Me.UltraGroupBox3.ResumeLayout(False)
    Me.UltraGroupBox3.PerformLayout()
    CType(Me.tiText, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tiScroll, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.psText, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.psScroll, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ttlText, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ttlScroll, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pfText, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pfScroll, System.ComponentModel.ISupportInitialize).EndInit()
    Me.SplitContainer1.Panel1.ResumeLayout(False)
    Me.SplitContainer1.Panel2.ResumeLayout(False)
    Me.SplitContainer1.ResumeLayout(False)
    CType(Me.grpbxTimeStamp, System.ComponentModel.ISupportInitialize).EndInit()
    Me.grpbxTimeStamp.ResumeLayout(False)
    Me.grpbxTimeStamp.PerformLayout()
    CType(Me.lbltimeformat, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.UltraFlowLayoutManager1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
    Me.UltraGroupBox4.ResumeLayout(False)
    CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
End Class
