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
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Remove Proxy Ping Information for selected proxy ping(s).", Infragistics.Win.ToolTipImage.[Default], "Remove Proxy Ping Information", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Remove Proxy Ping Information for all proxy ping(s).", Infragistics.Win.ToolTipImage.[Default], "Remove Proxy Ping Information", Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Proxy Hostname/IP")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Community String")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Target Hostname/IP")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Packets Received/Sent", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Fastest Round Trip")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Slowest Round Trip")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Average Round Trip")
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
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraDataColumn1 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Proxy Hostname/IP")
        Dim UltraDataColumn2 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Community String")
        Dim UltraDataColumn3 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Target Hostname/IP")
        Dim UltraDataColumn4 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Packets Received/Sent")
        Dim UltraDataColumn5 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Fastest Round Trip")
        Dim UltraDataColumn6 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Slowest Round Trip")
        Dim UltraDataColumn7 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Average Round Trip")
        Dim UltraStatusPanel1 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim RadialGradientBrushElement1 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement
        Dim SolidFillBrushElement7 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim StrokeElement3 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim StrokeElement4 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim SolidFillBrushElement8 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim RadialGradientBrushElement2 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement
        Dim SolidFillBrushElement15 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim StrokeElement7 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim StrokeElement8 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim SolidFillBrushElement16 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim RadialGradientBrushElement3 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement
        Dim SolidFillBrushElement23 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim StrokeElement11 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim StrokeElement12 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim SolidFillBrushElement24 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Desired device address or hostname to ping via proxy ping.", Infragistics.Win.ToolTipImage.[Default], "Destination Address", Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Address of device that proxy ping will be set up on.", Infragistics.Win.ToolTipImage.[Default], "SNMP Enabled Device", Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Export")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SNMP Settings")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Contents")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Submit Feedback")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Export")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Excel File")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Text File")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Excel File")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Text File")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SNMP Settings")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Submit Feedback")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Contents")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraButton2 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.UltraStatusBar1 = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar
        Me.UltraGroupBox6 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtInnerDelay = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.scrollInnerDelay = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.GaugeInnerDelay = New Infragistics.Win.UltraWinGauge.UltraGauge
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtPAcketSize = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.scrollPAcketSize = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.GaugePAcketSize = New Infragistics.Win.UltraWinGauge.UltraGauge
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtNumPings = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.scrollNumPings = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.GaugeNumPings = New Infragistics.Win.UltraWinGauge.UltraGauge
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnPing = New Infragistics.Win.Misc.UltraButton
        Me.txtdesthost = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.RadioTelnet = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.txtsnmpcred = New Infragistics.Win.Misc.UltraLabel
        Me.txtproxyIP = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.btnCredSelect = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraOptionSet1 = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me._MainForm_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._MainForm_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._MainForm_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._MainForm_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.UltraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.UltraGridDocumentExporter1 = New Infragistics.Win.UltraWinGrid.DocumentExport.UltraGridDocumentExporter(Me.components)
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox6.SuspendLayout()
        CType(Me.txtInnerDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scrollInnerDelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.txtPAcketSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scrollPAcketSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.txtNumPings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.scrollNumPings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.txtdesthost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.RadioTelnet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraOptionSet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.UltraButton2)
        Me.UltraGroupBox1.Controls.Add(Me.UltraButton1)
        Me.UltraGroupBox1.Controls.Add(Me.UltraGrid1)
        Me.UltraGroupBox1.Controls.Add(Me.UltraStatusBar1)
        Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox6)
        Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox5)
        Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox4)
        Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox3)
        Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 22)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(840, 489)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'UltraButton2
        '
        Me.UltraButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UltraButton2.AutoSize = True
        Me.UltraButton2.Location = New System.Drawing.Point(84, 433)
        Me.UltraButton2.Name = "UltraButton2"
        Me.UltraButton2.Size = New System.Drawing.Size(142, 24)
        Me.UltraButton2.TabIndex = 65
        Me.UltraButton2.Text = "&Remove Selected Row(s)"
        UltraToolTipInfo1.ToolTipText = "Remove Proxy Ping Information for selected proxy ping(s)."
        UltraToolTipInfo1.ToolTipTitle = "Remove Proxy Ping Information"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraButton2, UltraToolTipInfo1)
        '
        'UltraButton1
        '
        Me.UltraButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.UltraButton1.AutoSize = True
        Me.UltraButton1.Location = New System.Drawing.Point(12, 433)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(66, 24)
        Me.UltraButton1.TabIndex = 64
        Me.UltraButton1.Text = "&Clear Grid"
        UltraToolTipInfo2.ToolTipText = "Remove Proxy Ping Information for all proxy ping(s)."
        UltraToolTipInfo2.ToolTipTitle = "Remove Proxy Ping Information"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraButton1, UltraToolTipInfo2)
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid1.DataMember = "Band 0"
        Me.UltraGrid1.DataSource = Me.UltraDataSource1
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance1
        Me.UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        UltraGridColumn1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 97
        UltraGridColumn2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn2.Header.Caption = "Credential Settings"
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 106
        UltraGridColumn3.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 111
        UltraGridColumn4.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Width = 140
        UltraGridColumn5.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Width = 109
        UltraGridColumn6.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Width = 113
        UltraGridColumn7.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.Width = 118
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7})
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.Highlight
        Appearance6.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance8
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance11
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance12
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(12, 231)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(816, 196)
        Me.UltraGrid1.TabIndex = 63
        Me.UltraGrid1.Text = "UltraGrid1"
        '
        'UltraDataSource1
        '
        Me.UltraDataSource1.Band.Columns.AddRange(New Object() {UltraDataColumn1, UltraDataColumn2, UltraDataColumn3, UltraDataColumn4, UltraDataColumn5, UltraDataColumn6, UltraDataColumn7})
        '
        'UltraStatusBar1
        '
        Me.UltraStatusBar1.Location = New System.Drawing.Point(3, 463)
        Me.UltraStatusBar1.Name = "UltraStatusBar1"
        UltraStatusPanel1.Key = "status"
        UltraStatusPanel1.Text = "Ready"
        UltraStatusPanel1.Width = 346
        Me.UltraStatusBar1.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {UltraStatusPanel1})
        Me.UltraStatusBar1.Size = New System.Drawing.Size(834, 23)
        Me.UltraStatusBar1.TabIndex = 62
        Me.UltraStatusBar1.Text = "UltraStatusBar1"
        Me.UltraStatusBar1.ViewStyle = Infragistics.Win.UltraWinStatusBar.ViewStyle.Office2007
        '
        'UltraGroupBox6
        '
        Me.UltraGroupBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox6.Controls.Add(Me.txtInnerDelay)
        Me.UltraGroupBox6.Controls.Add(Me.scrollInnerDelay)
        Me.UltraGroupBox6.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox6.Controls.Add(Me.GaugeInnerDelay)
        Me.UltraGroupBox6.Location = New System.Drawing.Point(560, 135)
        Me.UltraGroupBox6.Name = "UltraGroupBox6"
        Me.UltraGroupBox6.Size = New System.Drawing.Size(268, 90)
        Me.UltraGroupBox6.TabIndex = 60
        Me.UltraGroupBox6.Text = "Inner Packet Delay"
        Me.UltraGroupBox6.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'txtInnerDelay
        '
        Me.txtInnerDelay.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Appearance13.TextHAlignAsString = "Center"
        Me.txtInnerDelay.Appearance = Appearance13
        Me.txtInnerDelay.BackColor = System.Drawing.Color.Transparent
        Me.txtInnerDelay.Location = New System.Drawing.Point(26, 61)
        Me.txtInnerDelay.Name = "txtInnerDelay"
        Me.txtInnerDelay.Size = New System.Drawing.Size(43, 21)
        Me.txtInnerDelay.TabIndex = 55
        Me.txtInnerDelay.Text = "2"
        '
        'scrollInnerDelay
        '
        Me.scrollInnerDelay.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.scrollInnerDelay.Location = New System.Drawing.Point(9, 61)
        Me.scrollInnerDelay.Name = "scrollInnerDelay"
        Me.scrollInnerDelay.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.scrollInnerDelay.ScrollBarInfo.Enabled = True
        Me.scrollInnerDelay.ScrollBarInfo.SetFocusOnClick = True
        Me.scrollInnerDelay.ScrollBarInfo.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2007
        Me.scrollInnerDelay.Size = New System.Drawing.Size(75, 21)
        Me.scrollInnerDelay.TabIndex = 54
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Appearance14.TextHAlignAsString = "Center"
        Me.UltraLabel5.Appearance = Appearance14
        Me.UltraLabel5.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Me.UltraLabel5.Location = New System.Drawing.Point(90, 61)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(171, 21)
        Me.UltraLabel5.TabIndex = 56
        Me.UltraLabel5.Text = "Inner Packet Delay (ms)"
        '
        'GaugeInnerDelay
        '
        Me.GaugeInnerDelay.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GaugeInnerDelay.BackColor = System.Drawing.Color.Transparent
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
        LinearGauge1.Margin = New Infragistics.UltraGauge.Resources.Margin(2.0R, 10.0R, 2.0R, 10.0R, Infragistics.UltraGauge.Resources.Measure.Percentage)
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
        LinearGaugeScale5.Labels.ZPosition = Infragistics.UltraGauge.Resources.LinearTickmarkZPosition.AboveTickmarks
        SolidFillBrushElement6.Color = System.Drawing.Color.White
        LinearGaugeScale5.MajorTickmarks.BrushElements.Add(SolidFillBrushElement6)
        LinearGaugeScale5.MajorTickmarks.EndExtent = 40.0R
        LinearGaugeScale5.MajorTickmarks.EndWidth = 2
        LinearGaugeScale5.MajorTickmarks.StartExtent = 20.0R
        LinearGaugeScale5.MajorTickmarks.StartWidth = 2
        LinearGaugeScale5.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.DimGray
        RadialGradientBrushElement1.CenterColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer))
        RadialGradientBrushElement1.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement1.CenterPoint"), System.Drawing.PointF)
        RadialGradientBrushElement1.FocusScales = CType(resources.GetObject("RadialGradientBrushElement1.FocusScales"), System.Drawing.PointF)
        RadialGradientBrushElement1.SurroundColor = System.Drawing.Color.FromArgb(CType(CType(86, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(176, Byte), Integer))
        LinearGaugeNeedle1.BrushElements.Add(RadialGradientBrushElement1)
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
        Me.GaugeInnerDelay.Gauges.Add(LinearGauge1)
        Me.GaugeInnerDelay.Location = New System.Drawing.Point(6, 19)
        Me.GaugeInnerDelay.Name = "GaugeInnerDelay"
        Me.GaugeInnerDelay.Size = New System.Drawing.Size(256, 50)
        Me.GaugeInnerDelay.TabIndex = 57
        '
        'UltraGroupBox5
        '
        Me.UltraGroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox5.Controls.Add(Me.txtPAcketSize)
        Me.UltraGroupBox5.Controls.Add(Me.scrollPAcketSize)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox5.Controls.Add(Me.GaugePAcketSize)
        Me.UltraGroupBox5.Location = New System.Drawing.Point(286, 134)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(268, 90)
        Me.UltraGroupBox5.TabIndex = 59
        Me.UltraGroupBox5.Text = "Packet Size"
        Me.UltraGroupBox5.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'txtPAcketSize
        '
        Me.txtPAcketSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Appearance15.TextHAlignAsString = "Center"
        Me.txtPAcketSize.Appearance = Appearance15
        Me.txtPAcketSize.BackColor = System.Drawing.Color.Transparent
        Me.txtPAcketSize.Location = New System.Drawing.Point(26, 61)
        Me.txtPAcketSize.Name = "txtPAcketSize"
        Me.txtPAcketSize.Size = New System.Drawing.Size(43, 21)
        Me.txtPAcketSize.TabIndex = 55
        Me.txtPAcketSize.Text = "2"
        '
        'scrollPAcketSize
        '
        Me.scrollPAcketSize.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.scrollPAcketSize.Location = New System.Drawing.Point(9, 61)
        Me.scrollPAcketSize.Name = "scrollPAcketSize"
        Me.scrollPAcketSize.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.scrollPAcketSize.ScrollBarInfo.Enabled = True
        Me.scrollPAcketSize.ScrollBarInfo.SetFocusOnClick = True
        Me.scrollPAcketSize.ScrollBarInfo.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2007
        Me.scrollPAcketSize.Size = New System.Drawing.Size(75, 21)
        Me.scrollPAcketSize.TabIndex = 54
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Appearance16.TextHAlignAsString = "Center"
        Me.UltraLabel3.Appearance = Appearance16
        Me.UltraLabel3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Me.UltraLabel3.Location = New System.Drawing.Point(90, 61)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(171, 21)
        Me.UltraLabel3.TabIndex = 56
        Me.UltraLabel3.Text = "Packet Size"
        '
        'GaugePAcketSize
        '
        Me.GaugePAcketSize.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GaugePAcketSize.BackColor = System.Drawing.Color.Transparent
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
        LinearGauge2.Margin = New Infragistics.UltraGauge.Resources.Margin(2.0R, 10.0R, 2.0R, 10.0R, Infragistics.UltraGauge.Resources.Measure.Percentage)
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
        LinearGaugeScale10.Labels.ZPosition = Infragistics.UltraGauge.Resources.LinearTickmarkZPosition.AboveTickmarks
        SolidFillBrushElement14.Color = System.Drawing.Color.White
        LinearGaugeScale10.MajorTickmarks.BrushElements.Add(SolidFillBrushElement14)
        LinearGaugeScale10.MajorTickmarks.EndExtent = 40.0R
        LinearGaugeScale10.MajorTickmarks.EndWidth = 2
        LinearGaugeScale10.MajorTickmarks.StartExtent = 20.0R
        LinearGaugeScale10.MajorTickmarks.StartWidth = 2
        LinearGaugeScale10.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.DimGray
        RadialGradientBrushElement2.CenterColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer))
        RadialGradientBrushElement2.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement2.CenterPoint"), System.Drawing.PointF)
        RadialGradientBrushElement2.FocusScales = CType(resources.GetObject("RadialGradientBrushElement2.FocusScales"), System.Drawing.PointF)
        RadialGradientBrushElement2.SurroundColor = System.Drawing.Color.FromArgb(CType(CType(86, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(176, Byte), Integer))
        LinearGaugeNeedle2.BrushElements.Add(RadialGradientBrushElement2)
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
        Me.GaugePAcketSize.Gauges.Add(LinearGauge2)
        Me.GaugePAcketSize.Location = New System.Drawing.Point(6, 19)
        Me.GaugePAcketSize.Name = "GaugePAcketSize"
        Me.GaugePAcketSize.Size = New System.Drawing.Size(256, 50)
        Me.GaugePAcketSize.TabIndex = 57
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.Controls.Add(Me.txtNumPings)
        Me.UltraGroupBox4.Controls.Add(Me.scrollNumPings)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox4.Controls.Add(Me.GaugeNumPings)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(12, 135)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(268, 90)
        Me.UltraGroupBox4.TabIndex = 58
        Me.UltraGroupBox4.Text = "Number of Pings"
        Me.UltraGroupBox4.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'txtNumPings
        '
        Me.txtNumPings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Appearance17.TextHAlignAsString = "Center"
        Me.txtNumPings.Appearance = Appearance17
        Me.txtNumPings.BackColor = System.Drawing.Color.Transparent
        Me.txtNumPings.Location = New System.Drawing.Point(26, 61)
        Me.txtNumPings.Name = "txtNumPings"
        Me.txtNumPings.Size = New System.Drawing.Size(43, 21)
        Me.txtNumPings.TabIndex = 55
        Me.txtNumPings.Text = "2"
        '
        'scrollNumPings
        '
        Me.scrollNumPings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.scrollNumPings.Location = New System.Drawing.Point(9, 61)
        Me.scrollNumPings.Name = "scrollNumPings"
        Me.scrollNumPings.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.scrollNumPings.ScrollBarInfo.Enabled = True
        Me.scrollNumPings.ScrollBarInfo.SetFocusOnClick = True
        Me.scrollNumPings.ScrollBarInfo.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2007
        Me.scrollNumPings.Size = New System.Drawing.Size(75, 21)
        Me.scrollNumPings.TabIndex = 54
        '
        'UltraLabel8
        '
        Me.UltraLabel8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Appearance18.TextHAlignAsString = "Center"
        Me.UltraLabel8.Appearance = Appearance18
        Me.UltraLabel8.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Me.UltraLabel8.Location = New System.Drawing.Point(90, 61)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(171, 21)
        Me.UltraLabel8.TabIndex = 56
        Me.UltraLabel8.Text = "Pings"
        '
        'GaugeNumPings
        '
        Me.GaugeNumPings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GaugeNumPings.BackColor = System.Drawing.Color.Transparent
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
        LinearGauge3.Margin = New Infragistics.UltraGauge.Resources.Margin(2.0R, 10.0R, 2.0R, 10.0R, Infragistics.UltraGauge.Resources.Measure.Percentage)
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
        LinearGaugeScale15.Labels.ZPosition = Infragistics.UltraGauge.Resources.LinearTickmarkZPosition.AboveTickmarks
        SolidFillBrushElement22.Color = System.Drawing.Color.White
        LinearGaugeScale15.MajorTickmarks.BrushElements.Add(SolidFillBrushElement22)
        LinearGaugeScale15.MajorTickmarks.EndExtent = 40.0R
        LinearGaugeScale15.MajorTickmarks.EndWidth = 2
        LinearGaugeScale15.MajorTickmarks.StartExtent = 20.0R
        LinearGaugeScale15.MajorTickmarks.StartWidth = 2
        LinearGaugeScale15.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.DimGray
        RadialGradientBrushElement3.CenterColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer))
        RadialGradientBrushElement3.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement3.CenterPoint"), System.Drawing.PointF)
        RadialGradientBrushElement3.FocusScales = CType(resources.GetObject("RadialGradientBrushElement3.FocusScales"), System.Drawing.PointF)
        RadialGradientBrushElement3.SurroundColor = System.Drawing.Color.FromArgb(CType(CType(86, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(176, Byte), Integer))
        LinearGaugeNeedle3.BrushElements.Add(RadialGradientBrushElement3)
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
        Me.GaugeNumPings.Gauges.Add(LinearGauge3)
        Me.GaugeNumPings.Location = New System.Drawing.Point(6, 19)
        Me.GaugeNumPings.Name = "GaugeNumPings"
        Me.GaugeNumPings.Size = New System.Drawing.Size(256, 50)
        Me.GaugeNumPings.TabIndex = 57
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox3.Controls.Add(Me.btnPing)
        Me.UltraGroupBox3.Controls.Add(Me.txtdesthost)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(12, 84)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(816, 44)
        Me.UltraGroupBox3.TabIndex = 4
        Me.UltraGroupBox3.Text = "Target Device (Destination)"
        Me.UltraGroupBox3.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'btnPing
        '
        Me.btnPing.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPing.Location = New System.Drawing.Point(629, 7)
        Me.btnPing.Name = "btnPing"
        Me.btnPing.Size = New System.Drawing.Size(118, 23)
        Me.btnPing.TabIndex = 61
        Me.btnPing.Text = "&Ping"
        '
        'txtdesthost
        '
        Appearance19.TextHAlignAsString = "Center"
        Me.txtdesthost.Appearance = Appearance19
        Me.txtdesthost.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtdesthost.Location = New System.Drawing.Point(283, 9)
        Me.txtdesthost.Name = "txtdesthost"
        Me.txtdesthost.Size = New System.Drawing.Size(298, 21)
        Me.txtdesthost.TabIndex = 1
        UltraToolTipInfo3.ToolTipText = "Desired device address or hostname to ping via proxy ping."
        UltraToolTipInfo3.ToolTipTitle = "Destination Address"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.txtdesthost, UltraToolTipInfo3)
        '
        'UltraLabel4
        '
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Appearance = Appearance20
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.Location = New System.Drawing.Point(161, 14)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(86, 14)
        Me.UltraLabel4.TabIndex = 0
        Me.UltraLabel4.Text = "Hostname or IP:"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox2.Controls.Add(Me.RadioTelnet)
        Me.UltraGroupBox2.Controls.Add(Me.txtsnmpcred)
        Me.UltraGroupBox2.Controls.Add(Me.txtproxyIP)
        Me.UltraGroupBox2.Controls.Add(Me.btnCredSelect)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox2.Controls.Add(Me.UltraOptionSet1)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(12, 7)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(816, 71)
        Me.UltraGroupBox2.TabIndex = 0
        Me.UltraGroupBox2.Text = "Proxy Device (Source)"
        Me.UltraGroupBox2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'RadioTelnet
        '
        Me.RadioTelnet.BackColor = System.Drawing.Color.Transparent
        Me.RadioTelnet.BackColorInternal = System.Drawing.Color.Transparent
        Me.RadioTelnet.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.RadioTelnet.CheckedIndex = 0
        ValueListItem1.DataValue = "Default Item"
        ValueListItem1.DisplayText = "Use SNMP (IPv4)"
        ValueListItem2.DataValue = "ValueListItem1"
        ValueListItem2.DisplayText = "Use Scripted Telnet"
        Me.RadioTelnet.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.RadioTelnet.Location = New System.Drawing.Point(26, 27)
        Me.RadioTelnet.Name = "RadioTelnet"
        Me.RadioTelnet.Size = New System.Drawing.Size(129, 40)
        Me.RadioTelnet.TabIndex = 73
        Me.RadioTelnet.Text = "Use SNMP (IPv4)"
        '
        'txtsnmpcred
        '
        Appearance21.BackColor = System.Drawing.Color.White
        Appearance21.TextHAlignAsString = "Center"
        Appearance21.TextVAlignAsString = "Middle"
        Me.txtsnmpcred.Appearance = Appearance21
        Me.txtsnmpcred.Location = New System.Drawing.Point(591, 40)
        Me.txtsnmpcred.Name = "txtsnmpcred"
        Me.txtsnmpcred.Size = New System.Drawing.Size(188, 21)
        Me.txtsnmpcred.TabIndex = 72
        Me.txtsnmpcred.UseAppStyling = False
        Me.txtsnmpcred.Visible = False
        '
        'txtproxyIP
        '
        Appearance22.TextHAlignAsString = "Center"
        Me.txtproxyIP.Appearance = Appearance22
        Me.txtproxyIP.Location = New System.Drawing.Point(283, 18)
        Me.txtproxyIP.Name = "txtproxyIP"
        Me.txtproxyIP.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtproxyIP.Size = New System.Drawing.Size(298, 20)
        Me.txtproxyIP.TabIndex = 63
        UltraToolTipInfo4.ToolTipText = "Address of device that proxy ping will be set up on."
        UltraToolTipInfo4.ToolTipTitle = "SNMP Enabled Device"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.txtproxyIP, UltraToolTipInfo4)
        '
        'btnCredSelect
        '
        Me.btnCredSelect.Location = New System.Drawing.Point(629, 16)
        Me.btnCredSelect.Name = "btnCredSelect"
        Me.btnCredSelect.Size = New System.Drawing.Size(118, 23)
        Me.btnCredSelect.TabIndex = 61
        Me.btnCredSelect.Text = "&SNMP Settings"
        '
        'UltraLabel2
        '
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel2.Appearance = Appearance23
        Me.UltraLabel2.AutoSize = True
        Me.UltraLabel2.Location = New System.Drawing.Point(523, 3)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(92, 14)
        Me.UltraLabel2.TabIndex = 2
        Me.UltraLabel2.Text = "Security Settings:"
        Me.UltraLabel2.Visible = False
        '
        'UltraOptionSet1
        '
        Me.UltraOptionSet1.BackColor = System.Drawing.Color.Transparent
        Me.UltraOptionSet1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraOptionSet1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraOptionSet1.CheckedIndex = 0
        ValueListItem3.DataValue = "Default Item"
        ValueListItem3.DisplayText = "IPv4"
        ValueListItem4.DataValue = "ValueListItem1"
        ValueListItem4.DisplayText = "IPv6"
        ValueListItem5.DataValue = "Hostname"
        Me.UltraOptionSet1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem4, ValueListItem5})
        Me.UltraOptionSet1.Location = New System.Drawing.Point(161, 14)
        Me.UltraOptionSet1.Name = "UltraOptionSet1"
        Me.UltraOptionSet1.Size = New System.Drawing.Size(100, 57)
        Me.UltraOptionSet1.TabIndex = 62
        Me.UltraOptionSet1.Text = "IPv4"
        '
        '_MainForm_Toolbars_Dock_Area_Left
        '
        Me._MainForm_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._MainForm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 22)
        Me._MainForm_Toolbars_Dock_Area_Left.Name = "_MainForm_Toolbars_Dock_Area_Left"
        Me._MainForm_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 489)
        Me._MainForm_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_MainForm_Toolbars_Dock_Area_Right
        '
        Me._MainForm_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._MainForm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(840, 22)
        Me._MainForm_Toolbars_Dock_Area_Right.Name = "_MainForm_Toolbars_Dock_Area_Right"
        Me._MainForm_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 489)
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
        Me._MainForm_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(840, 22)
        Me._MainForm_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_MainForm_Toolbars_Dock_Area_Bottom
        '
        Me._MainForm_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._MainForm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 511)
        Me._MainForm_Toolbars_Dock_Area_Bottom.Name = "_MainForm_Toolbars_Dock_Area_Bottom"
        Me._MainForm_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(840, 0)
        Me._MainForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraPrintPreviewDialog1
        '
        Me.UltraPrintPreviewDialog1.Name = "UltraPrintPreviewDialog1"
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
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
        PopupMenuTool3.SharedProps.Caption = "&File"
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool4, ButtonTool1, ButtonTool2, ButtonTool3})
        PopupMenuTool5.SharedProps.Caption = "&Help"
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, ButtonTool5, ButtonTool6})
        ButtonTool7.SharedProps.Caption = "E&xit"
        ButtonTool8.SharedProps.Caption = "&About"
        ButtonTool9.SharedProps.Caption = "&Print"
        PopupMenuTool6.SharedProps.Caption = "E&xport"
        PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10, ButtonTool11})
        ButtonTool12.SharedProps.Caption = "Excel File"
        ButtonTool13.SharedProps.Caption = "PDF/XPS File"
        ButtonTool14.SharedProps.Caption = "SNMP Settings"
        ButtonTool15.SharedProps.Caption = "Submit Feedback"
        ButtonTool16.SharedProps.Caption = "Contents"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool3, PopupMenuTool5, ButtonTool7, ButtonTool8, ButtonTool9, PopupMenuTool6, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16})
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(840, 511)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(856, 547)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Proxy Ping"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox6.ResumeLayout(False)
        Me.UltraGroupBox6.PerformLayout()
        CType(Me.txtInnerDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scrollInnerDelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.UltraGroupBox5.PerformLayout()
        CType(Me.txtPAcketSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scrollPAcketSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.txtNumPings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.scrollNumPings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.txtdesthost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.RadioTelnet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraOptionSet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
