<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScanSubnet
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
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ScanSubnet))
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.chkScanOpt = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.btncancel = New Infragistics.Win.Misc.UltraButton
        Me.btnScan = New Infragistics.Win.Misc.UltraButton
        Me.txtsubnetmask = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.txtSubnetAdd = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.chkScanOpt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.chkScanOpt)
        Me.UltraGroupBox1.Controls.Add(Me.btncancel)
        Me.UltraGroupBox1.Controls.Add(Me.btnScan)
        Me.UltraGroupBox1.Controls.Add(Me.txtsubnetmask)
        Me.UltraGroupBox1.Controls.Add(Me.txtSubnetAdd)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(319, 244)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'chkScanOpt
        '
        Me.chkScanOpt.BackColor = System.Drawing.Color.Transparent
        Me.chkScanOpt.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkScanOpt.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.chkScanOpt.CheckedIndex = 0
        ValueListItem1.DataValue = "Default Item"
        ValueListItem1.DisplayText = "Short Scan (May NOT discover all addresses)"
        ValueListItem2.DataValue = "ValueListItem1"
        ValueListItem2.DisplayText = "Long Scan (May take some time to complete)"
        Me.chkScanOpt.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.chkScanOpt.Location = New System.Drawing.Point(36, 161)
        Me.chkScanOpt.Name = "chkScanOpt"
        Me.chkScanOpt.Size = New System.Drawing.Size(255, 42)
        Me.chkScanOpt.TabIndex = 10
        Me.chkScanOpt.Text = "Short Scan (May NOT discover all addresses)"
        '
        'btncancel
        '
        Me.btncancel.Location = New System.Drawing.Point(232, 209)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(75, 23)
        Me.btncancel.TabIndex = 9
        Me.btncancel.Text = "Cancel"
        '
        'btnScan
        '
        Me.btnScan.Location = New System.Drawing.Point(152, 209)
        Me.btnScan.Name = "btnScan"
        Me.btnScan.Size = New System.Drawing.Size(75, 23)
        Me.btnScan.TabIndex = 8
        Me.btnScan.Text = "Scan"
        '
        'txtsubnetmask
        '
        Appearance2.TextHAlignAsString = "Center"
        Me.txtsubnetmask.Appearance = Appearance2
        Me.txtsubnetmask.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtsubnetmask.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Number
        Me.txtsubnetmask.FormatString = "###.###.###.###"
        Me.txtsubnetmask.InputMask = ">nnn<.>nnn<.>nnn<.>nnn<"
        Me.txtsubnetmask.Location = New System.Drawing.Point(86, 135)
        Me.txtsubnetmask.Name = "txtsubnetmask"
        Me.txtsubnetmask.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtsubnetmask.Size = New System.Drawing.Size(169, 20)
        Me.txtsubnetmask.TabIndex = 7
        Me.txtsubnetmask.Text = "255.255.255.0"
        '
        'txtSubnetAdd
        '
        Appearance1.TextHAlignAsString = "Center"
        Me.txtSubnetAdd.Appearance = Appearance1
        Me.txtSubnetAdd.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtSubnetAdd.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Number
        Me.txtSubnetAdd.FormatString = "###.###.###.###"
        Me.txtSubnetAdd.InputMask = ">nnn<.>nnn<.>nnn<.>nnn<"
        Me.txtSubnetAdd.Location = New System.Drawing.Point(86, 89)
        Me.txtSubnetAdd.Name = "txtSubnetAdd"
        Me.txtSubnetAdd.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtSubnetAdd.Size = New System.Drawing.Size(169, 20)
        Me.txtSubnetAdd.TabIndex = 6
        Me.txtSubnetAdd.Text = "..."
        '
        'UltraLabel4
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Appearance = Appearance3
        Me.UltraLabel4.Location = New System.Drawing.Point(47, 115)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(123, 17)
        Me.UltraLabel4.TabIndex = 5
        Me.UltraLabel4.Text = "Subnet Mask :"
        '
        'UltraLabel3
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel3.Appearance = Appearance4
        Me.UltraLabel3.Location = New System.Drawing.Point(47, 71)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(123, 17)
        Me.UltraLabel3.TabIndex = 4
        Me.UltraLabel3.Text = "Subnet Address :"
        '
        'UltraLabel2
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel2.Appearance = Appearance5
        Me.UltraLabel2.Location = New System.Drawing.Point(15, 34)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(290, 31)
        Me.UltraLabel2.TabIndex = 1
        Me.UltraLabel2.Text = "This will scan a subnet and as it discovers MAC addresses it will automatically ad" & _
            "d them to the database."
        '
        'UltraLabel1
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance6
        Me.UltraLabel1.Location = New System.Drawing.Point(10, 15)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(208, 17)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Scanning a range of addresses :"
        '
        'ScanSubnet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(319, 244)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ScanSubnet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Scan Subnet"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.chkScanOpt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSubnetAdd As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents txtsubnetmask As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents btncancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnScan As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chkScanOpt As Infragistics.Win.UltraWinEditors.UltraOptionSet
End Class
