Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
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
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Export's NetFlow to a reporting server or ""NetFlow collector""", Infragistics.Win.ToolTipImage.Default, "Export Netflow Data", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo5 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Export's NetFlow to a reporting server or ""NetFlow collector""", Infragistics.Win.ToolTipImage.Default, "Export Netflow Data", Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Interface Name", -1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Descending, False)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ingress")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Egress")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo9 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Enable Ingress and Egress Netflow on desired interfaces.", Infragistics.Win.ToolTipImage.Default, "Enable Netflow", Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraDataColumn3 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Interface Name")
        Dim UltraDataColumn4 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Ingress")
        Dim UltraDataColumn5 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Egress")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim File As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim Help As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim File1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim SNMPSettings As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SNMP Settings")
        Dim Exit3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim Help1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim About As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
        Dim Contents As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Contents")
        Dim SubmitFeedback3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Submit Feedback")
        Dim Exit1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim About1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
        Dim Contents1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Contents")
        Dim SNMPSettings1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SNMP Settings")
        Dim SubmitFeedback1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Submit Feedback")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.chktemp = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtCred = New Infragistics.Win.Misc.UltraLabel
        Me.txtHostAdd = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.optsetipv = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.btnSet = New Infragistics.Win.Misc.UltraButton
        Me.lblmain2 = New Infragistics.Win.Misc.UltraLabel
        Me.lblDevicename = New Infragistics.Win.Misc.UltraLabel
        Me.lblDeviceAdd = New Infragistics.Win.Misc.UltraLabel
        Me.btnPrevious = New Infragistics.Win.Misc.UltraButton
        Me.btnCancel = New Infragistics.Win.Misc.UltraButton
        Me.btnNext = New Infragistics.Win.Misc.UltraButton
        Me.btnRestart = New Infragistics.Win.Misc.UltraButton
        Me.btnExit = New Infragistics.Win.Misc.UltraButton
        Me.grpbxnetConfig = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblNetflowV = New Infragistics.Win.Misc.UltraLabel
        Me.chkhost2 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chkhost1 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.txthost1port = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txthost1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.lblexport = New Infragistics.Win.Misc.UltraLabel
        Me.txthost2port = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txthost2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.grpbxsummary = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtSummary = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblStatus = New Infragistics.Win.Misc.UltraLabel
        Me._MainForm_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._MainForm_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._MainForm_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._MainForm_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.optsetipv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpbxnetConfig, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpbxnetConfig.SuspendLayout()
        CType(Me.txthost1port, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txthost1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txthost2port, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txthost2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpbxsummary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpbxsummary.SuspendLayout()
        CType(Me.txtSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chktemp
        '
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.TextHAlignAsString = "Left"
        Me.chktemp.Appearance = Appearance11
        Me.chktemp.BackColor = System.Drawing.Color.Transparent
        Me.chktemp.BackColorInternal = System.Drawing.Color.Transparent
        Me.chktemp.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.chktemp.CheckAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chktemp.Location = New System.Drawing.Point(292, 237)
        Me.chktemp.Name = "chktemp"
        Me.chktemp.Size = New System.Drawing.Size(41, 16)
        Me.chktemp.TabIndex = 9
        Me.chktemp.Visible = False
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraGroupBox1.Controls.Add(Me.btnPrevious)
        Me.UltraGroupBox1.Controls.Add(Me.btnCancel)
        Me.UltraGroupBox1.Controls.Add(Me.btnNext)
        Me.UltraGroupBox1.Controls.Add(Me.btnRestart)
        Me.UltraGroupBox1.Controls.Add(Me.btnExit)
        Me.UltraGroupBox1.Controls.Add(Me.grpbxnetConfig)
        Me.UltraGroupBox1.Controls.Add(Me.grpbxsummary)
        Me.UltraGroupBox1.Controls.Add(Me.lblStatus)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 22)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(639, 475)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox2.Controls.Add(Me.txtCred)
        Me.UltraGroupBox2.Controls.Add(Me.txtHostAdd)
        Me.UltraGroupBox2.Controls.Add(Me.optsetipv)
        Me.UltraGroupBox2.Controls.Add(Me.btnSet)
        Me.UltraGroupBox2.Controls.Add(Me.lblmain2)
        Me.UltraGroupBox2.Controls.Add(Me.lblDevicename)
        Me.UltraGroupBox2.Controls.Add(Me.lblDeviceAdd)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(-3, 0)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(642, 96)
        Me.UltraGroupBox2.TabIndex = 0
        Me.UltraGroupBox2.Text = "Device Information"
        Me.UltraGroupBox2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'txtCred
        '
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.txtCred.Appearance = Appearance5
        Me.txtCred.Location = New System.Drawing.Point(399, 32)
        Me.txtCred.Name = "txtCred"
        Me.txtCred.Size = New System.Drawing.Size(181, 21)
        Me.txtCred.TabIndex = 72
        Me.txtCred.UseAppStyling = False
        '
        'txtHostAdd
        '
        Appearance12.TextHAlignAsString = "Center"
        Me.txtHostAdd.Appearance = Appearance12
        Me.txtHostAdd.Location = New System.Drawing.Point(90, 34)
        Me.txtHostAdd.Name = "txtHostAdd"
        Me.txtHostAdd.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtHostAdd.Size = New System.Drawing.Size(209, 20)
        Me.txtHostAdd.TabIndex = 8
        '
        'optsetipv
        '
        Me.optsetipv.BackColor = System.Drawing.Color.Transparent
        Me.optsetipv.BackColorInternal = System.Drawing.Color.Transparent
        Me.optsetipv.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optsetipv.CheckedIndex = 0
        ValueListItem1.DataValue = "Default Item"
        ValueListItem1.DisplayText = "IPv4"
        ValueListItem2.DataValue = "ValueListItem1"
        ValueListItem2.DisplayText = "IPv6"
        ValueListItem3.DataValue = "ValueListItem2"
        ValueListItem3.DisplayText = "Hostname"
        Me.optsetipv.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.optsetipv.Location = New System.Drawing.Point(13, 19)
        Me.optsetipv.Name = "optsetipv"
        Me.optsetipv.Size = New System.Drawing.Size(72, 71)
        Me.optsetipv.TabIndex = 7
        Me.optsetipv.Text = "IPv4"
        '
        'btnSet
        '
        Me.btnSet.Location = New System.Drawing.Point(586, 32)
        Me.btnSet.Name = "btnSet"
        Me.btnSet.Size = New System.Drawing.Size(49, 22)
        Me.btnSet.TabIndex = 4
        Me.btnSet.Text = "Modify"
        '
        'lblmain2
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.lblmain2.Appearance = Appearance7
        Me.lblmain2.Location = New System.Drawing.Point(305, 37)
        Me.lblmain2.Name = "lblmain2"
        Me.lblmain2.Size = New System.Drawing.Size(88, 14)
        Me.lblmain2.TabIndex = 2
        Me.lblmain2.Text = "SNMP Settings:"
        '
        'lblDevicename
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Me.lblDevicename.Appearance = Appearance8
        Me.lblDevicename.Location = New System.Drawing.Point(18, 24)
        Me.lblDevicename.Name = "lblDevicename"
        Me.lblDevicename.Size = New System.Drawing.Size(184, 14)
        Me.lblDevicename.TabIndex = 6
        Me.lblDevicename.Text = "Name :"
        '
        'lblDeviceAdd
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Me.lblDeviceAdd.Appearance = Appearance22
        Me.lblDeviceAdd.Location = New System.Drawing.Point(18, 68)
        Me.lblDeviceAdd.Name = "lblDeviceAdd"
        Me.lblDeviceAdd.Size = New System.Drawing.Size(184, 14)
        Me.lblDeviceAdd.TabIndex = 5
        Me.lblDeviceAdd.Text = "Address :"
        '
        'btnPrevious
        '
        Me.btnPrevious.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrevious.Location = New System.Drawing.Point(433, 446)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(61, 23)
        Me.btnPrevious.TabIndex = 3
        Me.btnPrevious.Text = "&Previous"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(567, 446)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(61, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.Location = New System.Drawing.Point(498, 446)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(61, 23)
        Me.btnNext.TabIndex = 1
        Me.btnNext.Text = "&Next"
        '
        'btnRestart
        '
        Me.btnRestart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRestart.Location = New System.Drawing.Point(408, 446)
        Me.btnRestart.Name = "btnRestart"
        Me.btnRestart.Size = New System.Drawing.Size(153, 23)
        Me.btnRestart.TabIndex = 12
        Me.btnRestart.Text = "Configure Another Device"
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.Location = New System.Drawing.Point(567, 446)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(61, 23)
        Me.btnExit.TabIndex = 11
        Me.btnExit.Text = "E&xit"
        '
        'grpbxnetConfig
        '
        Me.grpbxnetConfig.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxnetConfig.Controls.Add(Me.lblNetflowV)
        Me.grpbxnetConfig.Controls.Add(Me.chkhost2)
        Me.grpbxnetConfig.Controls.Add(Me.chkhost1)
        Me.grpbxnetConfig.Controls.Add(Me.txthost1port)
        Me.grpbxnetConfig.Controls.Add(Me.txthost1)
        Me.grpbxnetConfig.Controls.Add(Me.UltraLabel2)
        Me.grpbxnetConfig.Controls.Add(Me.lblexport)
        Me.grpbxnetConfig.Controls.Add(Me.txthost2port)
        Me.grpbxnetConfig.Controls.Add(Me.txthost2)
        Me.grpbxnetConfig.Controls.Add(Me.UltraLabel3)
        Me.grpbxnetConfig.Controls.Add(Me.UltraGrid1)
        Me.grpbxnetConfig.Controls.Add(Me.UltraLabel1)
        Me.grpbxnetConfig.Controls.Add(Me.chktemp)
        Me.grpbxnetConfig.Location = New System.Drawing.Point(0, 100)
        Me.grpbxnetConfig.Name = "grpbxnetConfig"
        Me.grpbxnetConfig.Size = New System.Drawing.Size(638, 343)
        Me.grpbxnetConfig.TabIndex = 4
        Me.grpbxnetConfig.Text = "Device Netflow Configuration"
        Me.grpbxnetConfig.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'lblNetflowV
        '
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Appearance21.TextHAlignAsString = "Center"
        Me.lblNetflowV.Appearance = Appearance21
        Me.lblNetflowV.Location = New System.Drawing.Point(7, 19)
        Me.lblNetflowV.Name = "lblNetflowV"
        Me.lblNetflowV.Size = New System.Drawing.Size(556, 14)
        Me.lblNetflowV.TabIndex = 29
        Me.lblNetflowV.Text = "Device Netflow Version: "
        '
        'chkhost2
        '
        Me.chkhost2.BackColor = System.Drawing.Color.Transparent
        Me.chkhost2.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkhost2.Location = New System.Drawing.Point(41, 98)
        Me.chkhost2.Name = "chkhost2"
        Me.chkhost2.Size = New System.Drawing.Size(190, 18)
        Me.chkhost2.TabIndex = 28
        Me.chkhost2.Text = "Flow-Export Destination Host 2"
        UltraToolTipInfo4.ToolTipText = "Export's NetFlow to a reporting server or ""NetFlow collector"""
        UltraToolTipInfo4.ToolTipTitle = "Export Netflow Data"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.chkhost2, UltraToolTipInfo4)
        '
        'chkhost1
        '
        Me.chkhost1.BackColor = System.Drawing.Color.Transparent
        Me.chkhost1.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkhost1.Location = New System.Drawing.Point(41, 69)
        Me.chkhost1.Name = "chkhost1"
        Me.chkhost1.Size = New System.Drawing.Size(190, 18)
        Me.chkhost1.TabIndex = 27
        Me.chkhost1.Text = "Flow-Export Destination Host 1"
        UltraToolTipInfo5.ToolTipText = "Export's NetFlow to a reporting server or ""NetFlow collector"""
        UltraToolTipInfo5.ToolTipTitle = "Export Netflow Data"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.chkhost1, UltraToolTipInfo5)
        '
        'txthost1port
        '
        Me.txthost1port.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txthost1port.Enabled = False
        Me.txthost1port.Location = New System.Drawing.Point(435, 73)
        Me.txthost1port.Name = "txthost1port"
        Me.txthost1port.Size = New System.Drawing.Size(72, 21)
        Me.txthost1port.TabIndex = 26
        Me.txthost1port.Text = "2055"
        '
        'txthost1
        '
        Me.txthost1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txthost1.Enabled = False
        Me.txthost1.Location = New System.Drawing.Point(237, 73)
        Me.txthost1.Name = "txthost1"
        Me.txthost1.Size = New System.Drawing.Size(145, 21)
        Me.txthost1.TabIndex = 25
        '
        'UltraLabel2
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance2
        Me.UltraLabel2.Location = New System.Drawing.Point(388, 77)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(41, 14)
        Me.UltraLabel2.TabIndex = 24
        Me.UltraLabel2.Text = "Port :"
        '
        'lblexport
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.lblexport.Appearance = Appearance3
        Me.lblexport.Location = New System.Drawing.Point(6, 39)
        Me.lblexport.Name = "lblexport"
        Me.lblexport.Size = New System.Drawing.Size(551, 14)
        Me.lblexport.TabIndex = 23
        Me.lblexport.Text = "This Device's flow-export destination table supports 00 Entries"
        '
        'txthost2port
        '
        Me.txthost2port.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txthost2port.Enabled = False
        Me.txthost2port.Location = New System.Drawing.Point(435, 100)
        Me.txthost2port.Name = "txthost2port"
        Me.txthost2port.Size = New System.Drawing.Size(72, 21)
        Me.txthost2port.TabIndex = 22
        Me.txthost2port.Text = "2055"
        '
        'txthost2
        '
        Me.txthost2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txthost2.Enabled = False
        Me.txthost2.Location = New System.Drawing.Point(237, 100)
        Me.txthost2.Name = "txthost2"
        Me.txthost2.Size = New System.Drawing.Size(145, 21)
        Me.txthost2.TabIndex = 20
        '
        'UltraLabel3
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Appearance15.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance15
        Me.UltraLabel3.Location = New System.Drawing.Point(388, 104)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(41, 14)
        Me.UltraLabel3.TabIndex = 17
        Me.UltraLabel3.Text = "Port :"
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGrid1.DataMember = "Band 0"
        Me.UltraGrid1.DataSource = Me.UltraDataSource1
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance4
        Me.UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 330
        UltraGridColumn2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Middle
        UltraGridColumn2.CellAppearance = Appearance17
        Appearance19.TextHAlignAsString = "Center"
        Appearance19.TextVAlignAsString = "Middle"
        UltraGridColumn2.CellButtonAppearance = Appearance19
        UltraGridColumn2.EditorControl = Me.chktemp
        Appearance14.TextHAlignAsString = "Center"
        Appearance14.TextVAlignAsString = "Middle"
        UltraGridColumn2.FilterCellAppearance = Appearance14
        Appearance18.TextHAlignAsString = "Center"
        Appearance18.TextVAlignAsString = "Middle"
        UltraGridColumn2.FilterOperatorAppearance = Appearance18
        UltraGridColumn2.Header.VisiblePosition = 1
        Appearance16.TextHAlignAsString = "Center"
        Appearance16.TextVAlignAsString = "Middle"
        UltraGridColumn2.MergedCellAppearance = Appearance16
        UltraGridColumn2.Width = 180
        UltraGridColumn3.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        UltraGridColumn3.CellAppearance = Appearance13
        UltraGridColumn3.EditorControl = Me.chktemp
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 110
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3})
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance33.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance33.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance33.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance33
        Appearance32.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance32
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.GroupByBox.Hidden = True
        Appearance31.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance31.BackColor2 = System.Drawing.SystemColors.Control
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance31.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance31
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance41
        Appearance46.BackColor = System.Drawing.SystemColors.Highlight
        Appearance46.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance46
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance43
        Appearance38.BorderColor = System.Drawing.Color.Silver
        Appearance38.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance38
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance39.BackColor = System.Drawing.SystemColors.Control
        Appearance39.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance39.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance39.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance39
        Appearance40.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance40
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance37
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance36.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance36
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(7, 158)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(622, 178)
        Me.UltraGrid1.TabIndex = 8
        UltraToolTipInfo9.ToolTipText = "Enable Ingress and Egress Netflow on desired interfaces."
        UltraToolTipInfo9.ToolTipTitle = "Enable Netflow"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraGrid1, UltraToolTipInfo9)
        '
        'UltraDataSource1
        '
        UltraDataColumn4.DefaultValue = "False"
        UltraDataColumn5.DefaultValue = "False"
        Me.UltraDataSource1.Band.Columns.AddRange(New Object() {UltraDataColumn3, UltraDataColumn4, UltraDataColumn5})
        '
        'UltraLabel1
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance10
        Me.UltraLabel1.Location = New System.Drawing.Point(6, 138)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(315, 14)
        Me.UltraLabel1.TabIndex = 7
        Me.UltraLabel1.Text = "Check The Interfaces you wish to Configure Netflow on:"
        '
        'grpbxsummary
        '
        Me.grpbxsummary.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpbxsummary.Controls.Add(Me.txtSummary)
        Me.grpbxsummary.Location = New System.Drawing.Point(1, 100)
        Me.grpbxsummary.Name = "grpbxsummary"
        Me.grpbxsummary.Size = New System.Drawing.Size(638, 343)
        Me.grpbxsummary.TabIndex = 13
        Me.grpbxsummary.Text = "Summary of Changes"
        Me.grpbxsummary.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'txtSummary
        '
        Me.txtSummary.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSummary.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtSummary.Location = New System.Drawing.Point(9, 24)
        Me.txtSummary.Multiline = True
        Me.txtSummary.Name = "txtSummary"
        Me.txtSummary.ReadOnly = True
        Me.txtSummary.Scrollbars = System.Windows.Forms.ScrollBars.Both
        Me.txtSummary.Size = New System.Drawing.Size(619, 305)
        Me.txtSummary.TabIndex = 0
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.TextHAlignAsString = "Center"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblStatus.Appearance = Appearance9
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!)
        Me.lblStatus.Location = New System.Drawing.Point(10, 116)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(611, 231)
        Me.lblStatus.TabIndex = 7
        Me.lblStatus.Text = "Ready"
        '
        '_MainForm_Toolbars_Dock_Area_Left
        '
        Me._MainForm_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._MainForm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 22)
        Me._MainForm_Toolbars_Dock_Area_Left.Name = "_MainForm_Toolbars_Dock_Area_Left"
        Me._MainForm_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 475)
        Me._MainForm_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.LockToolbars = True
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {File, Help})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        File1.SharedProps.Caption = "&File"
        File1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {SNMPSettings, Exit3})
        Help1.SharedProps.Caption = "&Help"
        Help1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {About, Contents, SubmitFeedback3})
        Exit1.SharedProps.Caption = "E&xit"
        About1.SharedProps.Caption = "&About"
        Contents1.SharedProps.Caption = "&Contents"
        SNMPSettings1.SharedProps.Caption = "&SNMP Settings"
        SubmitFeedback1.SharedProps.Caption = "Submit Feedback"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {File1, Help1, Exit1, About1, Contents1, SNMPSettings1, SubmitFeedback1})
        '
        '_MainForm_Toolbars_Dock_Area_Right
        '
        Me._MainForm_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._MainForm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(639, 22)
        Me._MainForm_Toolbars_Dock_Area_Right.Name = "_MainForm_Toolbars_Dock_Area_Right"
        Me._MainForm_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 475)
        Me._MainForm_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_MainForm_Toolbars_Dock_Area_Top
        '
        Me._MainForm_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._MainForm_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._MainForm_Toolbars_Dock_Area_Top.Name = "_MainForm_Toolbars_Dock_Area_Top"
        Me._MainForm_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(639, 22)
        Me._MainForm_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_MainForm_Toolbars_Dock_Area_Bottom
        '
        Me._MainForm_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._MainForm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 497)
        Me._MainForm_Toolbars_Dock_Area_Bottom.Name = "_MainForm_Toolbars_Dock_Area_Bottom"
        Me._MainForm_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(639, 0)
        Me._MainForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(639, 497)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainForm"
        Me.Text = "Netflow Configurator for Cisco"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.optsetipv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpbxnetConfig, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpbxnetConfig.ResumeLayout(False)
        Me.grpbxnetConfig.PerformLayout()
        CType(Me.txthost1port, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txthost1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txthost2port, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txthost2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpbxsummary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpbxsummary.ResumeLayout(False)
        Me.grpbxsummary.PerformLayout()
        CType(Me.txtSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnPrevious As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnNext As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnSet As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblmain2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpbxnetConfig As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblDevicename As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblDeviceAdd As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblStatus As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents chktemp As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txthost2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txthost2port As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnRestart As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents grpbxsummary As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtSummary As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblexport As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txthost1port As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txthost1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkhost2 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkhost1 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblNetflowV As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents optsetipv As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents txtHostAdd As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents txtCred As Infragistics.Win.Misc.UltraLabel

End Class
