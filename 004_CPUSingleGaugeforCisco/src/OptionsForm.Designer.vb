<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptionsForm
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
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LinearGauge1 As Infragistics.UltraGauge.Resources.LinearGauge = New Infragistics.UltraGauge.Resources.LinearGauge
        Dim MultiStopLinearGradientBrushElement1 As Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement = New Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement
        Dim ColorStop1 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim ColorStop2 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim ColorStop3 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop
        Dim LinearGaugeScale1 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis1 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim SimpleGradientBrushElement1 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
        Dim LinearGaugeRange1 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange
        Dim SolidFillBrushElement1 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeScale2 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis2 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim SolidFillBrushElement2 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeScale3 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis3 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim LinearGaugeRange2 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange
        Dim SimpleGradientBrushElement2 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
        Dim SolidFillBrushElement5 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim StrokeElement4 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim SolidFillBrushElement6 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim StrokeElement5 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim LinearGaugeScale4 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim NumericAxis4 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis
        Dim LinearGaugeScale5 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale
        Dim SimpleGradientBrushElement3 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement
        Dim SolidFillBrushElement10 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim SolidFillBrushElement11 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim LinearGaugeNeedle1 As Infragistics.UltraGauge.Resources.LinearGaugeNeedle = New Infragistics.UltraGauge.Resources.LinearGaugeNeedle
        Dim RadialGradientBrushElement1 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OptionsForm))
        Dim SolidFillBrushElement12 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Dim StrokeElement6 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim StrokeElement7 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement
        Dim SolidFillBrushElement13 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.chkWarnME = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraButton2 = New Infragistics.Win.Misc.UltraButton
        Me.OK = New Infragistics.Win.Misc.UltraButton
        Me.txtWarn = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.warNScroll = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.warnGauge = New Infragistics.Win.UltraWinGauge.UltraGauge
        Me.chkSendTotray = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txtWarn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.warNScroll, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.chkWarnME)
        Me.UltraGroupBox1.Controls.Add(Me.UltraButton2)
        Me.UltraGroupBox1.Controls.Add(Me.OK)
        Me.UltraGroupBox1.Controls.Add(Me.txtWarn)
        Me.UltraGroupBox1.Controls.Add(Me.warNScroll)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox1.Controls.Add(Me.warnGauge)
        Me.UltraGroupBox1.Controls.Add(Me.chkSendTotray)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(250, 183)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'chkWarnME
        '
        Me.chkWarnME.BackColor = System.Drawing.Color.Transparent
        Me.chkWarnME.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkWarnME.Location = New System.Drawing.Point(24, 12)
        Me.chkWarnME.Name = "chkWarnME"
        Me.chkWarnME.Size = New System.Drawing.Size(199, 16)
        Me.chkWarnME.TabIndex = 64
        Me.chkWarnME.Text = "Warn Me If Router CPU Reaches:"
        '
        'UltraButton2
        '
        Me.UltraButton2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.UltraButton2.Location = New System.Drawing.Point(132, 147)
        Me.UltraButton2.Name = "UltraButton2"
        Me.UltraButton2.Size = New System.Drawing.Size(75, 23)
        Me.UltraButton2.TabIndex = 63
        Me.UltraButton2.Text = "Cancel"
        '
        'OK
        '
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.Location = New System.Drawing.Point(50, 147)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(75, 23)
        Me.OK.TabIndex = 62
        Me.OK.Text = "OK"
        '
        'txtWarn
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.TextHAlignAsString = "Center"
        Me.txtWarn.Appearance = Appearance1
        Me.txtWarn.BackColor = System.Drawing.Color.Transparent
        Me.txtWarn.Location = New System.Drawing.Point(35, 68)
        Me.txtWarn.Name = "txtWarn"
        Me.txtWarn.Size = New System.Drawing.Size(39, 21)
        Me.txtWarn.TabIndex = 59
        Me.txtWarn.Text = "90"
        '
        'warNScroll
        '
        Me.warNScroll.Location = New System.Drawing.Point(16, 68)
        Me.warNScroll.Name = "warNScroll"
        Me.warNScroll.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.warNScroll.ScrollBarInfo.Enabled = True
        Me.warNScroll.ScrollBarInfo.SetFocusOnClick = True
        Me.warNScroll.ScrollBarInfo.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.UltraFlat
        Me.warNScroll.Size = New System.Drawing.Size(74, 21)
        Me.warNScroll.TabIndex = 58
        '
        'UltraLabel6
        '
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Appearance18.TextHAlignAsString = "Center"
        Me.UltraLabel6.Appearance = Appearance18
        Me.UltraLabel6.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.UltraLabel6.Location = New System.Drawing.Point(90, 68)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(140, 21)
        Me.UltraLabel6.TabIndex = 60
        Me.UltraLabel6.Text = "Percent"
        '
        'warnGauge
        '
        Me.warnGauge.BackColor = System.Drawing.Color.Transparent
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
        LinearGauge1.Margin = New Infragistics.UltraGauge.Resources.Margin(2, 10, 2, 10, Infragistics.UltraGauge.Resources.Measure.Percent)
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
        SolidFillBrushElement5.Color = System.Drawing.Color.Gray
        StrokeElement4.BrushElements.Add(SolidFillBrushElement5)
        LinearGaugeRange2.StrokeElement = StrokeElement4
        LinearGaugeScale3.Ranges.Add(LinearGaugeRange2)
        LinearGaugeScale3.StartExtent = 10.0R
        StrokeElement5.Color = System.Drawing.Color.Transparent
        LinearGaugeScale3.StrokeElement = StrokeElement5
        NumericAxis3.EndValue = 100.0R
        NumericAxis3.TickmarkInterval = 25.0R
        LinearGaugeScale4.Axes.Add(NumericAxis3)
        LinearGaugeScale4.EndExtent = 90.0R
        SolidFillBrushElement6.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(22, Byte), Integer))
        LinearGaugeScale4.MajorTickmarks.BrushElements.Add(SolidFillBrushElement6)
        LinearGaugeScale4.MajorTickmarks.EndExtent = 38.0R
        LinearGaugeScale4.MajorTickmarks.StartExtent = 20.0R
        LinearGaugeScale4.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        LinearGaugeScale4.StartExtent = 10.0R
        NumericAxis4.EndValue = 255.0R
        NumericAxis4.TickmarkInterval = 85.0R
        LinearGaugeScale5.Axes.Add(NumericAxis4)
        LinearGaugeScale5.EndExtent = 90.0R
        SimpleGradientBrushElement3.EndColor = System.Drawing.Color.DimGray
        SimpleGradientBrushElement3.GradientStyle = Infragistics.UltraGauge.Resources.Gradient.ForwardDiagonal
        SimpleGradientBrushElement3.StartColor = System.Drawing.Color.Black
        LinearGaugeScale5.Labels.BrushElements.Add(SimpleGradientBrushElement3)
        LinearGaugeScale5.Labels.Extent = 67.0R
        LinearGaugeScale5.Labels.Font = New System.Drawing.Font("Arial Black", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        LinearGaugeScale5.Labels.Shadow.BrushElements.Add(SolidFillBrushElement10)
        LinearGaugeScale5.Labels.Shadow.Depth = 2
        LinearGaugeScale5.Labels.ZPosition = Infragistics.UltraGauge.Resources.LinearTickmarkZPosition.AboveMarkers
        SolidFillBrushElement11.Color = System.Drawing.Color.White
        LinearGaugeScale5.MajorTickmarks.BrushElements.Add(SolidFillBrushElement11)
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
        SolidFillBrushElement12.Color = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
        LinearGaugeNeedle1.Shadow.BrushElements.Add(SolidFillBrushElement12)
        LinearGaugeNeedle1.Shadow.Depth = 2
        StrokeElement6.Thickness = 0.0R
        LinearGaugeNeedle1.Shadow.StrokeElement = StrokeElement6
        LinearGaugeNeedle1.StartExtent = 15.0R
        LinearGaugeNeedle1.StartWidth = 14.0R
        LinearGaugeNeedle1.StrokeElement.Color = System.Drawing.Color.Transparent
        LinearGaugeNeedle1.StrokeElement.Thickness = 0.0R
        LinearGaugeNeedle1.Value = 65
        LinearGaugeScale5.Markers.Add(LinearGaugeNeedle1)
        LinearGaugeScale5.MinorTickmarks.EndExtent = 75.0R
        LinearGaugeScale5.MinorTickmarks.Frequency = 0.2
        LinearGaugeScale5.MinorTickmarks.StartExtent = 65.0R
        LinearGaugeScale5.MinorTickmarks.StrokeElement.Color = System.Drawing.Color.Transparent
        LinearGaugeScale5.StartExtent = 10.0R
        LinearGauge1.Scales.Add(LinearGaugeScale1)
        LinearGauge1.Scales.Add(LinearGaugeScale2)
        LinearGauge1.Scales.Add(LinearGaugeScale3)
        LinearGauge1.Scales.Add(LinearGaugeScale4)
        LinearGauge1.Scales.Add(LinearGaugeScale5)
        SolidFillBrushElement13.Color = System.Drawing.Color.Silver
        StrokeElement7.BrushElements.Add(SolidFillBrushElement13)
        LinearGauge1.StrokeElement = StrokeElement7
        Me.warnGauge.Gauges.Add(LinearGauge1)
        Me.warnGauge.Location = New System.Drawing.Point(13, 27)
        Me.warnGauge.Name = "warnGauge"
        Me.warnGauge.Size = New System.Drawing.Size(219, 50)
        Me.warnGauge.TabIndex = 57
        '
        'chkSendTotray
        '
        Me.chkSendTotray.BackColor = System.Drawing.Color.Transparent
        Me.chkSendTotray.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkSendTotray.Location = New System.Drawing.Point(24, 112)
        Me.chkSendTotray.Name = "chkSendTotray"
        Me.chkSendTotray.Size = New System.Drawing.Size(199, 20)
        Me.chkSendTotray.TabIndex = 0
        Me.chkSendTotray.Text = "Send To System Tray on Minimize"
        '
        'OptionsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(250, 183)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OptionsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CPU Router Load Options"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.txtWarn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.warNScroll, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents chkSendTotray As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtWarn As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents warNScroll As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents warnGauge As Infragistics.Win.UltraWinGauge.UltraGauge
    Friend WithEvents UltraButton2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chkWarnME As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
