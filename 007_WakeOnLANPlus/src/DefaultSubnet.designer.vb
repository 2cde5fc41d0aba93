<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DefaultSubnet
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DefaultSubnet))
        Me.gpbxSubnet = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnCancel2 = New Infragistics.Win.Misc.UltraButton
        Me.btnOk2 = New Infragistics.Win.Misc.UltraButton
        Me.txbxDefaultSub = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.lblSubnet = New Infragistics.Win.Misc.UltraLabel
        CType(Me.gpbxSubnet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gpbxSubnet.SuspendLayout()
        Me.SuspendLayout()
        '
        'gpbxSubnet
        '
        Me.gpbxSubnet.Controls.Add(Me.btnCancel2)
        Me.gpbxSubnet.Controls.Add(Me.btnOk2)
        Me.gpbxSubnet.Controls.Add(Me.txbxDefaultSub)
        Me.gpbxSubnet.Controls.Add(Me.lblSubnet)
        Me.gpbxSubnet.Location = New System.Drawing.Point(-4, -6)
        Me.gpbxSubnet.Name = "gpbxSubnet"
        Me.gpbxSubnet.Size = New System.Drawing.Size(321, 76)
        Me.gpbxSubnet.TabIndex = 0
        Me.gpbxSubnet.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'btnCancel2
        '
        Me.btnCancel2.Location = New System.Drawing.Point(246, 47)
        Me.btnCancel2.Name = "btnCancel2"
        Me.btnCancel2.Size = New System.Drawing.Size(60, 23)
        Me.btnCancel2.TabIndex = 3
        Me.btnCancel2.Text = "Cancel"
        '
        'btnOk2
        '
        Me.btnOk2.Location = New System.Drawing.Point(180, 47)
        Me.btnOk2.Name = "btnOk2"
        Me.btnOk2.Size = New System.Drawing.Size(60, 23)
        Me.btnOk2.TabIndex = 2
        Me.btnOk2.Text = "Ok"
        '
        'txbxDefaultSub
        '
        Appearance1.TextHAlignAsString = "Center"
        Me.txbxDefaultSub.Appearance = Appearance1
        Me.txbxDefaultSub.EditAs = CType(1, Infragistics.Win.UltraWinMaskedEdit.EditAsType)
        Me.txbxDefaultSub.FormatString = "###.###.###.###"
        Me.txbxDefaultSub.InputMask = ">nnn<.>nnn<.>nnn<.>nnn<"
        Me.txbxDefaultSub.Location = New System.Drawing.Point(173, 16)
        Me.txbxDefaultSub.Name = "txbxDefaultSub"
        Me.txbxDefaultSub.Size = New System.Drawing.Size(133, 20)
        Me.txbxDefaultSub.TabIndex = 1
        Me.txbxDefaultSub.Text = "..."
        '
        'lblSubnet
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.TextHAlignAsString = "Left"
        Me.lblSubnet.Appearance = Appearance2
        Me.lblSubnet.Location = New System.Drawing.Point(15, 18)
        Me.lblSubnet.Name = "lblSubnet"
        Me.lblSubnet.Size = New System.Drawing.Size(152, 23)
        Me.lblSubnet.TabIndex = 0
        Me.lblSubnet.Text = "Set Default Subnet Mask To :"
        '
        'DefaultSubnet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(314, 67)
        Me.Controls.Add(Me.gpbxSubnet)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DefaultSubnet"
        Me.Text = "Set Default Subnet"
        CType(Me.gpbxSubnet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpbxSubnet.ResumeLayout(False)
        Me.gpbxSubnet.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gpbxSubnet As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblSubnet As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txbxDefaultSub As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents btnCancel2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnOk2 As Infragistics.Win.Misc.UltraButton
End Class
