<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Shutdown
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
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Shutdown))
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.txttimeout = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.chkrestart = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkforce = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtmessage = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.btnShutdown_All = New System.Windows.Forms.Button()
        Me.btnShutdown_Selected = New System.Windows.Forms.Button()
        Me.btnRemoveAll = New System.Windows.Forms.Button()
        Me.btnremove = New System.Windows.Forms.Button()
        Me.LstIPadds = New System.Windows.Forms.ListBox()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txttimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtmessage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.btnHelp)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox1.Controls.Add(Me.txttimeout)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox1.Controls.Add(Me.chkrestart)
        Me.UltraGroupBox1.Controls.Add(Me.chkforce)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Controls.Add(Me.txtmessage)
        Me.UltraGroupBox1.Controls.Add(Me.Button4)
        Me.UltraGroupBox1.Controls.Add(Me.btnShutdown_All)
        Me.UltraGroupBox1.Controls.Add(Me.btnShutdown_Selected)
        Me.UltraGroupBox1.Controls.Add(Me.btnRemoveAll)
        Me.UltraGroupBox1.Controls.Add(Me.btnremove)
        Me.UltraGroupBox1.Controls.Add(Me.LstIPadds)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(-5, -4)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(329, 363)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnHelp.Location = New System.Drawing.Point(217, 321)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(20, 23)
        Me.btnHelp.TabIndex = 14
        Me.btnHelp.Text = "?"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel3.Appearance = Appearance5
        Me.UltraLabel3.Location = New System.Drawing.Point(138, 18)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(107, 15)
        Me.UltraLabel3.TabIndex = 13
        Me.UltraLabel3.Text = "IP Addresses :"
        '
        'txttimeout
        '
        Me.txttimeout.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txttimeout.Location = New System.Drawing.Point(111, 323)
        Me.txttimeout.Name = "txttimeout"
        Me.txttimeout.Size = New System.Drawing.Size(56, 21)
        Me.txttimeout.TabIndex = 11
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel2.Appearance = Appearance3
        Me.UltraLabel2.Location = New System.Drawing.Point(17, 326)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(107, 15)
        Me.UltraLabel2.TabIndex = 12
        Me.UltraLabel2.Text = "Packet Timeout :"
        '
        'chkrestart
        '
        Me.chkrestart.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.chkrestart.Appearance = Appearance2
        Me.chkrestart.BackColor = System.Drawing.Color.Transparent
        Me.chkrestart.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkrestart.Checked = True
        Me.chkrestart.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkrestart.Location = New System.Drawing.Point(173, 293)
        Me.chkrestart.Name = "chkrestart"
        Me.chkrestart.Size = New System.Drawing.Size(150, 20)
        Me.chkrestart.TabIndex = 10
        Me.chkrestart.Text = "Restart After Shutdown"
        '
        'chkforce
        '
        Me.chkforce.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.chkforce.Appearance = Appearance1
        Me.chkforce.BackColor = System.Drawing.Color.Transparent
        Me.chkforce.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkforce.Checked = True
        Me.chkforce.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkforce.Location = New System.Drawing.Point(17, 293)
        Me.chkforce.Name = "chkforce"
        Me.chkforce.Size = New System.Drawing.Size(150, 20)
        Me.chkforce.TabIndex = 9
        Me.chkforce.Text = "Force Close Applications"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance4
        Me.UltraLabel1.Location = New System.Drawing.Point(14, 245)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(107, 15)
        Me.UltraLabel1.TabIndex = 8
        Me.UltraLabel1.Text = "Message to User :"
        '
        'txtmessage
        '
        Me.txtmessage.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtmessage.Location = New System.Drawing.Point(17, 266)
        Me.txtmessage.Name = "txtmessage"
        Me.txtmessage.Size = New System.Drawing.Size(298, 21)
        Me.txtmessage.TabIndex = 7
        '
        'Button4
        '
        Me.Button4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button4.Location = New System.Drawing.Point(243, 321)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(72, 23)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = "Close"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'btnShutdown_All
        '
        Me.btnShutdown_All.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnShutdown_All.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShutdown_All.Location = New System.Drawing.Point(14, 212)
        Me.btnShutdown_All.Name = "btnShutdown_All"
        Me.btnShutdown_All.Size = New System.Drawing.Size(120, 23)
        Me.btnShutdown_All.TabIndex = 4
        Me.btnShutdown_All.Text = "Shutdown All"
        Me.btnShutdown_All.UseVisualStyleBackColor = True
        '
        'btnShutdown_Selected
        '
        Me.btnShutdown_Selected.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnShutdown_Selected.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShutdown_Selected.Location = New System.Drawing.Point(14, 183)
        Me.btnShutdown_Selected.Name = "btnShutdown_Selected"
        Me.btnShutdown_Selected.Size = New System.Drawing.Size(120, 23)
        Me.btnShutdown_Selected.TabIndex = 3
        Me.btnShutdown_Selected.Text = "Shutdown Selected"
        Me.btnShutdown_Selected.UseVisualStyleBackColor = True
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnRemoveAll.Location = New System.Drawing.Point(14, 65)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.Size = New System.Drawing.Size(120, 23)
        Me.btnRemoveAll.TabIndex = 2
        Me.btnRemoveAll.Text = "Remove All"
        Me.btnRemoveAll.UseVisualStyleBackColor = True
        '
        'btnremove
        '
        Me.btnremove.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnremove.Location = New System.Drawing.Point(14, 36)
        Me.btnremove.Name = "btnremove"
        Me.btnremove.Size = New System.Drawing.Size(120, 23)
        Me.btnremove.TabIndex = 1
        Me.btnremove.Text = "Remove Selected"
        Me.btnremove.UseVisualStyleBackColor = True
        '
        'LstIPadds
        '
        Me.LstIPadds.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.LstIPadds.FormattingEnabled = True
        Me.LstIPadds.Location = New System.Drawing.Point(140, 36)
        Me.LstIPadds.Name = "LstIPadds"
        Me.LstIPadds.Size = New System.Drawing.Size(174, 199)
        Me.LstIPadds.TabIndex = 0
        '
        'Shutdown
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(318, 356)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Shutdown"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Remote Shutdown"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.txttimeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtmessage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents LstIPadds As System.Windows.Forms.ListBox
    Friend WithEvents btnremove As System.Windows.Forms.Button
    Friend WithEvents btnRemoveAll As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents btnShutdown_All As System.Windows.Forms.Button
    Friend WithEvents btnShutdown_Selected As System.Windows.Forms.Button
    Friend WithEvents chkforce As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtmessage As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txttimeout As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkrestart As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnHelp As System.Windows.Forms.Button

End Class
