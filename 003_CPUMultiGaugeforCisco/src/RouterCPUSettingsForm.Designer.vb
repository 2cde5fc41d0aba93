<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RouterCPUSettingsForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RouterCPUSettingsForm))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LinearGauge1 As Infragistics.UltraGauge.Resources.LinearGauge = New Infragistics.UltraGauge.Resources.LinearGauge()
        Dim LinearGauge2 As Infragistics.UltraGauge.Resources.LinearGauge = New Infragistics.UltraGauge.Resources.LinearGauge()
        Dim LinearGauge3 As Infragistics.UltraGauge.Resources.LinearGauge = New Infragistics.UltraGauge.Resources.LinearGauge()
        Dim MultiStopLinearGradientBrushElement1 As Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement = New Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement()
        Dim MultiStopLinearGradientBrushElement2 As Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement = New Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement()
        Dim MultiStopLinearGradientBrushElement3 As Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement = New Infragistics.UltraGauge.Resources.MultiStopLinearGradientBrushElement()
        Dim ColorStop1 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop()
        Dim ColorStop2 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop()
        Dim ColorStop3 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop()
        Dim ColorStop4 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop()
        Dim ColorStop5 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop()
        Dim ColorStop6 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop()
        Dim ColorStop7 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop()
        Dim ColorStop8 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop()
        Dim ColorStop9 As Infragistics.UltraGauge.Resources.ColorStop = New Infragistics.UltraGauge.Resources.ColorStop()
        Dim LinearGaugeScale1 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale()
        Dim LinearGaugeScale2 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale()
        Dim LinearGaugeScale3 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale()
        Dim LinearGaugeScale4 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale()
        Dim LinearGaugeScale5 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale()
        Dim LinearGaugeScale6 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale()
        Dim LinearGaugeScale7 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale()
        Dim LinearGaugeScale8 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale()
        Dim LinearGaugeScale9 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale()
        Dim LinearGaugeScale10 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale()
        Dim LinearGaugeScale11 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale()
        Dim LinearGaugeScale12 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale()
        Dim LinearGaugeScale13 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale()
        Dim LinearGaugeScale14 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale()
        Dim LinearGaugeScale15 As Infragistics.UltraGauge.Resources.LinearGaugeScale = New Infragistics.UltraGauge.Resources.LinearGaugeScale()
        Dim SimpleGradientBrushElement1 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement()
        Dim SimpleGradientBrushElement2 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement()
        Dim SimpleGradientBrushElement3 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement()
        Dim SimpleGradientBrushElement4 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement()
        Dim SimpleGradientBrushElement5 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement()
        Dim SimpleGradientBrushElement6 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement()
        Dim SimpleGradientBrushElement7 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement()
        Dim SimpleGradientBrushElement8 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement()
        Dim SimpleGradientBrushElement9 As Infragistics.UltraGauge.Resources.SimpleGradientBrushElement = New Infragistics.UltraGauge.Resources.SimpleGradientBrushElement()
        Dim LinearGaugeRange1 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange()
        Dim LinearGaugeRange2 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange()
        Dim LinearGaugeRange3 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange()
        Dim LinearGaugeRange4 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange()
        Dim LinearGaugeRange5 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange()
        Dim LinearGaugeRange6 As Infragistics.UltraGauge.Resources.LinearGaugeRange = New Infragistics.UltraGauge.Resources.LinearGaugeRange()
        Dim SolidFillBrushElement1 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim SolidFillBrushElement2 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim SolidFillBrushElement3 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim SolidFillBrushElement4 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim SolidFillBrushElement5 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim SolidFillBrushElement6 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim SolidFillBrushElement7 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim SolidFillBrushElement8 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim SolidFillBrushElement9 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim SolidFillBrushElement10 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim SolidFillBrushElement11 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim SolidFillBrushElement12 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim SolidFillBrushElement13 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim SolidFillBrushElement14 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim SolidFillBrushElement15 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim SolidFillBrushElement16 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim SolidFillBrushElement17 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim SolidFillBrushElement18 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim SolidFillBrushElement19 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim SolidFillBrushElement20 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim SolidFillBrushElement21 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim SolidFillBrushElement22 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim SolidFillBrushElement23 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim SolidFillBrushElement24 As Infragistics.UltraGauge.Resources.SolidFillBrushElement = New Infragistics.UltraGauge.Resources.SolidFillBrushElement()
        Dim NumericAxis1 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis()
        Dim NumericAxis2 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis()
        Dim NumericAxis3 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis()
        Dim NumericAxis4 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis()
        Dim NumericAxis5 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis()
        Dim NumericAxis6 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis()
        Dim NumericAxis7 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis()
        Dim NumericAxis8 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis()
        Dim NumericAxis9 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis()
        Dim NumericAxis10 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis()
        Dim NumericAxis11 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis()
        Dim NumericAxis12 As Infragistics.UltraGauge.Resources.NumericAxis = New Infragistics.UltraGauge.Resources.NumericAxis()
        Dim StrokeElement1 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement()
        Dim StrokeElement2 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement()
        Dim StrokeElement3 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement()
        Dim StrokeElement4 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement()
        Dim StrokeElement5 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement()
        Dim StrokeElement6 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement()
        Dim StrokeElement7 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement()
        Dim StrokeElement8 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement()
        Dim StrokeElement9 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement()
        Dim StrokeElement10 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement()
        Dim StrokeElement11 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement()
        Dim StrokeElement12 As Infragistics.UltraGauge.Resources.StrokeElement = New Infragistics.UltraGauge.Resources.StrokeElement()
        Dim LinearGaugeNeedle1 As Infragistics.UltraGauge.Resources.LinearGaugeNeedle = New Infragistics.UltraGauge.Resources.LinearGaugeNeedle()
        Dim LinearGaugeNeedle2 As Infragistics.UltraGauge.Resources.LinearGaugeNeedle = New Infragistics.UltraGauge.Resources.LinearGaugeNeedle()
        Dim LinearGaugeNeedle3 As Infragistics.UltraGauge.Resources.LinearGaugeNeedle = New Infragistics.UltraGauge.Resources.LinearGaugeNeedle()
        Dim RadialGradientBrushElement1 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement()
        Dim RadialGradientBrushElement2 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement()
        Dim RadialGradientBrushElement3 As Infragistics.UltraGauge.Resources.RadialGradientBrushElement = New Infragistics.UltraGauge.Resources.RadialGradientBrushElement()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.chkRemember = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.rdbReal = New System.Windows.Forms.RadioButton()
        Me.rdb1min = New System.Windows.Forms.RadioButton()
        Me.rdb5min = New System.Windows.Forms.RadioButton()
        Me.chkWarn = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.btnCancel = New Infragistics.Win.Misc.UltraButton()
        Me.btnOK = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txtCPUReaches = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.ScrollCPUReaches = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.GaugeCPUReaches = New Infragistics.Win.UltraWinGauge.UltraGauge()
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txtSNMPTimeout = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.ScrollSNMPTimeout = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.GaugeSNMPTimeout = New Infragistics.Win.UltraWinGauge.UltraGauge()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txtCPUFreq = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lbltimeout = New Infragistics.Win.Misc.UltraLabel()
        Me.ScrollCPUFreq = New Infragistics.Win.UltraWinScrollBar.UltraScrollBar()
        Me.GaugeCPUFrequency = New Infragistics.Win.UltraWinGauge.UltraGauge()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.txtCPUReaches, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScrollCPUReaches, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.txtSNMPTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScrollSNMPTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.txtCPUFreq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ScrollCPUFreq, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.chkRemember)
        Me.UltraGroupBox1.Controls.Add(Me.rdbReal)
        Me.UltraGroupBox1.Controls.Add(Me.rdb1min)
        Me.UltraGroupBox1.Controls.Add(Me.rdb5min)
        Me.UltraGroupBox1.Controls.Add(Me.chkWarn)
        Me.UltraGroupBox1.Controls.Add(Me.btnCancel)
        Me.UltraGroupBox1.Controls.Add(Me.btnOK)
        Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox4)
        Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox3)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(518, 279)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'chkRemember
        '
        Me.chkRemember.BackColor = System.Drawing.Color.Transparent
        Me.chkRemember.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkRemember.Checked = True
        Me.chkRemember.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRemember.Location = New System.Drawing.Point(356, 246)
        Me.chkRemember.Name = "chkRemember"
        Me.chkRemember.Size = New System.Drawing.Size(147, 20)
        Me.chkRemember.TabIndex = 9
        Me.chkRemember.Text = "Save Last Router Set"
        '
        'rdbReal
        '
        Me.rdbReal.AutoSize = True
        Me.rdbReal.BackColor = System.Drawing.Color.Transparent
        Me.rdbReal.Checked = True
        Me.rdbReal.Location = New System.Drawing.Point(265, 177)
        Me.rdbReal.Name = "rdbReal"
        Me.rdbReal.Size = New System.Drawing.Size(168, 17)
        Me.rdbReal.TabIndex = 5
        Me.rdbReal.TabStop = True
        Me.rdbReal.Text = "Retrieve Real Time CPU Load"
        Me.rdbReal.UseVisualStyleBackColor = False
        '
        'rdb1min
        '
        Me.rdb1min.AutoSize = True
        Me.rdb1min.BackColor = System.Drawing.Color.Transparent
        Me.rdb1min.Location = New System.Drawing.Point(265, 154)
        Me.rdb1min.Name = "rdb1min"
        Me.rdb1min.Size = New System.Drawing.Size(237, 17)
        Me.rdb1min.TabIndex = 4
        Me.rdb1min.Text = "Retrieve 1 Minute Decaying Average of CPU"
        Me.rdb1min.UseVisualStyleBackColor = False
        '
        'rdb5min
        '
        Me.rdb5min.AutoSize = True
        Me.rdb5min.BackColor = System.Drawing.Color.Transparent
        Me.rdb5min.Location = New System.Drawing.Point(265, 131)
        Me.rdb5min.Name = "rdb5min"
        Me.rdb5min.Size = New System.Drawing.Size(237, 17)
        Me.rdb5min.TabIndex = 3
        Me.rdb5min.Text = "Retrieve 5 Minute Decaying Average of CPU"
        Me.rdb5min.UseVisualStyleBackColor = False
        '
        'chkWarn
        '
        Me.chkWarn.BackColor = System.Drawing.Color.Transparent
        Me.chkWarn.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkWarn.Checked = True
        Me.chkWarn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWarn.Location = New System.Drawing.Point(265, 200)
        Me.chkWarn.Name = "chkWarn"
        Me.chkWarn.Size = New System.Drawing.Size(247, 16)
        Me.chkWarn.TabIndex = 6
        Me.chkWarn.Text = "Warn If CPU Reaches Specified Percentage"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(206, 240)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(56, 32)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(144, 240)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(56, 32)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "&OK"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.UltraGroupBox2.Controls.Add(Me.txtCPUReaches)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox2.Controls.Add(Me.ScrollCPUReaches)
        Me.UltraGroupBox2.Controls.Add(Me.GaugeCPUReaches)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(12, 120)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(247, 102)
        Me.UltraGroupBox2.TabIndex = 2
        Me.UltraGroupBox2.Text = "Warn When CPU Reaches"
        Me.UltraGroupBox2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'txtCPUReaches
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.TextHAlignAsString = "Center"
        Me.txtCPUReaches.Appearance = Appearance1
        Me.txtCPUReaches.BackColor = System.Drawing.Color.Transparent
        Me.txtCPUReaches.Location = New System.Drawing.Point(34, 62)
        Me.txtCPUReaches.Name = "txtCPUReaches"
        Me.txtCPUReaches.Size = New System.Drawing.Size(39, 21)
        Me.txtCPUReaches.TabIndex = 1
        Me.txtCPUReaches.Text = "99"
        '
        'UltraLabel8
        '
        Me.UltraLabel8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.TextHAlignAsString = "Center"
        Me.UltraLabel8.Appearance = Appearance2
        Me.UltraLabel8.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.UltraLabel8.Location = New System.Drawing.Point(91, 62)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(141, 21)
        Me.UltraLabel8.TabIndex = 0
        Me.UltraLabel8.Text = "Percent"
        '
        'ScrollCPUReaches
        '
        Me.ScrollCPUReaches.Location = New System.Drawing.Point(16, 62)
        Me.ScrollCPUReaches.Name = "ScrollCPUReaches"
        Me.ScrollCPUReaches.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.ScrollCPUReaches.ScrollBarInfo.Enabled = True
        Me.ScrollCPUReaches.ScrollBarInfo.SetFocusOnClick = True
        Me.ScrollCPUReaches.ScrollBarInfo.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2003
        Me.ScrollCPUReaches.Size = New System.Drawing.Size(74, 21)
        Me.ScrollCPUReaches.TabIndex = 2
        '
        'GaugeCPUReaches
        '
        Me.GaugeCPUReaches.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GaugeCPUReaches.BackColor = System.Drawing.Color.Transparent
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
        LinearGauge1.CornerExtent = 10
        LinearGauge1.Margin = New Infragistics.UltraGauge.Resources.Margin(2, 10, 2, 10, Infragistics.UltraGauge.Resources.Measure.Percent)
        SimpleGradientBrushElement1.EndColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        SimpleGradientBrushElement1.StartColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        LinearGaugeScale1.BrushElements.Add(SimpleGradientBrushElement1)
        LinearGaugeScale1.EndExtent = 98
        LinearGaugeScale1.InnerExtent = 50
        LinearGaugeScale1.OuterExtent = 95
        SolidFillBrushElement1.Color = System.Drawing.Color.White
        LinearGaugeRange1.BrushElements.Add(SolidFillBrushElement1)
        LinearGaugeRange1.EndValue = 100
        LinearGaugeRange1.OuterExtent = 80
        LinearGaugeRange1.StartValue = 0
        LinearGaugeScale1.Ranges.Add(LinearGaugeRange1)
        LinearGaugeScale1.StartExtent = 2
        NumericAxis1.EndValue = 100
        NumericAxis1.TickmarkInterval = 6
        LinearGaugeScale2.Axes.Add(NumericAxis1)
        LinearGaugeScale2.EndExtent = 90
        SolidFillBrushElement2.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        LinearGaugeScale2.MajorTickmarks.BrushElements.Add(SolidFillBrushElement2)
        LinearGaugeScale2.MajorTickmarks.EndExtent = 27
        LinearGaugeScale2.MajorTickmarks.StartExtent = 22
        LinearGaugeScale2.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Black
        LinearGaugeScale2.MajorTickmarks.StrokeElement.Thickness = 2
        LinearGaugeScale2.StartExtent = 10
        NumericAxis2.TickmarkInterval = 12
        LinearGaugeScale3.Axes.Add(NumericAxis2)
        LinearGaugeScale3.EndExtent = 90
        LinearGaugeScale3.MajorTickmarks.EndExtent = 28
        LinearGaugeScale3.MajorTickmarks.StartExtent = 20
        LinearGaugeScale3.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Gray
        SimpleGradientBrushElement2.EndColor = System.Drawing.Color.Gainsboro
        SimpleGradientBrushElement2.StartColor = System.Drawing.Color.LightGray
        LinearGaugeRange2.BrushElements.Add(SimpleGradientBrushElement2)
        LinearGaugeRange2.EndValue = 100
        LinearGaugeRange2.InnerExtent = 20
        LinearGaugeRange2.OuterExtent = 30
        LinearGaugeRange2.StartValue = 0
        SolidFillBrushElement3.Color = System.Drawing.Color.Gray
        StrokeElement1.BrushElements.Add(SolidFillBrushElement3)
        LinearGaugeRange2.StrokeElement = StrokeElement1
        LinearGaugeScale3.Ranges.Add(LinearGaugeRange2)
        LinearGaugeScale3.StartExtent = 10
        StrokeElement2.Color = System.Drawing.Color.Transparent
        LinearGaugeScale3.StrokeElement = StrokeElement2
        NumericAxis3.EndValue = 100
        NumericAxis3.TickmarkInterval = 25
        LinearGaugeScale4.Axes.Add(NumericAxis3)
        LinearGaugeScale4.EndExtent = 90
        SolidFillBrushElement4.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(22, Byte), Integer))
        LinearGaugeScale4.MajorTickmarks.BrushElements.Add(SolidFillBrushElement4)
        LinearGaugeScale4.MajorTickmarks.EndExtent = 38
        LinearGaugeScale4.MajorTickmarks.StartExtent = 20
        LinearGaugeScale4.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        LinearGaugeScale4.StartExtent = 10
        NumericAxis4.EndValue = 255
        NumericAxis4.TickmarkInterval = 85
        LinearGaugeScale5.Axes.Add(NumericAxis4)
        LinearGaugeScale5.EndExtent = 90
        SimpleGradientBrushElement3.EndColor = System.Drawing.Color.DimGray
        SimpleGradientBrushElement3.GradientStyle = Infragistics.UltraGauge.Resources.Gradient.BackwardDiagonal
        SimpleGradientBrushElement3.StartColor = System.Drawing.Color.Black
        LinearGaugeScale5.Labels.BrushElements.Add(SimpleGradientBrushElement3)
        LinearGaugeScale5.Labels.Extent = 67
        LinearGaugeScale5.Labels.Font = New System.Drawing.Font("Arial Black", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        LinearGaugeScale5.Labels.Shadow.BrushElements.Add(SolidFillBrushElement5)
        LinearGaugeScale5.Labels.Shadow.Depth = 2
        LinearGaugeScale5.Labels.ZPosition = Infragistics.UltraGauge.Resources.LinearTickmarkZPosition.AboveTickmarks
        SolidFillBrushElement6.Color = System.Drawing.Color.White
        LinearGaugeScale5.MajorTickmarks.BrushElements.Add(SolidFillBrushElement6)
        LinearGaugeScale5.MajorTickmarks.EndExtent = 40
        LinearGaugeScale5.MajorTickmarks.EndWidth = 2
        LinearGaugeScale5.MajorTickmarks.StartExtent = 20
        LinearGaugeScale5.MajorTickmarks.StartWidth = 2
        LinearGaugeScale5.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.DimGray
        RadialGradientBrushElement1.CenterColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer))
        RadialGradientBrushElement1.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement1.CenterPoint"), System.Drawing.PointF)
        RadialGradientBrushElement1.FocusScales = CType(resources.GetObject("RadialGradientBrushElement1.FocusScales"), System.Drawing.PointF)
        RadialGradientBrushElement1.SurroundColor = System.Drawing.Color.FromArgb(CType(CType(86, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(176, Byte), Integer))
        LinearGaugeNeedle1.BrushElements.Add(RadialGradientBrushElement1)
        LinearGaugeNeedle1.EndExtent = 40
        LinearGaugeNeedle1.MidExtent = 14
        LinearGaugeNeedle1.MidWidth = 15
        LinearGaugeNeedle1.Precision = 0
        LinearGaugeNeedle1.Shadow.Angle = 28
        SolidFillBrushElement7.Color = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
        LinearGaugeNeedle1.Shadow.BrushElements.Add(SolidFillBrushElement7)
        LinearGaugeNeedle1.Shadow.Depth = 2
        StrokeElement3.Thickness = 0
        LinearGaugeNeedle1.Shadow.StrokeElement = StrokeElement3
        LinearGaugeNeedle1.StartExtent = 15
        LinearGaugeNeedle1.StartWidth = 14
        LinearGaugeNeedle1.StrokeElement.Color = System.Drawing.Color.Transparent
        LinearGaugeNeedle1.StrokeElement.Thickness = 0
        LinearGaugeNeedle1.Value = 65
        LinearGaugeScale5.Markers.Add(LinearGaugeNeedle1)
        LinearGaugeScale5.MinorTickmarks.EndExtent = 75
        LinearGaugeScale5.MinorTickmarks.Frequency = 0.2
        LinearGaugeScale5.MinorTickmarks.StartExtent = 65
        LinearGaugeScale5.MinorTickmarks.StrokeElement.Color = System.Drawing.Color.Transparent
        LinearGaugeScale5.StartExtent = 10
        LinearGauge1.Scales.Add(LinearGaugeScale1)
        LinearGauge1.Scales.Add(LinearGaugeScale2)
        LinearGauge1.Scales.Add(LinearGaugeScale3)
        LinearGauge1.Scales.Add(LinearGaugeScale4)
        LinearGauge1.Scales.Add(LinearGaugeScale5)
        SolidFillBrushElement8.Color = System.Drawing.Color.Silver
        StrokeElement4.BrushElements.Add(SolidFillBrushElement8)
        LinearGauge1.StrokeElement = StrokeElement4
        Me.GaugeCPUReaches.Gauges.Add(LinearGauge1)
        Me.GaugeCPUReaches.Location = New System.Drawing.Point(13, 20)
        Me.GaugeCPUReaches.Name = "GaugeCPUReaches"
        Me.GaugeCPUReaches.Size = New System.Drawing.Size(220, 50)
        Me.GaugeCPUReaches.TabIndex = 3
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.UltraGroupBox4.Controls.Add(Me.txtSNMPTimeout)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel9)
        Me.UltraGroupBox4.Controls.Add(Me.ScrollSNMPTimeout)
        Me.UltraGroupBox4.Controls.Add(Me.GaugeSNMPTimeout)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(265, 12)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(247, 102)
        Me.UltraGroupBox4.TabIndex = 1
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
        Me.txtSNMPTimeout.TabIndex = 1
        Me.txtSNMPTimeout.Text = "2"
        '
        'UltraLabel9
        '
        Me.UltraLabel9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.TextHAlignAsString = "Center"
        Me.UltraLabel9.Appearance = Appearance4
        Me.UltraLabel9.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.UltraLabel9.Location = New System.Drawing.Point(91, 62)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(141, 21)
        Me.UltraLabel9.TabIndex = 3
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
        Me.ScrollSNMPTimeout.TabIndex = 2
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
        LinearGauge2.CornerExtent = 10
        LinearGauge2.Margin = New Infragistics.UltraGauge.Resources.Margin(2, 10, 2, 10, Infragistics.UltraGauge.Resources.Measure.Percent)
        SimpleGradientBrushElement4.EndColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        SimpleGradientBrushElement4.StartColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        LinearGaugeScale6.BrushElements.Add(SimpleGradientBrushElement4)
        LinearGaugeScale6.EndExtent = 98
        LinearGaugeScale6.InnerExtent = 50
        LinearGaugeScale6.OuterExtent = 95
        SolidFillBrushElement9.Color = System.Drawing.Color.White
        LinearGaugeRange3.BrushElements.Add(SolidFillBrushElement9)
        LinearGaugeRange3.EndValue = 100
        LinearGaugeRange3.OuterExtent = 80
        LinearGaugeRange3.StartValue = 0
        LinearGaugeScale6.Ranges.Add(LinearGaugeRange3)
        LinearGaugeScale6.StartExtent = 2
        NumericAxis5.EndValue = 100
        NumericAxis5.TickmarkInterval = 6
        LinearGaugeScale7.Axes.Add(NumericAxis5)
        LinearGaugeScale7.EndExtent = 90
        SolidFillBrushElement10.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        LinearGaugeScale7.MajorTickmarks.BrushElements.Add(SolidFillBrushElement10)
        LinearGaugeScale7.MajorTickmarks.EndExtent = 27
        LinearGaugeScale7.MajorTickmarks.StartExtent = 22
        LinearGaugeScale7.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Black
        LinearGaugeScale7.MajorTickmarks.StrokeElement.Thickness = 2
        LinearGaugeScale7.StartExtent = 10
        NumericAxis6.TickmarkInterval = 12
        LinearGaugeScale8.Axes.Add(NumericAxis6)
        LinearGaugeScale8.EndExtent = 90
        LinearGaugeScale8.MajorTickmarks.EndExtent = 28
        LinearGaugeScale8.MajorTickmarks.StartExtent = 20
        LinearGaugeScale8.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Gray
        SimpleGradientBrushElement5.EndColor = System.Drawing.Color.Gainsboro
        SimpleGradientBrushElement5.StartColor = System.Drawing.Color.LightGray
        LinearGaugeRange4.BrushElements.Add(SimpleGradientBrushElement5)
        LinearGaugeRange4.EndValue = 100
        LinearGaugeRange4.InnerExtent = 20
        LinearGaugeRange4.OuterExtent = 30
        LinearGaugeRange4.StartValue = 0
        SolidFillBrushElement11.Color = System.Drawing.Color.Gray
        StrokeElement5.BrushElements.Add(SolidFillBrushElement11)
        LinearGaugeRange4.StrokeElement = StrokeElement5
        LinearGaugeScale8.Ranges.Add(LinearGaugeRange4)
        LinearGaugeScale8.StartExtent = 10
        StrokeElement6.Color = System.Drawing.Color.Transparent
        LinearGaugeScale8.StrokeElement = StrokeElement6
        NumericAxis7.EndValue = 100
        NumericAxis7.TickmarkInterval = 25
        LinearGaugeScale9.Axes.Add(NumericAxis7)
        LinearGaugeScale9.EndExtent = 90
        SolidFillBrushElement12.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(22, Byte), Integer))
        LinearGaugeScale9.MajorTickmarks.BrushElements.Add(SolidFillBrushElement12)
        LinearGaugeScale9.MajorTickmarks.EndExtent = 38
        LinearGaugeScale9.MajorTickmarks.StartExtent = 20
        LinearGaugeScale9.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        LinearGaugeScale9.StartExtent = 10
        NumericAxis8.EndValue = 255
        NumericAxis8.TickmarkInterval = 85
        LinearGaugeScale10.Axes.Add(NumericAxis8)
        LinearGaugeScale10.EndExtent = 90
        SimpleGradientBrushElement6.EndColor = System.Drawing.Color.DimGray
        SimpleGradientBrushElement6.GradientStyle = Infragistics.UltraGauge.Resources.Gradient.BackwardDiagonal
        SimpleGradientBrushElement6.StartColor = System.Drawing.Color.Black
        LinearGaugeScale10.Labels.BrushElements.Add(SimpleGradientBrushElement6)
        LinearGaugeScale10.Labels.Extent = 67
        LinearGaugeScale10.Labels.Font = New System.Drawing.Font("Arial Black", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        LinearGaugeScale10.Labels.Shadow.BrushElements.Add(SolidFillBrushElement13)
        LinearGaugeScale10.Labels.Shadow.Depth = 2
        LinearGaugeScale10.Labels.ZPosition = Infragistics.UltraGauge.Resources.LinearTickmarkZPosition.AboveTickmarks
        SolidFillBrushElement14.Color = System.Drawing.Color.White
        LinearGaugeScale10.MajorTickmarks.BrushElements.Add(SolidFillBrushElement14)
        LinearGaugeScale10.MajorTickmarks.EndExtent = 40
        LinearGaugeScale10.MajorTickmarks.EndWidth = 2
        LinearGaugeScale10.MajorTickmarks.StartExtent = 20
        LinearGaugeScale10.MajorTickmarks.StartWidth = 2
        LinearGaugeScale10.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.DimGray
        RadialGradientBrushElement2.CenterColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer))
        RadialGradientBrushElement2.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement2.CenterPoint"), System.Drawing.PointF)
        RadialGradientBrushElement2.FocusScales = CType(resources.GetObject("RadialGradientBrushElement2.FocusScales"), System.Drawing.PointF)
        RadialGradientBrushElement2.SurroundColor = System.Drawing.Color.FromArgb(CType(CType(86, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(176, Byte), Integer))
        LinearGaugeNeedle2.BrushElements.Add(RadialGradientBrushElement2)
        LinearGaugeNeedle2.EndExtent = 40
        LinearGaugeNeedle2.MidExtent = 14
        LinearGaugeNeedle2.MidWidth = 15
        LinearGaugeNeedle2.Precision = 0
        LinearGaugeNeedle2.Shadow.Angle = 28
        SolidFillBrushElement15.Color = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
        LinearGaugeNeedle2.Shadow.BrushElements.Add(SolidFillBrushElement15)
        LinearGaugeNeedle2.Shadow.Depth = 2
        StrokeElement7.Thickness = 0
        LinearGaugeNeedle2.Shadow.StrokeElement = StrokeElement7
        LinearGaugeNeedle2.StartExtent = 15
        LinearGaugeNeedle2.StartWidth = 14
        LinearGaugeNeedle2.StrokeElement.Color = System.Drawing.Color.Transparent
        LinearGaugeNeedle2.StrokeElement.Thickness = 0
        LinearGaugeNeedle2.Value = 65
        LinearGaugeScale10.Markers.Add(LinearGaugeNeedle2)
        LinearGaugeScale10.MinorTickmarks.EndExtent = 75
        LinearGaugeScale10.MinorTickmarks.Frequency = 0.2
        LinearGaugeScale10.MinorTickmarks.StartExtent = 65
        LinearGaugeScale10.MinorTickmarks.StrokeElement.Color = System.Drawing.Color.Transparent
        LinearGaugeScale10.StartExtent = 10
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
        Me.GaugeSNMPTimeout.TabIndex = 0
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.UltraGroupBox3.Controls.Add(Me.txtCPUFreq)
        Me.UltraGroupBox3.Controls.Add(Me.lbltimeout)
        Me.UltraGroupBox3.Controls.Add(Me.ScrollCPUFreq)
        Me.UltraGroupBox3.Controls.Add(Me.GaugeCPUFrequency)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(12, 12)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(247, 102)
        Me.UltraGroupBox3.TabIndex = 0
        Me.UltraGroupBox3.Text = "CPU Update Frequency"
        Me.UltraGroupBox3.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'txtCPUFreq
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.TextHAlignAsString = "Center"
        Me.txtCPUFreq.Appearance = Appearance5
        Me.txtCPUFreq.BackColor = System.Drawing.Color.Transparent
        Me.txtCPUFreq.Location = New System.Drawing.Point(34, 62)
        Me.txtCPUFreq.Name = "txtCPUFreq"
        Me.txtCPUFreq.Size = New System.Drawing.Size(39, 21)
        Me.txtCPUFreq.TabIndex = 1
        Me.txtCPUFreq.Text = "2"
        '
        'lbltimeout
        '
        Me.lbltimeout.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.TextHAlignAsString = "Center"
        Me.lbltimeout.Appearance = Appearance6
        Me.lbltimeout.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.lbltimeout.Location = New System.Drawing.Point(91, 62)
        Me.lbltimeout.Name = "lbltimeout"
        Me.lbltimeout.Size = New System.Drawing.Size(141, 21)
        Me.lbltimeout.TabIndex = 3
        Me.lbltimeout.Text = "Seconds"
        '
        'ScrollCPUFreq
        '
        Me.ScrollCPUFreq.Location = New System.Drawing.Point(16, 62)
        Me.ScrollCPUFreq.Name = "ScrollCPUFreq"
        Me.ScrollCPUFreq.NonAutoSize = New System.Drawing.Size(80, 17)
        Me.ScrollCPUFreq.ScrollBarInfo.Enabled = True
        Me.ScrollCPUFreq.ScrollBarInfo.SetFocusOnClick = True
        Me.ScrollCPUFreq.ScrollBarInfo.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2003
        Me.ScrollCPUFreq.Size = New System.Drawing.Size(74, 21)
        Me.ScrollCPUFreq.TabIndex = 2
        '
        'GaugeCPUFrequency
        '
        Me.GaugeCPUFrequency.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GaugeCPUFrequency.BackColor = System.Drawing.Color.Transparent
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
        LinearGauge3.CornerExtent = 10
        LinearGauge3.Margin = New Infragistics.UltraGauge.Resources.Margin(2, 10, 2, 10, Infragistics.UltraGauge.Resources.Measure.Percent)
        SimpleGradientBrushElement7.EndColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        SimpleGradientBrushElement7.StartColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        LinearGaugeScale11.BrushElements.Add(SimpleGradientBrushElement7)
        LinearGaugeScale11.EndExtent = 98
        LinearGaugeScale11.InnerExtent = 50
        LinearGaugeScale11.OuterExtent = 95
        SolidFillBrushElement17.Color = System.Drawing.Color.White
        LinearGaugeRange5.BrushElements.Add(SolidFillBrushElement17)
        LinearGaugeRange5.EndValue = 100
        LinearGaugeRange5.OuterExtent = 80
        LinearGaugeRange5.StartValue = 0
        LinearGaugeScale11.Ranges.Add(LinearGaugeRange5)
        LinearGaugeScale11.StartExtent = 2
        NumericAxis9.EndValue = 100
        NumericAxis9.TickmarkInterval = 6
        LinearGaugeScale12.Axes.Add(NumericAxis9)
        LinearGaugeScale12.EndExtent = 90
        SolidFillBrushElement18.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(67, Byte), Integer))
        LinearGaugeScale12.MajorTickmarks.BrushElements.Add(SolidFillBrushElement18)
        LinearGaugeScale12.MajorTickmarks.EndExtent = 27
        LinearGaugeScale12.MajorTickmarks.StartExtent = 22
        LinearGaugeScale12.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Black
        LinearGaugeScale12.MajorTickmarks.StrokeElement.Thickness = 2
        LinearGaugeScale12.StartExtent = 10
        NumericAxis10.TickmarkInterval = 12
        LinearGaugeScale13.Axes.Add(NumericAxis10)
        LinearGaugeScale13.EndExtent = 90
        LinearGaugeScale13.MajorTickmarks.EndExtent = 28
        LinearGaugeScale13.MajorTickmarks.StartExtent = 20
        LinearGaugeScale13.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.Gray
        SimpleGradientBrushElement8.EndColor = System.Drawing.Color.Gainsboro
        SimpleGradientBrushElement8.StartColor = System.Drawing.Color.LightGray
        LinearGaugeRange6.BrushElements.Add(SimpleGradientBrushElement8)
        LinearGaugeRange6.EndValue = 100
        LinearGaugeRange6.InnerExtent = 20
        LinearGaugeRange6.OuterExtent = 30
        LinearGaugeRange6.StartValue = 0
        SolidFillBrushElement19.Color = System.Drawing.Color.Gray
        StrokeElement9.BrushElements.Add(SolidFillBrushElement19)
        LinearGaugeRange6.StrokeElement = StrokeElement9
        LinearGaugeScale13.Ranges.Add(LinearGaugeRange6)
        LinearGaugeScale13.StartExtent = 10
        StrokeElement10.Color = System.Drawing.Color.Transparent
        LinearGaugeScale13.StrokeElement = StrokeElement10
        NumericAxis11.EndValue = 100
        NumericAxis11.TickmarkInterval = 25
        LinearGaugeScale14.Axes.Add(NumericAxis11)
        LinearGaugeScale14.EndExtent = 90
        SolidFillBrushElement20.Color = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(61, Byte), Integer), CType(CType(22, Byte), Integer))
        LinearGaugeScale14.MajorTickmarks.BrushElements.Add(SolidFillBrushElement20)
        LinearGaugeScale14.MajorTickmarks.EndExtent = 38
        LinearGaugeScale14.MajorTickmarks.StartExtent = 20
        LinearGaugeScale14.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        LinearGaugeScale14.StartExtent = 10
        NumericAxis12.EndValue = 255
        NumericAxis12.TickmarkInterval = 85
        LinearGaugeScale15.Axes.Add(NumericAxis12)
        LinearGaugeScale15.EndExtent = 90
        SimpleGradientBrushElement9.EndColor = System.Drawing.Color.DimGray
        SimpleGradientBrushElement9.GradientStyle = Infragistics.UltraGauge.Resources.Gradient.BackwardDiagonal
        SimpleGradientBrushElement9.StartColor = System.Drawing.Color.Black
        LinearGaugeScale15.Labels.BrushElements.Add(SimpleGradientBrushElement9)
        LinearGaugeScale15.Labels.Extent = 67
        LinearGaugeScale15.Labels.Font = New System.Drawing.Font("Arial Black", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        LinearGaugeScale15.Labels.Shadow.BrushElements.Add(SolidFillBrushElement21)
        LinearGaugeScale15.Labels.Shadow.Depth = 2
        LinearGaugeScale15.Labels.ZPosition = Infragistics.UltraGauge.Resources.LinearTickmarkZPosition.AboveTickmarks
        SolidFillBrushElement22.Color = System.Drawing.Color.White
        LinearGaugeScale15.MajorTickmarks.BrushElements.Add(SolidFillBrushElement22)
        LinearGaugeScale15.MajorTickmarks.EndExtent = 40
        LinearGaugeScale15.MajorTickmarks.EndWidth = 2
        LinearGaugeScale15.MajorTickmarks.StartExtent = 20
        LinearGaugeScale15.MajorTickmarks.StartWidth = 2
        LinearGaugeScale15.MajorTickmarks.StrokeElement.Color = System.Drawing.Color.DimGray
        RadialGradientBrushElement3.CenterColor = System.Drawing.Color.FromArgb(CType(CType(179, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(245, Byte), Integer))
        RadialGradientBrushElement3.CenterPoint = CType(resources.GetObject("RadialGradientBrushElement3.CenterPoint"), System.Drawing.PointF)
        RadialGradientBrushElement3.FocusScales = CType(resources.GetObject("RadialGradientBrushElement3.FocusScales"), System.Drawing.PointF)
        RadialGradientBrushElement3.SurroundColor = System.Drawing.Color.FromArgb(CType(CType(86, Byte), Integer), CType(CType(125, Byte), Integer), CType(CType(176, Byte), Integer))
        LinearGaugeNeedle3.BrushElements.Add(RadialGradientBrushElement3)
        LinearGaugeNeedle3.EndExtent = 40
        LinearGaugeNeedle3.MidExtent = 14
        LinearGaugeNeedle3.MidWidth = 15
        LinearGaugeNeedle3.Precision = 0
        LinearGaugeNeedle3.Shadow.Angle = 28
        SolidFillBrushElement23.Color = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
        LinearGaugeNeedle3.Shadow.BrushElements.Add(SolidFillBrushElement23)
        LinearGaugeNeedle3.Shadow.Depth = 2
        StrokeElement11.Thickness = 0
        LinearGaugeNeedle3.Shadow.StrokeElement = StrokeElement11
        LinearGaugeNeedle3.StartExtent = 15
        LinearGaugeNeedle3.StartWidth = 14
        LinearGaugeNeedle3.StrokeElement.Color = System.Drawing.Color.Transparent
        LinearGaugeNeedle3.StrokeElement.Thickness = 0
        LinearGaugeNeedle3.Value = 65
        LinearGaugeScale15.Markers.Add(LinearGaugeNeedle3)
        LinearGaugeScale15.MinorTickmarks.EndExtent = 75
        LinearGaugeScale15.MinorTickmarks.Frequency = 0.2
        LinearGaugeScale15.MinorTickmarks.StartExtent = 65
        LinearGaugeScale15.MinorTickmarks.StrokeElement.Color = System.Drawing.Color.Transparent
        LinearGaugeScale15.StartExtent = 10
        LinearGauge3.Scales.Add(LinearGaugeScale11)
        LinearGauge3.Scales.Add(LinearGaugeScale12)
        LinearGauge3.Scales.Add(LinearGaugeScale13)
        LinearGauge3.Scales.Add(LinearGaugeScale14)
        LinearGauge3.Scales.Add(LinearGaugeScale15)
        SolidFillBrushElement24.Color = System.Drawing.Color.Silver
        StrokeElement12.BrushElements.Add(SolidFillBrushElement24)
        LinearGauge3.StrokeElement = StrokeElement12
        Me.GaugeCPUFrequency.Gauges.Add(LinearGauge3)
        Me.GaugeCPUFrequency.Location = New System.Drawing.Point(13, 20)
        Me.GaugeCPUFrequency.Name = "GaugeCPUFrequency"
        Me.GaugeCPUFrequency.Size = New System.Drawing.Size(220, 50)
        Me.GaugeCPUFrequency.TabIndex = 0
        '
        'RouterCPUSettingsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(518, 279)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "RouterCPUSettingsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Program Settings"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.txtCPUReaches, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScrollCPUReaches, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.txtSNMPTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScrollSNMPTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.txtCPUFreq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ScrollCPUFreq, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtSNMPTimeout As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ScrollSNMPTimeout As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Private WithEvents GaugeSNMPTimeout As Infragistics.Win.UltraWinGauge.UltraGauge
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtCPUFreq As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lbltimeout As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ScrollCPUFreq As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Private WithEvents GaugeCPUFrequency As Infragistics.Win.UltraWinGauge.UltraGauge
    Friend WithEvents btnCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtCPUReaches As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ScrollCPUReaches As Infragistics.Win.UltraWinScrollBar.UltraScrollBar
    Private WithEvents GaugeCPUReaches As Infragistics.Win.UltraWinGauge.UltraGauge
    Friend WithEvents chkWarn As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents rdbReal As System.Windows.Forms.RadioButton
    Friend WithEvents rdb1min As System.Windows.Forms.RadioButton
    Friend WithEvents rdb5min As System.Windows.Forms.RadioButton
    Friend WithEvents chkRemember As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
