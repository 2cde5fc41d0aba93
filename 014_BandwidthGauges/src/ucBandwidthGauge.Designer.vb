<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucBandwidthGauge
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
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.GrpbxMain = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnRemove = New Infragistics.Win.Misc.UltraButton
        Me.btnPause = New Infragistics.Win.Misc.UltraButton
        Me.GaugeInbound = New Infragistics.Win.UltraWinGauge.UltraGauge
        Me.GaugeOutbound = New Infragistics.Win.UltraWinGauge.UltraGauge
        Me.GroupbxIN = New Infragistics.Win.Misc.UltraGroupBox
        Me.GroupbxOut = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblbuffer = New Infragistics.Win.Misc.UltraLabel
        CType(Me.GrpbxMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrpbxMain.SuspendLayout()
        CType(Me.GroupbxIN, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupbxIN.SuspendLayout()
        CType(Me.GroupbxOut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupbxOut.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpbxMain
        '
        Me.GrpbxMain.Controls.Add(Me.lblbuffer)
        Me.GrpbxMain.Controls.Add(Me.GroupbxOut)
        Me.GrpbxMain.Controls.Add(Me.GroupbxIN)
        Me.GrpbxMain.Controls.Add(Me.btnRemove)
        Me.GrpbxMain.Controls.Add(Me.btnPause)
        Me.GrpbxMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpbxMain.Location = New System.Drawing.Point(0, 0)
        Me.GrpbxMain.Name = "GrpbxMain"
        Me.GrpbxMain.Size = New System.Drawing.Size(396, 217)
        Me.GrpbxMain.TabIndex = 0
        Me.GrpbxMain.Text = "0.0.0.0 : Router : FasterEthernet 0"
        Me.GrpbxMain.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'btnRemove
        '
        Me.btnRemove.Location = New System.Drawing.Point(333, 3)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(57, 21)
        Me.btnRemove.TabIndex = 1
        Me.btnRemove.Text = "Remove"
        '
        'btnPause
        '
        Me.btnPause.Location = New System.Drawing.Point(270, 3)
        Me.btnPause.Name = "btnPause"
        Me.btnPause.Size = New System.Drawing.Size(57, 21)
        Me.btnPause.TabIndex = 0
        Me.btnPause.Text = "Pause"
        '
        'GaugeInbound
        '
        Me.GaugeInbound.BackColor = System.Drawing.Color.Transparent
        Me.GaugeInbound.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GaugeInbound.Location = New System.Drawing.Point(3, 16)
        Me.GaugeInbound.Name = "GaugeInbound"
        Me.GaugeInbound.Size = New System.Drawing.Size(184, 162)
        Me.GaugeInbound.TabIndex = 2
        '
        'GaugeOutbound
        '
        Me.GaugeOutbound.BackColor = System.Drawing.Color.Transparent
        Me.GaugeOutbound.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GaugeOutbound.Location = New System.Drawing.Point(3, 16)
        Me.GaugeOutbound.Name = "GaugeOutbound"
        Me.GaugeOutbound.Size = New System.Drawing.Size(184, 162)
        Me.GaugeOutbound.TabIndex = 3
        '
        'GroupbxIN
        '
        Me.GroupbxIN.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupbxIN.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.GroupbxIN.Controls.Add(Me.GaugeInbound)
        Me.GroupbxIN.Location = New System.Drawing.Point(6, 30)
        Me.GroupbxIN.Name = "GroupbxIN"
        Me.GroupbxIN.Size = New System.Drawing.Size(190, 181)
        Me.GroupbxIN.TabIndex = 4
        Me.GroupbxIN.Text = "Interface - Inbound"
        Me.GroupbxIN.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'GroupbxOut
        '
        Me.GroupbxOut.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupbxOut.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Center
        Me.GroupbxOut.Controls.Add(Me.GaugeOutbound)
        Me.GroupbxOut.Location = New System.Drawing.Point(200, 30)
        Me.GroupbxOut.Name = "GroupbxOut"
        Me.GroupbxOut.Size = New System.Drawing.Size(190, 181)
        Me.GroupbxOut.TabIndex = 5
        Me.GroupbxOut.Text = "Interface - Outbound"
        Me.GroupbxOut.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'lblbuffer
        '
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.FontData.SizeInPoints = 12.0!
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblbuffer.Appearance = Appearance3
        Me.lblbuffer.Location = New System.Drawing.Point(0, 85)
        Me.lblbuffer.Name = "lblbuffer"
        Me.lblbuffer.Size = New System.Drawing.Size(396, 47)
        Me.lblbuffer.TabIndex = 7
        Me.lblbuffer.Text = "Buffering...  Please Wait"
        '
        'ucBandwidthGauge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GrpbxMain)
        Me.Name = "ucBandwidthGauge"
        Me.Size = New System.Drawing.Size(396, 217)
        CType(Me.GrpbxMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrpbxMain.ResumeLayout(False)
        CType(Me.GroupbxIN, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupbxIN.ResumeLayout(False)
        CType(Me.GroupbxOut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupbxOut.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpbxMain As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnPause As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnRemove As Infragistics.Win.Misc.UltraButton
    Friend WithEvents GaugeInbound As Infragistics.Win.UltraWinGauge.UltraGauge
    Friend WithEvents GaugeOutbound As Infragistics.Win.UltraWinGauge.UltraGauge
    Friend WithEvents GroupbxOut As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents GroupbxIN As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblbuffer As Infragistics.Win.Misc.UltraLabel

End Class
