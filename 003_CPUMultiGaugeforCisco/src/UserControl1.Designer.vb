<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControl1
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim LinearGauge1 As Infragistics.UltraGauge.Resources.LinearGauge = New Infragistics.UltraGauge.Resources.LinearGauge
        Dim BrushElementGroup3 As Infragistics.UltraGauge.Resources.BrushElementGroup = New Infragistics.UltraGauge.Resources.BrushElementGroup
        Dim SimpleGradientBrushElement3 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
        Dim SimpleGradientBrushElement4 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
        Dim LinearGaugeScale1 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis1 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim SolidFillBrushElement7 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeBarMarker1 As Infragistics.UltraGauge.Resources.LinearGaugeBarMarker = New Infragistics.UltraGauge.Resources.LinearGaugeBarMarker
        Dim SolidFillBrushElement8 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeBarMarker2 As Infragistics.UltraGauge.Resources.LinearGaugeBarMarker = New Infragistics.UltraGauge.Resources.LinearGaugeBarMarker
        Dim SolidFillBrushElement9 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeRange1 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange
        Dim MultiStopLinearGradientBrushElement1 As Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement = New Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement
        Dim ColorStop4 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim ColorStop5 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim ColorStop6 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim ColorStop7 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim StrokeElement3 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim SolidFillBrushElement10 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim StrokeElement4 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim LinearGaugeScale2 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis2 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim SolidFillBrushElement13 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim SolidFillBrushElement14 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim SolidFillBrushElement15 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim SolidFillBrushElement16 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim SolidFillBrushElement17 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim SolidFillBrushElement12 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControl1))
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Delete this device from the list", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Start monitor for this device", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Stop monitoring for this device", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Me.UltraGauge1 = New Infragistics.Win.UltraWinGauge.UltraGauge
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.PicDELETE = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.PicGO = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.PicSTOP = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraGauge1
        '
        Me.UltraGauge1.BackColor = System.Drawing.Color.Transparent
        SimpleGradientBrushElement3.EndColor = System.Drawing.Color.Black
        SimpleGradientBrushElement3.StartColor = System.Drawing.Color.DimGray
        SimpleGradientBrushElement4.EndColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        SimpleGradientBrushElement4.RelativeBounds = New System.Drawing.Rectangle(2, 10, 96, 80)
        SimpleGradientBrushElement4.RelativeBoundsMeasure = Infragistics.UltraGauge.Resources.Measure.Percent
        SimpleGradientBrushElement4.StartColor = System.Drawing.Color.Gray
        BrushElementGroup3.BrushElements.Add(SimpleGradientBrushElement3)
        BrushElementGroup3.BrushElements.Add(SimpleGradientBrushElement4)
        LinearGauge1.BrushElements.Add(BrushElementGroup3)
        LinearGauge1.CornerExtent = 10
        LinearGauge1.Margin = New Infragistics.UltraGauge.Resources.Margin(2, 10, 2, 10, Infragistics.UltraGauge.Resources.Measure.Pixels)
        NumericAxis1.EndValue = 100
        NumericAxis1.TickmarkInterval = 10
        LinearGaugeScale1.Axes.Add(NumericAxis1)
        LinearGaugeScale1.EndExtent = 90
        LinearGaugeScale1.Labels.Font = New System.Drawing.Font("Franklin Gothic Medium", 8.0!)
        LinearGaugeScale1.MajorTickmarks.EndExtent = 35
        LinearGaugeScale1.MajorTickmarks.StartExtent = 22
        SolidFillBrushElement7.Color = System.Drawing.Color.Transparent
        LinearGaugeScale1.MajorTickmarks.StrokeElement.BrushElements.Add(SolidFillBrushElement7)
        LinearGaugeScale1.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.FromArgb(CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer), CType(CType(135, Byte), Integer))
        SolidFillBrushElement8.Color = System.Drawing.Color.Lime
        LinearGaugeBarMarker1.BrushElements.Add(SolidFillBrushElement8)
        LinearGaugeBarMarker1.InnerExtent = 20
        LinearGaugeBarMarker1.OuterExtent = 30
        LinearGaugeBarMarker1.SegmentSpan = 99
        LinearGaugeBarMarker1.Value = 70
        SolidFillBrushElement9.Color = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        LinearGaugeBarMarker2.BrushElements.Add(SolidFillBrushElement9)
        LinearGaugeBarMarker2.InnerExtent = 30
        LinearGaugeBarMarker2.OuterExtent = 40
        LinearGaugeBarMarker2.SegmentSpan = 99
        LinearGaugeBarMarker2.Value = 55
        LinearGaugeScale1.Markers.Add(LinearGaugeBarMarker1)
        LinearGaugeScale1.Markers.Add(LinearGaugeBarMarker2)
        MultiStopLinearGradientBrushElement1.Angle = 90
        ColorStop4.Color = System.Drawing.Color.FromArgb(CType(CType(184, Byte), Integer), CType(CType(184, Byte), Integer), CType(CType(184, Byte), Integer))
        ColorStop5.Color = System.Drawing.Color.FromArgb(CType(CType(81, Byte), Integer), CType(CType(81, Byte), Integer), CType(CType(81, Byte), Integer))
        ColorStop5.Stop = 0.4746009!
        ColorStop6.Color = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer), CType(CType(46, Byte), Integer))
        ColorStop6.Stop = 0.4833091!
        ColorStop7.Color = System.Drawing.Color.Black
        ColorStop7.Stop = 1.0!
        MultiStopLinearGradientBrushElement1.ColorStops.Add(ColorStop4)
        MultiStopLinearGradientBrushElement1.ColorStops.Add(ColorStop5)
        MultiStopLinearGradientBrushElement1.ColorStops.Add(ColorStop6)
        MultiStopLinearGradientBrushElement1.ColorStops.Add(ColorStop7)
        LinearGaugeRange1.BrushElements.Add(MultiStopLinearGradientBrushElement1)
        LinearGaugeRange1.EndValue = 100
        LinearGaugeRange1.InnerExtent = 20
        LinearGaugeRange1.OuterExtent = 40
        LinearGaugeRange1.StartValue = 0
        SolidFillBrushElement10.Color = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        StrokeElement3.BrushElements.Add(SolidFillBrushElement10)
        LinearGaugeRange1.StrokeElement = StrokeElement3
        LinearGaugeScale1.Ranges.Add(LinearGaugeRange1)
        LinearGaugeScale1.StartExtent = 10
        StrokeElement4.Color = System.Drawing.Color.Transparent
        LinearGaugeScale1.StrokeElement = StrokeElement4
        NumericAxis2.EndValue = 100
        NumericAxis2.TickmarkInterval = 20
        LinearGaugeScale2.Axes.Add(NumericAxis2)
        LinearGaugeScale2.EndExtent = 90
        SolidFillBrushElement13.Color = System.Drawing.Color.White
        SolidFillBrushElement13.RelativeBounds = New System.Drawing.Rectangle(0, 0, 80, 0)
        SolidFillBrushElement13.RelativeBoundsMeasure = Infragistics.UltraGauge.Resources.Measure.Percent
        LinearGaugeScale2.Labels.BrushElements.Add(SolidFillBrushElement13)
        LinearGaugeScale2.Labels.Extent = 70
        LinearGaugeScale2.Labels.Font = New System.Drawing.Font("Trebuchet MS", 10.0!, System.Drawing.FontStyle.Bold)
        LinearGaugeScale2.Labels.Shadow.BrushElements.Add(SolidFillBrushElement14)
        LinearGaugeScale2.Labels.Shadow.Depth = 2
        LinearGaugeScale2.Labels.ZPosition = Infragistics.UltraGauge.Resources.LinearTickmarkZPosition.BelowRanges
        SolidFillBrushElement15.Color = System.Drawing.Color.White
        LinearGaugeScale2.MajorTickmarks.BrushElements.Add(SolidFillBrushElement15)
        LinearGaugeScale2.MajorTickmarks.EndExtent = 58
        LinearGaugeScale2.MajorTickmarks.StartExtent = 20
        LinearGaugeScale2.MajorTickmarks.StartWidth = 4
        SolidFillBrushElement16.Color = System.Drawing.Color.Transparent
        LinearGaugeScale2.MajorTickmarks.StrokeElement.BrushElements.Add(SolidFillBrushElement16)
        LinearGaugeScale2.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.DimGray
        SolidFillBrushElement17.Color = System.Drawing.Color.White
        LinearGaugeScale2.MinorTickmarks.BrushElements.Add(SolidFillBrushElement17)
        LinearGaugeScale2.MinorTickmarks.EndExtent = 48
        LinearGaugeScale2.MinorTickmarks.Frequency = 0.2
        LinearGaugeScale2.MinorTickmarks.StartExtent = 21
        SolidFillBrushElement12.Color = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        LinearGaugeScale2.MinorTickmarks.StrokeElement.BrushElements.Add(SolidFillBrushElement12)
        LinearGaugeScale2.MinorTickmarks.StrokeElement.Color = System.Drawing.Color.Transparent
        LinearGaugeScale2.StartExtent = 10
        LinearGauge1.Scales.Add(LinearGaugeScale1)
        LinearGauge1.Scales.Add(LinearGaugeScale2)
        Me.UltraGauge1.Gauges.Add(LinearGauge1)
        Me.UltraGauge1.Location = New System.Drawing.Point(53, 6)
        Me.UltraGauge1.Name = "UltraGauge1"
        Me.UltraGauge1.Size = New System.Drawing.Size(539, 69)
        Me.UltraGauge1.TabIndex = 0
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.PicDELETE)
        Me.UltraGroupBox1.Controls.Add(Me.PicGO)
        Me.UltraGroupBox1.Controls.Add(Me.UltraGauge1)
        Me.UltraGroupBox1.Controls.Add(Me.PicSTOP)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(655, 78)
        Me.UltraGroupBox1.TabIndex = 1
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'PicDELETE
        '
        Appearance1.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Me.PicDELETE.Appearance = Appearance1
        Me.PicDELETE.BackColor = System.Drawing.Color.Transparent
        Me.PicDELETE.BorderShadowColor = System.Drawing.Color.Empty
        Me.PicDELETE.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.PicDELETE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicDELETE.Image = CType(resources.GetObject("PicDELETE.Image"), Object)
        Me.PicDELETE.Location = New System.Drawing.Point(601, 25)
        Me.PicDELETE.Name = "PicDELETE"
        Me.PicDELETE.Size = New System.Drawing.Size(37, 32)
        Me.PicDELETE.TabIndex = 3
        UltraToolTipInfo1.ToolTipText = "Delete this device from the list"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.PicDELETE, UltraToolTipInfo1)
        '
        'PicGO
        '
        Appearance2.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Me.PicGO.Appearance = Appearance2
        Me.PicGO.BackColor = System.Drawing.Color.Transparent
        Me.PicGO.BorderShadowColor = System.Drawing.Color.Empty
        Me.PicGO.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.PicGO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicGO.Image = CType(resources.GetObject("PicGO.Image"), Object)
        Me.PicGO.Location = New System.Drawing.Point(9, 20)
        Me.PicGO.Name = "PicGO"
        Me.PicGO.Size = New System.Drawing.Size(43, 41)
        Me.PicGO.TabIndex = 1
        UltraToolTipInfo2.ToolTipText = "Start monitor for this device"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.PicGO, UltraToolTipInfo2)
        '
        'PicSTOP
        '
        Appearance3.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Me.PicSTOP.Appearance = Appearance3
        Me.PicSTOP.BackColor = System.Drawing.Color.Transparent
        Me.PicSTOP.BorderShadowColor = System.Drawing.Color.Empty
        Me.PicSTOP.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.PicSTOP.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PicSTOP.Image = CType(resources.GetObject("PicSTOP.Image"), Object)
        Me.PicSTOP.Location = New System.Drawing.Point(7, 20)
        Me.PicSTOP.Name = "PicSTOP"
        Me.PicSTOP.Size = New System.Drawing.Size(43, 41)
        Me.PicSTOP.TabIndex = 2
        UltraToolTipInfo3.ToolTipText = "Stop monitoring for this device"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.PicSTOP, UltraToolTipInfo3)
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        '
        'Timer1
        '
        Me.Timer1.Interval = 200
        '
        'UserControl1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Name = "UserControl1"
        Me.Size = New System.Drawing.Size(655, 78)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents UltraGauge1 As Infragistics.Win.UltraWinGauge.UltraGauge
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents PicSTOP As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents PicGO As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents PicDELETE As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
