Namespace TFTPUtil
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim UltraStatusPanel1 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraStatusPanel2 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraStatusPanel3 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraStatusPanel4 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("toolbar1")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Export")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TFTPClient")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Options")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ViewLog")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Contents")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Submit Feedback")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("tsbStartStop", "")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TFTPClient")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Options")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ViewLog")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Export")
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Text File")
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Text File")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Both")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Events")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Log")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Both")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Events")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Log")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Contents")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Submit Feedback")
        Me.cmsEvents = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.stopTransferToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.clearEventToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiClear = New System.Windows.Forms.ToolStripMenuItem()
        Me.notifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.contextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiConnectionAlert = New System.Windows.Forms.ToolStripMenuItem()
        Me.optionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiStartStop = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiHide = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.imgLstSTartStop = New System.Windows.Forms.ImageList(Me.components)
        Me.spConInformation = New System.Windows.Forms.SplitContainer()
        Me.lvEvents = New System.Windows.Forms.ListView()
        Me.lbLog = New System.Windows.Forms.ListBox()
        Me.cmsLog = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.clearLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmrEvents = New System.Windows.Forms.Timer(Me.components)
        Me.UltraStatusBar1 = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar()
        Me._frmMain_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frmMain_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmMain_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frmMain_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.CMS_Generl = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.LaunchTFTPServerClientToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowLogToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnstoptrans = New Infragistics.Win.Misc.UltraButton()
        Me.btnStarttftpt = New Infragistics.Win.Misc.UltraButton()
        Me.UltraDesktopAlert1 = New Infragistics.Win.Misc.UltraDesktopAlert(Me.components)
        Me.Udpport2 = New nsoftware.IPWorks.Udpport(Me.components)
        Me.cmsEvents.SuspendLayout()
        Me.contextMenuStrip1.SuspendLayout()
        Me.spConInformation.Panel1.SuspendLayout()
        Me.spConInformation.Panel2.SuspendLayout()
        Me.spConInformation.SuspendLayout()
        Me.cmsLog.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.CMS_Generl.SuspendLayout()
        CType(Me.UltraDesktopAlert1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmsEvents
        '
        Me.cmsEvents.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.stopTransferToolStripMenuItem, Me.clearEventToolStripMenuItem, Me.toolStripSeparator5, Me.tsmiClear})
        Me.cmsEvents.Name = "cmsEvents"
        Me.cmsEvents.Size = New System.Drawing.Size(156, 76)
        '
        'stopTransferToolStripMenuItem
        '
        Me.stopTransferToolStripMenuItem.Enabled = False
        Me.stopTransferToolStripMenuItem.Name = "stopTransferToolStripMenuItem"
        Me.stopTransferToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.stopTransferToolStripMenuItem.Text = "Stop Transfer"
        '
        'clearEventToolStripMenuItem
        '
        Me.clearEventToolStripMenuItem.Enabled = False
        Me.clearEventToolStripMenuItem.Name = "clearEventToolStripMenuItem"
        Me.clearEventToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.clearEventToolStripMenuItem.Text = "Clear Event"
        '
        'toolStripSeparator5
        '
        Me.toolStripSeparator5.Name = "toolStripSeparator5"
        Me.toolStripSeparator5.Size = New System.Drawing.Size(152, 6)
        '
        'tsmiClear
        '
        Me.tsmiClear.Name = "tsmiClear"
        Me.tsmiClear.Size = New System.Drawing.Size(155, 22)
        Me.tsmiClear.Text = "Clear All Events"
        '
        'notifyIcon1
        '
        Me.notifyIcon1.BalloonTipText = "TFTPUtil"
        Me.notifyIcon1.ContextMenuStrip = Me.contextMenuStrip1
        Me.notifyIcon1.Icon = CType(resources.GetObject("notifyIcon1.Icon"), System.Drawing.Icon)
        Me.notifyIcon1.Text = "TFTPUtil"
        Me.notifyIcon1.Visible = True
        '
        'contextMenuStrip1
        '
        Me.contextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAbout, Me.toolStripSeparator2, Me.tsmiConnectionAlert, Me.optionsToolStripMenuItem, Me.tsmiStartStop, Me.toolStripSeparator1, Me.tsmiHide, Me.tsmiExit})
        Me.contextMenuStrip1.Name = "contextMenuStrip1"
        Me.contextMenuStrip1.Size = New System.Drawing.Size(211, 148)
        Me.contextMenuStrip1.Text = "Show Connection Alerts"
        '
        'tsmiAbout
        '
        Me.tsmiAbout.Name = "tsmiAbout"
        Me.tsmiAbout.Size = New System.Drawing.Size(210, 22)
        Me.tsmiAbout.Text = "&About TFTP Server"
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        Me.toolStripSeparator2.Size = New System.Drawing.Size(207, 6)
        '
        'tsmiConnectionAlert
        '
        Me.tsmiConnectionAlert.Checked = True
        Me.tsmiConnectionAlert.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiConnectionAlert.Name = "tsmiConnectionAlert"
        Me.tsmiConnectionAlert.Size = New System.Drawing.Size(210, 22)
        Me.tsmiConnectionAlert.Text = "Display Connection Alerts"
        '
        'optionsToolStripMenuItem
        '
        Me.optionsToolStripMenuItem.Image = CType(resources.GetObject("optionsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.optionsToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White
        Me.optionsToolStripMenuItem.Name = "optionsToolStripMenuItem"
        Me.optionsToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.optionsToolStripMenuItem.Text = "&Settings"
        '
        'tsmiStartStop
        '
        Me.tsmiStartStop.Name = "tsmiStartStop"
        Me.tsmiStartStop.Size = New System.Drawing.Size(210, 22)
        Me.tsmiStartStop.Text = "&Stop TFTP Server"
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(207, 6)
        '
        'tsmiHide
        '
        Me.tsmiHide.Checked = True
        Me.tsmiHide.CheckState = System.Windows.Forms.CheckState.Checked
        Me.tsmiHide.Name = "tsmiHide"
        Me.tsmiHide.Size = New System.Drawing.Size(210, 22)
        Me.tsmiHide.Text = "Hide When Minimized"
        '
        'tsmiExit
        '
        Me.tsmiExit.Name = "tsmiExit"
        Me.tsmiExit.Size = New System.Drawing.Size(210, 22)
        Me.tsmiExit.Text = "E&xit"
        '
        'imgLstSTartStop
        '
        Me.imgLstSTartStop.ImageStream = CType(resources.GetObject("imgLstSTartStop.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgLstSTartStop.TransparentColor = System.Drawing.Color.White
        Me.imgLstSTartStop.Images.SetKeyName(0, "Abort.bmp")
        Me.imgLstSTartStop.Images.SetKeyName(1, "Apply.bmp")
        '
        'spConInformation
        '
        Me.spConInformation.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.spConInformation.BackColor = System.Drawing.Color.Transparent
        Me.spConInformation.Location = New System.Drawing.Point(6, 6)
        Me.spConInformation.Name = "spConInformation"
        Me.spConInformation.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'spConInformation.Panel1
        '
        Me.spConInformation.Panel1.Controls.Add(Me.lvEvents)
        '
        'spConInformation.Panel2
        '
        Me.spConInformation.Panel2.Controls.Add(Me.lbLog)
        Me.spConInformation.Panel2Collapsed = True
        Me.spConInformation.Size = New System.Drawing.Size(675, 266)
        Me.spConInformation.SplitterDistance = 62
        Me.spConInformation.TabIndex = 4
        '
        'lvEvents
        '
        Me.lvEvents.AllowDrop = True
        Me.lvEvents.ContextMenuStrip = Me.cmsEvents
        Me.lvEvents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvEvents.LabelWrap = False
        Me.lvEvents.Location = New System.Drawing.Point(0, 0)
        Me.lvEvents.MultiSelect = False
        Me.lvEvents.Name = "lvEvents"
        Me.lvEvents.Size = New System.Drawing.Size(675, 266)
        Me.lvEvents.TabIndex = 5
        Me.lvEvents.UseCompatibleStateImageBehavior = False
        Me.lvEvents.View = System.Windows.Forms.View.List
        '
        'lbLog
        '
        Me.lbLog.AllowDrop = True
        Me.lbLog.ContextMenuStrip = Me.cmsLog
        Me.lbLog.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbLog.FormattingEnabled = True
        Me.lbLog.Location = New System.Drawing.Point(0, 0)
        Me.lbLog.Name = "lbLog"
        Me.lbLog.Size = New System.Drawing.Size(150, 43)
        Me.lbLog.TabIndex = 0
        '
        'cmsLog
        '
        Me.cmsLog.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.clearLogToolStripMenuItem})
        Me.cmsLog.Name = "cmsLog"
        Me.cmsLog.Size = New System.Drawing.Size(125, 26)
        '
        'clearLogToolStripMenuItem
        '
        Me.clearLogToolStripMenuItem.Name = "clearLogToolStripMenuItem"
        Me.clearLogToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.clearLogToolStripMenuItem.Text = "Clear Log"
        '
        'tmrEvents
        '
        Me.tmrEvents.Interval = 1000
        '
        'UltraStatusBar1
        '
        Me.UltraStatusBar1.Location = New System.Drawing.Point(0, 355)
        Me.UltraStatusBar1.Name = "UltraStatusBar1"
        UltraStatusPanel1.Key = "tslVersion"
        UltraStatusPanel1.Text = "IPv4 TFTP Server "
        UltraStatusPanel1.Width = 250
        UltraStatusPanel2.Key = "tsslIP"
        UltraStatusPanel2.Text = "IP: 127.0.0.1"
        UltraStatusPanel3.Key = "tsslPort"
        UltraStatusPanel3.Text = "69"
        UltraStatusPanel3.Width = 50
        UltraStatusPanel4.Key = "tsslStates"
        UltraStatusPanel4.Text = "0 Active Transfers"
        Me.UltraStatusBar1.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {UltraStatusPanel1, UltraStatusPanel2, UltraStatusPanel3, UltraStatusPanel4})
        Me.UltraStatusBar1.Size = New System.Drawing.Size(687, 23)
        Me.UltraStatusBar1.TabIndex = 5
        Me.UltraStatusBar1.Text = "UltraStatusBar1"
        Me.UltraStatusBar1.ViewStyle = Infragistics.Win.UltraWinStatusBar.ViewStyle.Office2007
        '
        '_frmMain_Toolbars_Dock_Area_Left
        '
        Me._frmMain_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMain_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmMain_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frmMain_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMain_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 22)
        Me._frmMain_Toolbars_Dock_Area_Left.Name = "_frmMain_Toolbars_Dock_Area_Left"
        Me._frmMain_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 333)
        Me._frmMain_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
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
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2})
        UltraToolbar1.Text = "toolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        PopupMenuTool3.SharedProps.Caption = "&File"
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool4, ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4})
        PopupMenuTool5.SharedProps.Caption = "&Help"
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7})
        Appearance1.Image = My.Resources.servicestopped
        StateButtonTool1.SharedProps.AppearancesSmall.Appearance = Appearance1
        StateButtonTool1.SharedProps.Caption = "Stop TFTP Server"
        ButtonTool8.SharedProps.Caption = "Launch TFTP &Client"
        ButtonTool9.SharedProps.Caption = "&Settings"
        ButtonTool10.SharedProps.Caption = "Show &Log"
        ButtonTool11.SharedProps.Caption = "E&xit"
        ButtonTool12.SharedProps.Caption = "&About"
        PopupMenuTool6.SharedProps.Caption = "&Export"
        PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool7})
        PopupMenuTool8.SharedProps.Caption = "&Text File"
        PopupMenuTool8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool13, ButtonTool14, ButtonTool15})
        ButtonTool16.SharedProps.Caption = "&Both"
        ButtonTool17.SharedProps.Caption = "E&vents"
        ButtonTool18.SharedProps.Caption = "L&og"
        ButtonTool19.SharedProps.Caption = "&Contents"
        ButtonTool20.SharedProps.Caption = "Submit Feedback"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool3, PopupMenuTool5, StateButtonTool1, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, PopupMenuTool6, PopupMenuTool8, ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20})
        '
        '_frmMain_Toolbars_Dock_Area_Right
        '
        Me._frmMain_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMain_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmMain_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frmMain_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMain_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(687, 22)
        Me._frmMain_Toolbars_Dock_Area_Right.Name = "_frmMain_Toolbars_Dock_Area_Right"
        Me._frmMain_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 333)
        Me._frmMain_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmMain_Toolbars_Dock_Area_Top
        '
        Me._frmMain_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMain_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmMain_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frmMain_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMain_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frmMain_Toolbars_Dock_Area_Top.Name = "_frmMain_Toolbars_Dock_Area_Top"
        Me._frmMain_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(687, 22)
        Me._frmMain_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frmMain_Toolbars_Dock_Area_Bottom
        '
        Me._frmMain_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frmMain_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frmMain_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frmMain_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frmMain_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 355)
        Me._frmMain_Toolbars_Dock_Area_Bottom.Name = "_frmMain_Toolbars_Dock_Area_Bottom"
        Me._frmMain_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(687, 0)
        Me._frmMain_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox2.Controls.Add(Me.spConInformation)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 77)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(687, 278)
        Me.UltraGroupBox2.TabIndex = 7
        Me.UltraGroupBox2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.ContextMenuStrip = Me.CMS_Generl
        Me.UltraGroupBox1.Controls.Add(Me.btnstoptrans)
        Me.UltraGroupBox1.Controls.Add(Me.btnStarttftpt)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 22)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(687, 57)
        Me.UltraGroupBox1.TabIndex = 9
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'CMS_Generl
        '
        Me.CMS_Generl.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LaunchTFTPServerClientToolStripMenuItem, Me.SettingsToolStripMenuItem, Me.ShowLogToolStripMenuItem})
        Me.CMS_Generl.Name = "cmsEvents"
        Me.CMS_Generl.Size = New System.Drawing.Size(213, 70)
        '
        'LaunchTFTPServerClientToolStripMenuItem
        '
        Me.LaunchTFTPServerClientToolStripMenuItem.Name = "LaunchTFTPServerClientToolStripMenuItem"
        Me.LaunchTFTPServerClientToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.LaunchTFTPServerClientToolStripMenuItem.Text = "Launch TFTP Server &Client"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.SettingsToolStripMenuItem.Text = "&Settings"
        '
        'ShowLogToolStripMenuItem
        '
        Me.ShowLogToolStripMenuItem.Name = "ShowLogToolStripMenuItem"
        Me.ShowLogToolStripMenuItem.Size = New System.Drawing.Size(212, 22)
        Me.ShowLogToolStripMenuItem.Text = "Show &Log"
        '
        'btnstoptrans
        '
        Me.btnstoptrans.Enabled = False
        Me.btnstoptrans.Location = New System.Drawing.Point(361, 14)
        Me.btnstoptrans.Name = "btnstoptrans"
        Me.btnstoptrans.Size = New System.Drawing.Size(150, 28)
        Me.btnstoptrans.TabIndex = 5
        Me.btnstoptrans.Text = "Stop Selected Transfer"
        '
        'btnStarttftpt
        '
        Me.btnStarttftpt.Location = New System.Drawing.Point(192, 14)
        Me.btnStarttftpt.Name = "btnStarttftpt"
        Me.btnStarttftpt.Size = New System.Drawing.Size(150, 28)
        Me.btnStarttftpt.TabIndex = 3
        Me.btnStarttftpt.Text = "Start TFTP Server"
        '
        'UltraDesktopAlert1
        '
        Me.UltraDesktopAlert1.Style = Infragistics.Win.Misc.DesktopAlertStyle.Office2007
        '
        'Udpport2
        '
        Me.Udpport2.About = "IP*Works! V8 [Build 3132]"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(687, 378)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frmMain_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me.UltraStatusBar1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TFTP Server"
        Me.cmsEvents.ResumeLayout(False)
        Me.contextMenuStrip1.ResumeLayout(False)
        Me.spConInformation.Panel1.ResumeLayout(False)
        Me.spConInformation.Panel2.ResumeLayout(False)
        Me.spConInformation.ResumeLayout(False)
        Me.cmsLog.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.CMS_Generl.ResumeLayout(False)
        CType(Me.UltraDesktopAlert1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents notifyIcon1 As System.Windows.Forms.NotifyIcon
    Private imgLstSTartStop As System.Windows.Forms.ImageList
    Private cmsEvents As System.Windows.Forms.ContextMenuStrip
    Private WithEvents tsmiClear As System.Windows.Forms.ToolStripMenuItem
    Private spConInformation As System.Windows.Forms.SplitContainer
    Private contextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Private WithEvents tsmiAbout As System.Windows.Forms.ToolStripMenuItem
    Private toolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents optionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents tsmiStartStop As System.Windows.Forms.ToolStripMenuItem
    Private toolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents tsmiHide As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents tsmiExit As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents tsmiConnectionAlert As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents lbLog As System.Windows.Forms.ListBox
    Private WithEvents tmrEvents As System.Windows.Forms.Timer
    Private cmsLog As System.Windows.Forms.ContextMenuStrip
    Private WithEvents clearLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents stopTransferToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private toolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Private WithEvents clearEventToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private WithEvents lvEvents As System.Windows.Forms.ListView
    Friend WithEvents UltraStatusBar1 As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _frmMain_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMain_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMain_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frmMain_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Ipinfo1 As nsoftware.IPWorks.Ipinfo
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnStarttftpt As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnstoptrans As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraDesktopAlert1 As Infragistics.Win.Misc.UltraDesktopAlert
    Friend WithEvents Udpport2 As nsoftware.IPWorks.Udpport
    Private WithEvents CMS_Generl As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents LaunchTFTPServerClientToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowLogToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
