<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingsForm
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
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SettingsForm))
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Appearance1 = New Infragistics.Win.Appearance
        Appearance5 = New Infragistics.Win.Appearance
        Appearance2 = New Infragistics.Win.Appearance
        Appearance9 = New Infragistics.Win.Appearance
        Appearance10 = New Infragistics.Win.Appearance
        Appearance3 = New Infragistics.Win.Appearance
        Appearance8 = New Infragistics.Win.Appearance
        Appearance7 = New Infragistics.Win.Appearance
        Appearance6 = New Infragistics.Win.Appearance
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmbColorRange = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraColorPicker3 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.UltraColorPicker4 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.btnCancel = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.txtpingdelay = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraColorPicker2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        Me.btnOk = New Infragistics.Win.Misc.UltraButton
        Me.txtpingTimeout = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraColorPicker1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.cmbColorRange, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraColorPicker3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraColorPicker4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpingdelay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraColorPicker2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtpingTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraColorPicker1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.cmbColorRange)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox1.Controls.Add(Me.UltraColorPicker3)
        Me.UltraGroupBox1.Controls.Add(Me.UltraColorPicker4)
        Me.UltraGroupBox1.Controls.Add(Me.btnCancel)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox1.Controls.Add(Me.txtpingdelay)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Controls.Add(Me.UltraColorPicker2)
        Me.UltraGroupBox1.Controls.Add(Me.btnOk)
        Me.UltraGroupBox1.Controls.Add(Me.txtpingTimeout)
        Me.UltraGroupBox1.Controls.Add(Me.UltraColorPicker1)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(302, 233)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'cmbColorRange
        '
        Me.cmbColorRange.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        ValueListItem1.DataValue = "Linear Range"
        ValueListItem1.DisplayText = "Linear Range"
        ValueListItem2.DataValue = "Linear Random"
        ValueListItem2.DisplayText = "Linear Random"
        ValueListItem3.DataValue = "Pure Random"
        ValueListItem3.DisplayText = "Pure Random"
        ValueListItem4.DataValue = "Wireframe"
        ValueListItem4.DisplayText = "Wireframe"
        ValueListItem5.DataValue = "Custom Linear"
        ValueListItem5.DisplayText = "Custom Linear"
        ValueListItem6.DataValue = "Custom Random"
        ValueListItem6.DisplayText = "Custom Random"
        ValueListItem7.DataValue = "Custom Skin"
        ValueListItem7.DisplayText = "Custom Skin"
        Me.cmbColorRange.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7})
        Me.cmbColorRange.Location = New System.Drawing.Point(146, 66)
        Me.cmbColorRange.Name = "cmbColorRange"
        Me.cmbColorRange.Size = New System.Drawing.Size(150, 21)
        Me.cmbColorRange.TabIndex = 36
        Me.cmbColorRange.Text = "Style"
        '
        'UltraLabel7
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel7.Appearance = Appearance1
        Me.UltraLabel7.Location = New System.Drawing.Point(8, 70)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(132, 15)
        Me.UltraLabel7.TabIndex = 35
        Me.UltraLabel7.Text = "Model Style:"
        '
        'UltraLabel5
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel5.Appearance = Appearance5
        Me.UltraLabel5.Location = New System.Drawing.Point(6, 43)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(132, 17)
        Me.UltraLabel5.TabIndex = 34
        Me.UltraLabel5.Text = "Color End:"
        '
        'UltraLabel6
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel6.Appearance = Appearance2
        Me.UltraLabel6.Location = New System.Drawing.Point(6, 16)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(132, 17)
        Me.UltraLabel6.TabIndex = 33
        Me.UltraLabel6.Text = "Color Begin:"
        '
        'UltraColorPicker3
        '
        Me.UltraColorPicker3.Color = System.Drawing.Color.DarkSeaGreen
        Me.UltraColorPicker3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.UltraColorPicker3.Location = New System.Drawing.Point(146, 39)
        Me.UltraColorPicker3.Name = "UltraColorPicker3"
        Me.UltraColorPicker3.Size = New System.Drawing.Size(150, 21)
        Me.UltraColorPicker3.TabIndex = 32
        Me.UltraColorPicker3.Text = "DarkSeaGreen"
        '
        'UltraColorPicker4
        '
        Me.UltraColorPicker4.Color = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.UltraColorPicker4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.UltraColorPicker4.Location = New System.Drawing.Point(146, 12)
        Me.UltraColorPicker4.Name = "UltraColorPicker4"
        Me.UltraColorPicker4.Size = New System.Drawing.Size(150, 21)
        Me.UltraColorPicker4.TabIndex = 31
        Me.UltraColorPicker4.Text = "206, 231, 244"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(194, 201)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(54, 23)
        Me.btnCancel.TabIndex = 30
        Me.btnCancel.Text = "&Cancel"
        '
        'UltraLabel4
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Appearance = Appearance9
        Me.UltraLabel4.Location = New System.Drawing.Point(0, 174)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(144, 21)
        Me.UltraLabel4.TabIndex = 29
        Me.UltraLabel4.Text = "Delay Between Pings: (ms)"
        '
        'txtpingdelay
        '
        Appearance10.TextHAlignAsString = "Center"
        Me.txtpingdelay.Appearance = Appearance10
        Me.txtpingdelay.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtpingdelay.Location = New System.Drawing.Point(166, 174)
        Me.txtpingdelay.Name = "txtpingdelay"
        Me.txtpingdelay.Size = New System.Drawing.Size(130, 21)
        Me.txtpingdelay.TabIndex = 27
        Me.txtpingdelay.Text = "5000"
        '
        'UltraLabel3
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel3.Appearance = Appearance3
        Me.UltraLabel3.Location = New System.Drawing.Point(8, 151)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(132, 21)
        Me.UltraLabel3.TabIndex = 26
        Me.UltraLabel3.Text = "Ping Timeout: (ms)"
        '
        'UltraLabel2
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel2.Appearance = Appearance8
        Me.UltraLabel2.Location = New System.Drawing.Point(8, 124)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(132, 23)
        Me.UltraLabel2.TabIndex = 25
        Me.UltraLabel2.Text = "3D Graph Axis Color:"
        '
        'UltraLabel1
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance7
        Me.UltraLabel1.Location = New System.Drawing.Point(8, 97)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(132, 23)
        Me.UltraLabel1.TabIndex = 24
        Me.UltraLabel1.Text = "Graph Background Color:"
        '
        'UltraColorPicker2
        '
        Me.UltraColorPicker2.Color = System.Drawing.Color.DarkSeaGreen
        Me.UltraColorPicker2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.UltraColorPicker2.Location = New System.Drawing.Point(146, 120)
        Me.UltraColorPicker2.Name = "UltraColorPicker2"
        Me.UltraColorPicker2.Size = New System.Drawing.Size(150, 21)
        Me.UltraColorPicker2.TabIndex = 23
        Me.UltraColorPicker2.Text = "DarkSeaGreen"
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(254, 201)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(36, 23)
        Me.btnOk.TabIndex = 22
        Me.btnOk.Text = "&Ok"
        '
        'txtpingTimeout
        '
        Appearance6.TextHAlignAsString = "Center"
        Me.txtpingTimeout.Appearance = Appearance6
        Me.txtpingTimeout.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtpingTimeout.Location = New System.Drawing.Point(166, 147)
        Me.txtpingTimeout.Name = "txtpingTimeout"
        Me.txtpingTimeout.Size = New System.Drawing.Size(130, 21)
        Me.txtpingTimeout.TabIndex = 21
        Me.txtpingTimeout.Text = "4000"
        '
        'UltraColorPicker1
        '
        Me.UltraColorPicker1.Color = System.Drawing.Color.FromArgb(CType(CType(206, Byte), Integer), CType(CType(231, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.UltraColorPicker1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.UltraColorPicker1.Location = New System.Drawing.Point(146, 93)
        Me.UltraColorPicker1.Name = "UltraColorPicker1"
        Me.UltraColorPicker1.Size = New System.Drawing.Size(150, 21)
        Me.UltraColorPicker1.TabIndex = 20
        Me.UltraColorPicker1.Text = "206, 231, 244"
        '
        'SettingsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(302, 233)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SettingsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.cmbColorRange, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraColorPicker3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraColorPicker4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpingdelay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraColorPicker2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtpingTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraColorPicker1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraColorPicker1 As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents txtpingTimeout As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnOk As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraColorPicker2 As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtpingdelay As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraColorPicker3 As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents UltraColorPicker4 As Infragistics.Win.UltraWinEditors.UltraColorPicker
    Friend WithEvents cmbColorRange As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
