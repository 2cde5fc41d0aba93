<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectGaugeForm
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.lbltitle = New Infragistics.Win.Misc.UltraLabel()
        Me.lsbxGauges = New System.Windows.Forms.ListBox()
        Me.GaugePreview = New Infragistics.Win.UltraWinGauge.UltraGauge()
        Me.btnBack = New Infragistics.Win.Misc.UltraButton()
        Me.btnFinish = New Infragistics.Win.Misc.UltraButton()
        Me.SuspendLayout()
        '
        'lbltitle
        '
        Me.lbltitle.Location = New System.Drawing.Point(12, 12)
        Me.lbltitle.Name = "lbltitle"
        Me.lbltitle.Size = New System.Drawing.Size(380, 20)
        Me.lbltitle.Text = "Choose the gauge style for the interface monitor."
        '
        'lsbxGauges
        '
        Me.lsbxGauges.Location = New System.Drawing.Point(12, 40)
        Me.lsbxGauges.Name = "lsbxGauges"
        Me.lsbxGauges.Size = New System.Drawing.Size(150, 160)
        '
        'GaugePreview
        '
        Me.GaugePreview.Location = New System.Drawing.Point(180, 40)
        Me.GaugePreview.Name = "GaugePreview"
        Me.GaugePreview.Size = New System.Drawing.Size(200, 160)
        '
        'btnBack
        '
        Me.btnBack.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnBack.Location = New System.Drawing.Point(218, 212)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(80, 26)
        Me.btnBack.Text = "&Back"
        '
        'btnFinish
        '
        Me.btnFinish.Location = New System.Drawing.Point(304, 212)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Size = New System.Drawing.Size(80, 26)
        Me.btnFinish.Text = "&Finish"
        '
        'SelectGaugeForm
        '
        Me.AcceptButton = Me.btnFinish
        Me.CancelButton = Me.btnBack
        Me.ClientSize = New System.Drawing.Size(401, 247)
        Me.Controls.Add(Me.lbltitle)
        Me.Controls.Add(Me.lsbxGauges)
        Me.Controls.Add(Me.GaugePreview)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnFinish)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SelectGaugeForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select Gauge"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lbltitle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lsbxGauges As System.Windows.Forms.ListBox
    Friend WithEvents GaugePreview As Infragistics.Win.UltraWinGauge.UltraGauge
    Friend WithEvents btnBack As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnFinish As Infragistics.Win.Misc.UltraButton
End Class
