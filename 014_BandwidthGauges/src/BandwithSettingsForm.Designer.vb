<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BandwithSettingsForm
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
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.numGaugefreq = New System.Windows.Forms.NumericUpDown()
        Me.chkSNMPDiscover = New System.Windows.Forms.CheckBox()
        Me.btnCancel = New Infragistics.Win.Misc.UltraButton()
        Me.btnOK = New Infragistics.Win.Misc.UltraButton()
        CType(Me.numGaugefreq, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 16)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(190, 20)
        Me.UltraLabel1.Text = "Gauge update frequency (seconds):"
        '
        'numGaugefreq
        '
        Me.numGaugefreq.Location = New System.Drawing.Point(208, 14)
        Me.numGaugefreq.Maximum = New Decimal(New Integer() {3600, 0, 0, 0})
        Me.numGaugefreq.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numGaugefreq.Name = "numGaugefreq"
        Me.numGaugefreq.Size = New System.Drawing.Size(70, 20)
        Me.numGaugefreq.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'chkSNMPDiscover
        '
        Me.chkSNMPDiscover.Location = New System.Drawing.Point(12, 46)
        Me.chkSNMPDiscover.Name = "chkSNMPDiscover"
        Me.chkSNMPDiscover.Size = New System.Drawing.Size(270, 20)
        Me.chkSNMPDiscover.Text = "Use SNMP version 3 credentials (engine discovery)"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(116, 80)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 26)
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(202, 80)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 26)
        Me.btnOK.Text = "&OK"
        '
        'BandwithSettingsForm
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(294, 118)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.numGaugefreq)
        Me.Controls.Add(Me.chkSNMPDiscover)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "BandwithSettingsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        CType(Me.numGaugefreq, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents numGaugefreq As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkSNMPDiscover As System.Windows.Forms.CheckBox
    Friend WithEvents btnCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnOK As Infragistics.Win.Misc.UltraButton
End Class
