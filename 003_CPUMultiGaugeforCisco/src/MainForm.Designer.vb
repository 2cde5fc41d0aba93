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
        Dim UltraToolTipInfo5 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Starts all unactive and stopped monitors", Infragistics.Win.ToolTipImage.Default, "Start All Monitors", Infragistics.Win.DefaultableBoolean.Default)
        Dim UltraToolTipInfo10 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Changes may take a moment to take affect.", Infragistics.Win.ToolTipImage.Default, "Stop All Monitors", Infragistics.Win.DefaultableBoolean.Default)
        Dim appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo14 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Adds a monitor for the IP Address input by user", Infragistics.Win.ToolTipImage.Default, "Add Monitor", Infragistics.Win.DefaultableBoolean.Default)
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo15 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Restore Controls", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.Default)
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Shink Controls", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.Default)
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Restore Controls", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.Default)
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim PopupMenuTool40 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim PopupMenuTool41 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Settings")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SNMP Settings")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete All Monitors")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Contents")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Troubleshooting")
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Submit Feedback")
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Settings")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Logging Window")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Contents")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SNMP Settings")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete All Monitors")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Troubleshooting")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("NotfiyIcon_CntxtMenu")
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ntfyShow")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ntfyHide")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ntfyExit")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ntfyShow")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ntfyHide")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ntfyExit")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Submit Feedback")
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnMonitorAll = New Infragistics.Win.Misc.UltraButton
        Me.btnStopallMonitors = New Infragistics.Win.Misc.UltraButton
        Me.grpbxCurrent = New Infragistics.Win.Misc.UltraGroupBox
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.ChkShowDsktpAlrt = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.chkResolve = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chkVerify = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.txtCredSet = New Infragistics.Win.Misc.UltraLabel
        Me.txtRouterAdd = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.lblroutername = New Infragistics.Win.Misc.UltraLabel
        Me.txtRouterName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.btnAdd = New Infragistics.Win.Misc.UltraButton
        Me.btnSet = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.optsetipv = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me._MainForm_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me._MainForm_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._MainForm_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._MainForm_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.PicShrink = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.PicRestore = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.zSnmpmgr1 = New nsoftware.IPWorksSSNMP.Snmpmgr(Me.components)
        Me.UltraDesktopAlert1 = New Infragistics.Win.Misc.UltraDesktopAlert(Me.components)
        Me.Ipinfo1 = New nsoftware.IPWorks.Ipinfo(Me.components)
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.grpbxCurrent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpbxCurrent.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.txtRouterName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optsetipv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDesktopAlert1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.GroupBoxBorderOnly
        Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox4)
        Me.UltraGroupBox1.Controls.Add(Me.grpbxCurrent)
        Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 22)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(670, 591)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.Controls.Add(Me.btnMonitorAll)
        Me.UltraGroupBox4.Controls.Add(Me.btnStopallMonitors)
        Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGroupBox4.Location = New System.Drawing.Point(1, 561)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(668, 28)
        Me.UltraGroupBox4.TabIndex = 16
        Me.UltraGroupBox4.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'btnMonitorAll
        '
        Me.btnMonitorAll.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnMonitorAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMonitorAll.Location = New System.Drawing.Point(544, 3)
        Me.btnMonitorAll.Name = "btnMonitorAll"
        Me.btnMonitorAll.Size = New System.Drawing.Size(113, 22)
        Me.btnMonitorAll.TabIndex = 12
        Me.btnMonitorAll.Text = "Start All Monitors"
        UltraToolTipInfo5.ToolTipText = "Starts all unactive and stopped monitors"
        UltraToolTipInfo5.ToolTipTitle = "Start All Monitors"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnMonitorAll, UltraToolTipInfo5)
        '
        'btnStopallMonitors
        '
        Me.btnStopallMonitors.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnStopallMonitors.Location = New System.Drawing.Point(425, 3)
        Me.btnStopallMonitors.Name = "btnStopallMonitors"
        Me.btnStopallMonitors.Size = New System.Drawing.Size(113, 22)
        Me.btnStopallMonitors.TabIndex = 14
        Me.btnStopallMonitors.Text = "Stop All Monitors"
        UltraToolTipInfo10.ToolTipText = "Changes may take a moment to take affect."
        UltraToolTipInfo10.ToolTipTitle = "Stop All Monitors"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnStopallMonitors, UltraToolTipInfo10)
        '
        'grpbxCurrent
        '
        Me.grpbxCurrent.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        appearance10.ForeColor = System.Drawing.Color.White
        Me.grpbxCurrent.Appearance = appearance10
        Me.grpbxCurrent.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.TabControlBorder
        Me.grpbxCurrent.Controls.Add(Me.FlowLayoutPanel1)
        Me.grpbxCurrent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grpbxCurrent.Location = New System.Drawing.Point(1, 136)
        Me.grpbxCurrent.Name = "grpbxCurrent"
        Me.grpbxCurrent.Size = New System.Drawing.Size(668, 424)
        Me.grpbxCurrent.TabIndex = 1
        Me.grpbxCurrent.Text = "Current CPU Load Monitors"
        Me.grpbxCurrent.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 16)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(662, 405)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Controls.Add(Me.ChkShowDsktpAlrt)
        Me.UltraGroupBox2.Controls.Add(Me.UltraGroupBox3)
        Me.UltraGroupBox2.Controls.Add(Me.txtCredSet)
        Me.UltraGroupBox2.Controls.Add(Me.txtRouterAdd)
        Me.UltraGroupBox2.Controls.Add(Me.lblroutername)
        Me.UltraGroupBox2.Controls.Add(Me.txtRouterName)
        Me.UltraGroupBox2.Controls.Add(Me.btnAdd)
        Me.UltraGroupBox2.Controls.Add(Me.btnSet)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox2.Controls.Add(Me.optsetipv)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox2.Location = New System.Drawing.Point(1, 4)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(668, 126)
        Me.UltraGroupBox2.TabIndex = 0
        Me.UltraGroupBox2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'ChkShowDsktpAlrt
        '
        Me.ChkShowDsktpAlrt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChkShowDsktpAlrt.BackColor = System.Drawing.Color.Transparent
        Me.ChkShowDsktpAlrt.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkShowDsktpAlrt.Location = New System.Drawing.Point(505, 77)
        Me.ChkShowDsktpAlrt.Name = "ChkShowDsktpAlrt"
        Me.ChkShowDsktpAlrt.Size = New System.Drawing.Size(140, 14)
        Me.ChkShowDsktpAlrt.TabIndex = 74
        Me.ChkShowDsktpAlrt.Text = "Disable CPU Warning"
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox3.Controls.Add(Me.chkResolve)
        Me.UltraGroupBox3.Controls.Add(Me.chkVerify)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(472, 9)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(190, 63)
        Me.UltraGroupBox3.TabIndex = 74
        Me.UltraGroupBox3.Text = "On Add:"
        Me.UltraGroupBox3.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'chkResolve
        '
        Me.chkResolve.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.chkResolve.BackColor = System.Drawing.Color.Transparent
        Me.chkResolve.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkResolve.Checked = True
        Me.chkResolve.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkResolve.Location = New System.Drawing.Point(33, 19)
        Me.chkResolve.Name = "chkResolve"
        Me.chkResolve.Size = New System.Drawing.Size(134, 14)
        Me.chkResolve.TabIndex = 9
        Me.chkResolve.Text = "Resolve Router Name"
        '
        'chkVerify
        '
        Me.chkVerify.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.chkVerify.BackColor = System.Drawing.Color.Transparent
        Me.chkVerify.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkVerify.Checked = True
        Me.chkVerify.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVerify.Location = New System.Drawing.Point(33, 39)
        Me.chkVerify.Name = "chkVerify"
        Me.chkVerify.Size = New System.Drawing.Size(134, 14)
        Me.chkVerify.TabIndex = 73
        Me.chkVerify.Text = "Verify SNMP Security"
        '
        'txtCredSet
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.txtCredSet.Appearance = Appearance1
        Me.txtCredSet.Location = New System.Drawing.Point(155, 51)
        Me.txtCredSet.Name = "txtCredSet"
        Me.txtCredSet.Size = New System.Drawing.Size(200, 21)
        Me.txtCredSet.TabIndex = 72
        Me.txtCredSet.UseAppStyling = False
        '
        'txtRouterAdd
        '
        Appearance4.TextHAlignAsString = "Center"
        Me.txtRouterAdd.Appearance = Appearance4
        Me.txtRouterAdd.Location = New System.Drawing.Point(155, 17)
        Me.txtRouterAdd.Name = "txtRouterAdd"
        Me.txtRouterAdd.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtRouterAdd.Size = New System.Drawing.Size(200, 20)
        Me.txtRouterAdd.TabIndex = 11
        '
        'lblroutername
        '
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Me.lblroutername.Appearance = Appearance16
        Me.lblroutername.Location = New System.Drawing.Point(68, 82)
        Me.lblroutername.Name = "lblroutername"
        Me.lblroutername.Size = New System.Drawing.Size(84, 16)
        Me.lblroutername.TabIndex = 8
        Me.lblroutername.Text = "Device Name:"
        Me.lblroutername.Visible = False
        '
        'txtRouterName
        '
        Me.txtRouterName.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtRouterName.Location = New System.Drawing.Point(155, 77)
        Me.txtRouterName.Name = "txtRouterName"
        Me.txtRouterName.Size = New System.Drawing.Size(200, 21)
        Me.txtRouterName.TabIndex = 2
        Me.txtRouterName.Visible = False
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(361, 15)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(84, 22)
        Me.btnAdd.TabIndex = 5
        Me.btnAdd.Text = "Add"
        UltraToolTipInfo14.ToolTipText = "Adds a monitor for the IP Address input by user"
        UltraToolTipInfo14.ToolTipTitle = "Add Monitor"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnAdd, UltraToolTipInfo14)
        '
        'btnSet
        '
        Me.btnSet.Location = New System.Drawing.Point(361, 52)
        Me.btnSet.Name = "btnSet"
        Me.btnSet.Size = New System.Drawing.Size(84, 22)
        Me.btnSet.TabIndex = 4
        Me.btnSet.Text = "Modify"
        '
        'UltraLabel2
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel2.Appearance = Appearance17
        Me.UltraLabel2.Location = New System.Drawing.Point(51, 57)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(98, 17)
        Me.UltraLabel2.TabIndex = 7
        Me.UltraLabel2.Text = "Security Settings:"
        UltraToolTipInfo15.ToolTipText = "Restore Controls"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraLabel2, UltraToolTipInfo15)
        '
        'UltraLabel1
        '
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance18
        Me.UltraLabel1.Location = New System.Drawing.Point(6, 20)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(57, 14)
        Me.UltraLabel1.TabIndex = 6
        Me.UltraLabel1.Text = "Address:"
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
        ValueListItem3.DataValue = "Hostname"
        ValueListItem3.DisplayText = "Hostname"
        Me.optsetipv.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.optsetipv.Location = New System.Drawing.Point(68, 4)
        Me.optsetipv.Name = "optsetipv"
        Me.optsetipv.Size = New System.Drawing.Size(81, 55)
        Me.optsetipv.TabIndex = 10
        Me.optsetipv.Text = "IPv4"
        '
        '_MainForm_Toolbars_Dock_Area_Left
        '
        Me._MainForm_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._MainForm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 22)
        Me._MainForm_Toolbars_Dock_Area_Left.Name = "_MainForm_Toolbars_Dock_Area_Left"
        Me._MainForm_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 591)
        Me._MainForm_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'NotifyIcon1
        '
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.NotifyIcon1, "NotfiyIcon_CntxtMenu")
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "CPU Load for Cisco"
        Me.NotifyIcon1.Visible = True
        '
        '_MainForm_Toolbars_Dock_Area_Right
        '
        Me._MainForm_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._MainForm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(670, 22)
        Me._MainForm_Toolbars_Dock_Area_Right.Name = "_MainForm_Toolbars_Dock_Area_Right"
        Me._MainForm_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 591)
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
        Me._MainForm_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(670, 22)
        Me._MainForm_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_MainForm_Toolbars_Dock_Area_Bottom
        '
        Me._MainForm_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._MainForm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 613)
        Me._MainForm_Toolbars_Dock_Area_Bottom.Name = "_MainForm_Toolbars_Dock_Area_Bottom"
        Me._MainForm_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(670, 0)
        Me._MainForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        '
        'PicShrink
        '
        Me.PicShrink.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Me.PicShrink.Appearance = Appearance5
        Me.PicShrink.AutoSize = True
        Me.PicShrink.BackColor = System.Drawing.Color.Transparent
        Me.PicShrink.BorderShadowColor = System.Drawing.Color.Empty
        Me.PicShrink.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.PicShrink.Image = CType(resources.GetObject("PicShrink.Image"), Object)
        Me.PicShrink.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.PicShrink.Location = New System.Drawing.Point(633, 2)
        Me.PicShrink.Name = "PicShrink"
        Me.PicShrink.Size = New System.Drawing.Size(25, 17)
        Me.PicShrink.TabIndex = 10
        UltraToolTipInfo1.ToolTipText = "Shink Controls"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.PicShrink, UltraToolTipInfo1)
        '
        'PicRestore
        '
        Me.PicRestore.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance23.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Me.PicRestore.Appearance = Appearance23
        Me.PicRestore.AutoSize = True
        Me.PicRestore.BorderShadowColor = System.Drawing.Color.Empty
        Me.PicRestore.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.PicRestore.Image = CType(resources.GetObject("PicRestore.Image"), Object)
        Me.PicRestore.Location = New System.Drawing.Point(633, 2)
        Me.PicRestore.Name = "PicRestore"
        Me.PicRestore.Size = New System.Drawing.Size(25, 17)
        Me.PicRestore.TabIndex = 11
        UltraToolTipInfo2.ToolTipText = "Restore Controls"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.PicRestore, UltraToolTipInfo2)
        Me.PicRestore.Visible = False
        '
        'zSnmpmgr1
        '
        Me.zSnmpmgr1.About = "IP*Works! S/SNMP V8 [Build 3203]"
        '
        'Ipinfo1
        '
        Me.Ipinfo1.About = "IP*Works! V8 [Build 3215]"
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
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool40, PopupMenuTool41})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        PopupMenuTool5.SharedProps.Caption = "&File"
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool18, ButtonTool17, ButtonTool4, ButtonTool1})
        PopupMenuTool6.SharedProps.Caption = "&Help"
        PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool20, ButtonTool7, ButtonTool11, ButtonTool39})
        ButtonTool41.SharedProps.Caption = "E&xit"
        ButtonTool42.SharedProps.Caption = "&About"
        ButtonTool19.SharedProps.Caption = "&Application Settings"
        ButtonTool8.SharedProps.Caption = "&Logging Window"
        ButtonTool3.SharedProps.Caption = "&Contents"
        ButtonTool10.SharedProps.Caption = "&SNMP Settings"
        ButtonTool6.SharedProps.Caption = "&Delete All Monitors"
        ButtonTool12.SharedProps.Caption = "Troubleshooting"
        PopupMenuTool4.SharedProps.Caption = "NotfiyIcon_CntxtMenu"
        PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool43, ButtonTool2, ButtonTool13})
        ButtonTool14.SharedProps.Caption = "Show"
        ButtonTool15.SharedProps.Caption = "Hide"
        ButtonTool16.SharedProps.Caption = "Exit"
        ButtonTool9.SharedProps.Caption = "Submit Feedback"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool5, PopupMenuTool6, ButtonTool41, ButtonTool42, ButtonTool19, ButtonTool8, ButtonTool3, ButtonTool10, ButtonTool6, ButtonTool12, PopupMenuTool4, ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool9})
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(670, 613)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.PicShrink)
        Me.Controls.Add(Me.PicRestore)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(686, 313)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CPU Multi-Gauge for Cisco"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        CType(Me.grpbxCurrent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpbxCurrent.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        CType(Me.txtRouterName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optsetipv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDesktopAlert1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnAdd As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnSet As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtRouterName As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents chkResolve As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblroutername As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpbxCurrent As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents optsetipv As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents txtRouterAdd As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents btnMonitorAll As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnStopallMonitors As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents txtCredSet As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents PicShrink As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents PicRestore As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents chkVerify As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents zSnmpmgr1 As nsoftware.IPWorksSSNMP.Snmpmgr
    Friend WithEvents ChkShowDsktpAlrt As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraDesktopAlert1 As Infragistics.Win.Misc.UltraDesktopAlert
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents Ipinfo1 As nsoftware.IPWorks.Ipinfo

End Class
