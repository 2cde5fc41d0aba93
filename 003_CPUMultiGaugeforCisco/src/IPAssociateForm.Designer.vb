<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IPAssociateForm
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
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IPAssociateForm))
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.optsetipadd = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.txtIPaddress = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.btnCancel = New Infragistics.Win.Misc.UltraButton
        Me.btnOk = New Infragistics.Win.Misc.UltraButton
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.optsetipadd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Controls.Add(Me.optsetipadd)
        Me.UltraGroupBox1.Controls.Add(Me.txtIPaddress)
        Me.UltraGroupBox1.Controls.Add(Me.btnCancel)
        Me.UltraGroupBox1.Controls.Add(Me.btnOk)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(299, 131)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'UltraLabel1
        '
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance14
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 12)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(278, 31)
        Me.UltraLabel1.TabIndex = 2
        Me.UltraLabel1.Text = "Please enter a valid IPv4 or IPv6 address to associate (pair) with the current Cre" & _
            "dential Set (SNMP Security):"
        '
        'optsetipadd
        '
        Me.optsetipadd.BackColor = System.Drawing.Color.Transparent
        Me.optsetipadd.BackColorInternal = System.Drawing.Color.Transparent
        Me.optsetipadd.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optsetipadd.CheckedIndex = 0
        ValueListItem1.DataValue = "Default Item"
        ValueListItem1.DisplayText = "IPv4"
        ValueListItem2.DataValue = "ValueListItem1"
        ValueListItem2.DisplayText = "IPv6"
        ValueListItem3.DataValue = "Hostname"
        ValueListItem3.DisplayText = "Hostname"
        Me.optsetipadd.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.optsetipadd.ItemSpacingHorizontal = 1
        Me.optsetipadd.ItemSpacingVertical = 1
        Me.optsetipadd.Location = New System.Drawing.Point(6, 50)
        Me.optsetipadd.Name = "optsetipadd"
        Me.optsetipadd.Size = New System.Drawing.Size(77, 59)
        Me.optsetipadd.TabIndex = 1
        Me.optsetipadd.Text = "IPv4"
        '
        'txtIPaddress
        '
        Appearance15.TextHAlignAsString = "Center"
        Me.txtIPaddress.Appearance = Appearance15
        Me.txtIPaddress.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtIPaddress.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Integer
        Me.txtIPaddress.FormatString = "###.###.###.###"
        Me.txtIPaddress.InputMask = "<nnn>.<nnn>.<nnn>.<nnn>"
        Me.txtIPaddress.Location = New System.Drawing.Point(89, 58)
        Me.txtIPaddress.Name = "txtIPaddress"
        Me.txtIPaddress.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtIPaddress.Size = New System.Drawing.Size(172, 20)
        Me.txtIPaddress.TabIndex = 0
        Me.txtIPaddress.Text = "..."
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(240, 95)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(50, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(184, 95)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(50, 23)
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "Ok"
        '
        'IPAssociateForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(299, 131)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "IPAssociateForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IP Address to Associate"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.optsetipadd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnOk As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents optsetipadd As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents txtIPaddress As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
End Class
