<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Cred_Select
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("SelectCred", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Credential", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Ascending, False)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Type")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Context")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Username")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("authentication type")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("encryption type")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("authentication key")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("encryption key")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("key")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Cred_Select))
        Me.UltraGroupBoxzzz = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraGrid111 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.SelectCredBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TraceselectDataSet = New IP_Network_Browser.TraceSelectDataSet
        Me.btnOK = New Infragistics.Win.Misc.UltraButton
        Me.btnCancel = New Infragistics.Win.Misc.UltraButton
        Me.CredentialsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TraceCredDataSet = New IP_Network_Browser.TraceCredDataSet
        Me.CredentialsTableAdapter = New IP_Network_Browser.TraceCredDataSetTableAdapters.credentialsTableAdapter
        Me.SelectCredTableAdapter = New IP_Network_Browser.TraceSelectDataSetTableAdapters.SelectCredTableAdapter
        CType(Me.UltraGroupBoxzzz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBoxzzz.SuspendLayout()
        CType(Me.UltraGrid111, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectCredBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TraceselectDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CredentialsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TraceCredDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBoxzzz
        '
        Me.UltraGroupBoxzzz.Controls.Add(Me.UltraGrid111)
        Me.UltraGroupBoxzzz.Controls.Add(Me.btnOK)
        Me.UltraGroupBoxzzz.Controls.Add(Me.btnCancel)
        Me.UltraGroupBoxzzz.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBoxzzz.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBoxzzz.Name = "UltraGroupBoxzzz"
        Me.UltraGroupBoxzzz.Size = New System.Drawing.Size(366, 276)
        Me.UltraGroupBoxzzz.TabIndex = 0
        Me.UltraGroupBoxzzz.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'UltraGrid111
        '
        Me.UltraGrid111.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.UltraGrid111.DataSource = Me.SelectCredBindingSource
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid111.DisplayLayout.Appearance = Appearance7
        UltraGridColumn1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 258
        UltraGridColumn2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn3.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Hidden = True
        UltraGridColumn4.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Hidden = True
        UltraGridColumn5.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Hidden = True
        UltraGridColumn6.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.Hidden = True
        UltraGridColumn7.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.Hidden = True
        UltraGridColumn8.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn8.Hidden = True
        UltraGridColumn9.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn9.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9})
        Me.UltraGrid111.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UltraGrid111.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid111.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance8.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid111.DisplayLayout.GroupByBox.Appearance = Appearance8
        Appearance9.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid111.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance9
        Me.UltraGrid111.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance10.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance10.BackColor2 = System.Drawing.SystemColors.Control
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid111.DisplayLayout.GroupByBox.PromptAppearance = Appearance10
        Me.UltraGrid111.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid111.DisplayLayout.MaxRowScrollRegions = 1
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraGrid111.DisplayLayout.Override.ActiveCellAppearance = Appearance13
        Appearance12.BackColor = System.Drawing.SystemColors.Highlight
        Appearance12.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid111.DisplayLayout.Override.ActiveRowAppearance = Appearance12
        Me.UltraGrid111.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid111.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid111.DisplayLayout.Override.CardAreaAppearance = Appearance14
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Appearance16.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid111.DisplayLayout.Override.CellAppearance = Appearance16
        Me.UltraGrid111.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid111.DisplayLayout.Override.CellPadding = 0
        Appearance17.BackColor = System.Drawing.SystemColors.Control
        Appearance17.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance17.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance17.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid111.DisplayLayout.Override.GroupByRowAppearance = Appearance17
        Appearance18.TextHAlignAsString = "Left"
        Me.UltraGrid111.DisplayLayout.Override.HeaderAppearance = Appearance18
        Me.UltraGrid111.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid111.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.UltraGrid111.DisplayLayout.Override.RowAppearance = Appearance15
        Me.UltraGrid111.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance51.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid111.DisplayLayout.Override.TemplateAddRowAppearance = Appearance51
        Me.UltraGrid111.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid111.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid111.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid111.Location = New System.Drawing.Point(10, 18)
        Me.UltraGrid111.Name = "UltraGrid111"
        Me.UltraGrid111.Size = New System.Drawing.Size(344, 221)
        Me.UltraGrid111.TabIndex = 3
        Me.UltraGrid111.Text = "UltraGrid1"
        '
        'SelectCredBindingSource
        '
        Me.SelectCredBindingSource.DataMember = "SelectCred"
        Me.SelectCredBindingSource.DataSource = Me.TraceselectDataSet
        '
        'TraceselectDataSet
        '
        Me.TraceselectDataSet.DataSetName = "traceselectDataSet"
        Me.TraceselectDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(194, 245)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 25)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "Ok"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(280, 245)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 25)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel"
        '
        'CredentialsBindingSource
        '
        Me.CredentialsBindingSource.DataMember = "Credentials"
        Me.CredentialsBindingSource.DataSource = Me.TraceCredDataSet
        '
        'TraceCredDataSet
        '
        Me.TraceCredDataSet.DataSetName = "TraceCredDataSet"
        Me.TraceCredDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'CredentialsTableAdapter
        '
        Me.CredentialsTableAdapter.ClearBeforeFill = True
        '
        'SelectCredTableAdapter
        '
        Me.SelectCredTableAdapter.ClearBeforeFill = True
        '
        'Cred_Select
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(366, 276)
        Me.Controls.Add(Me.UltraGroupBoxzzz)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Cred_Select"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Available Credentials"
        CType(Me.UltraGroupBoxzzz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBoxzzz.ResumeLayout(False)
        CType(Me.UltraGrid111, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectCredBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TraceselectDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CredentialsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TraceCredDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBoxzzz As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGrid111 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents TraceCredDataSet As IP_Network_Browser.TraceCredDataSet
    Friend WithEvents CredentialsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CredentialsTableAdapter As IP_Network_Browser.TraceCredDataSetTableAdapters.credentialsTableAdapter
    Friend WithEvents TraceselectDataSet As IP_Network_Browser.TraceSelectDataSet
    Friend WithEvents SelectCredBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents SelectCredTableAdapter As IP_Network_Browser.TraceSelectDataSetTableAdapters.SelectCredTableAdapter
End Class
