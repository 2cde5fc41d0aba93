<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintOptForm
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
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrintOptForm))
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton2 = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.txtleftheader = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtcenterhead = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtRighthead = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        CType(Me.txtleftheader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtcenterhead, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRighthead, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 12)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(134, 31)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Please enter values to appear on print page."
        '
        'UltraButton1
        '
        Me.UltraButton1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.UltraButton1.Location = New System.Drawing.Point(80, 208)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(58, 19)
        Me.UltraButton1.TabIndex = 1
        Me.UltraButton1.Text = "Ok"
        '
        'UltraButton2
        '
        Me.UltraButton2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.UltraButton2.Location = New System.Drawing.Point(144, 208)
        Me.UltraButton2.Name = "UltraButton2"
        Me.UltraButton2.Size = New System.Drawing.Size(58, 19)
        Me.UltraButton2.TabIndex = 2
        Me.UltraButton2.Text = "Cancel"
        '
        'UltraLabel2
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel2.Appearance = Appearance5
        Me.UltraLabel2.Location = New System.Drawing.Point(12, 49)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(146, 16)
        Me.UltraLabel2.TabIndex = 3
        Me.UltraLabel2.Text = "Header Text (Left Aligned):"
        '
        'UltraLabel3
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel3.Appearance = Appearance3
        Me.UltraLabel3.Location = New System.Drawing.Point(12, 98)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(161, 16)
        Me.UltraLabel3.TabIndex = 4
        Me.UltraLabel3.Text = "Header Text (Center Aligned):"
        '
        'UltraLabel4
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Appearance = Appearance7
        Me.UltraLabel4.Location = New System.Drawing.Point(12, 147)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(152, 16)
        Me.UltraLabel4.TabIndex = 5
        Me.UltraLabel4.Text = "Header Text (Right Aligned):"
        '
        'txtleftheader
        '
        Me.txtleftheader.Location = New System.Drawing.Point(35, 71)
        Me.txtleftheader.Name = "txtleftheader"
        Me.txtleftheader.Size = New System.Drawing.Size(167, 21)
        Me.txtleftheader.TabIndex = 6
        '
        'txtcenterhead
        '
        Me.txtcenterhead.Location = New System.Drawing.Point(35, 120)
        Me.txtcenterhead.Name = "txtcenterhead"
        Me.txtcenterhead.Size = New System.Drawing.Size(167, 21)
        Me.txtcenterhead.TabIndex = 7
        '
        'txtRighthead
        '
        Me.txtRighthead.Location = New System.Drawing.Point(35, 169)
        Me.txtRighthead.Name = "txtRighthead"
        Me.txtRighthead.Size = New System.Drawing.Size(167, 21)
        Me.txtRighthead.TabIndex = 8
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.txtRighthead)
        Me.UltraGroupBox1.Controls.Add(Me.txtcenterhead)
        Me.UltraGroupBox1.Controls.Add(Me.txtleftheader)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox1.Controls.Add(Me.UltraButton2)
        Me.UltraGroupBox1.Controls.Add(Me.UltraButton1)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(230, 240)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(571, 239)
        '
        'PrintOptForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(230, 240)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PrintOptForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print Options"
        CType(Me.txtleftheader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtcenterhead, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRighthead, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtleftheader As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtcenterhead As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtRighthead As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
End Class
