<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Mainform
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
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mainform))
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("http://www.garlaVo.example", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar1")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Contents")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Contents")
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.grpbxLoad = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraPictureBox3 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel
        Me.UltraPictureBox1 = New Infragistics.Win.UltraWinEditors.UltraPictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.grpbxCategory = New Infragistics.Win.Misc.UltraGroupBox
        Me.flpCategory = New System.Windows.Forms.FlowLayoutPanel
        Me.grpbxSecurity = New Infragistics.Win.Misc.UltraGroupBox
        Me.flpSecurityTools = New System.Windows.Forms.FlowLayoutPanel
        Me.grpbxSettings = New Infragistics.Win.Misc.UltraGroupBox
        Me.flpSettings = New System.Windows.Forms.FlowLayoutPanel
        Me.grpbxManaging = New Infragistics.Win.Misc.UltraGroupBox
        Me.flpManaging = New System.Windows.Forms.FlowLayoutPanel
        Me.grpbxmonitoring = New Infragistics.Win.Misc.UltraGroupBox
        Me.flpMonitoring = New System.Windows.Forms.FlowLayoutPanel
        Me.grpbxNetworkDiscovery = New Infragistics.Win.Misc.UltraGroupBox
        Me.flpNetworkDiscov = New System.Windows.Forms.FlowLayoutPanel
        Me.grpbxHostInfo = New Infragistics.Win.Misc.UltraGroupBox
        Me.flpHostInfo = New System.Windows.Forms.FlowLayoutPanel
        Me.grpbxSNMP = New Infragistics.Win.Misc.UltraGroupBox
        Me.flpSNMPTools = New System.Windows.Forms.FlowLayoutPanel
        Me.grpbxTesting = New Infragistics.Win.Misc.UltraGroupBox
        Me.flpTesting = New System.Windows.Forms.FlowLayoutPanel
        Me.grpbxIPtools = New Infragistics.Win.Misc.UltraGroupBox
        Me.flpIPTools = New System.Windows.Forms.FlowLayoutPanel
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me._Form1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Form1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.grpbxLoad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpbxLoad.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.grpbxCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpbxCategory.SuspendLayout()
        CType(Me.grpbxSecurity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpbxSecurity.SuspendLayout()
        CType(Me.grpbxSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpbxSettings.SuspendLayout()
        CType(Me.grpbxManaging, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpbxManaging.SuspendLayout()
        CType(Me.grpbxmonitoring, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpbxmonitoring.SuspendLayout()
        CType(Me.grpbxNetworkDiscovery, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpbxNetworkDiscovery.SuspendLayout()
        CType(Me.grpbxHostInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpbxHostInfo.SuspendLayout()
        CType(Me.grpbxSNMP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpbxSNMP.SuspendLayout()
        CType(Me.grpbxTesting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpbxTesting.SuspendLayout()
        CType(Me.grpbxIPtools, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpbxIPtools.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.grpbxLoad)
        Me.UltraGroupBox1.Controls.Add(Me.grpbxCategory)
        Me.UltraGroupBox1.Controls.Add(Me.grpbxSecurity)
        Me.UltraGroupBox1.Controls.Add(Me.grpbxSettings)
        Me.UltraGroupBox1.Controls.Add(Me.grpbxManaging)
        Me.UltraGroupBox1.Controls.Add(Me.grpbxmonitoring)
        Me.UltraGroupBox1.Controls.Add(Me.grpbxNetworkDiscovery)
        Me.UltraGroupBox1.Controls.Add(Me.grpbxHostInfo)
        Me.UltraGroupBox1.Controls.Add(Me.grpbxSNMP)
        Me.UltraGroupBox1.Controls.Add(Me.grpbxTesting)
        Me.UltraGroupBox1.Controls.Add(Me.grpbxIPtools)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 22)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(488, 672)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'grpbxLoad
        '
        Me.grpbxLoad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grpbxLoad.Controls.Add(Me.UltraLabel5)
        Me.grpbxLoad.Controls.Add(Me.UltraLabel4)
        Me.grpbxLoad.Controls.Add(Me.UltraPictureBox3)
        Me.grpbxLoad.Controls.Add(Me.UltraLabel1)
        Me.grpbxLoad.Controls.Add(Me.UltraLabel2)
        Me.grpbxLoad.Controls.Add(Me.UltraLabel3)
        Me.grpbxLoad.Controls.Add(Me.FlowLayoutPanel1)
        Me.grpbxLoad.Location = New System.Drawing.Point(120, 9)
        Me.grpbxLoad.Name = "grpbxLoad"
        Me.grpbxLoad.Size = New System.Drawing.Size(359, 655)
        Me.grpbxLoad.TabIndex = 4
        Me.grpbxLoad.Text = "garlaVo Application Launcher"
        Me.grpbxLoad.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'UltraLabel5
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.TextHAlignAsString = "Left"
        Me.UltraLabel5.Appearance = Appearance6
        Me.UltraLabel5.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(26, 240)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(293, 82)
        Me.UltraLabel5.TabIndex = 24
        Me.UltraLabel5.Text = "Please select a category on the left to get started."
        '
        'UltraLabel4
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Appearance10.TextHAlignAsString = "Center"
        Me.UltraLabel4.Appearance = Appearance10
        Me.UltraLabel4.Font = New System.Drawing.Font("Rockwell", 18.0!, System.Drawing.FontStyle.Bold)
        Me.UltraLabel4.Location = New System.Drawing.Point(132, 54)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(155, 39)
        Me.UltraLabel4.TabIndex = 23
        Me.UltraLabel4.Text = "N.E.T."
        '
        'UltraPictureBox3
        '
        Me.UltraPictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.UltraPictureBox3.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox3.Image = CType(resources.GetObject("UltraPictureBox3.Image"), Object)
        Me.UltraPictureBox3.ImageTransparentColor = System.Drawing.Color.White
        Me.UltraPictureBox3.Location = New System.Drawing.Point(23, 28)
        Me.UltraPictureBox3.Name = "UltraPictureBox3"
        Me.UltraPictureBox3.Size = New System.Drawing.Size(116, 109)
        Me.UltraPictureBox3.TabIndex = 22
        UltraToolTipInfo1.ToolTipText = "http://www.garlaVo.example"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraPictureBox3, UltraToolTipInfo1)
        '
        'UltraLabel1
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.TextHAlignAsString = "Center"
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.Font = New System.Drawing.Font("Rockwell", 9.75!)
        Me.UltraLabel1.Location = New System.Drawing.Point(132, 99)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(155, 16)
        Me.UltraLabel1.TabIndex = 17
        Me.UltraLabel1.Text = "www.garlavo.example"
        '
        'UltraLabel2
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.TextHAlignAsString = "Left"
        Me.UltraLabel2.Appearance = Appearance3
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(26, 572)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(316, 77)
        Me.UltraLabel2.TabIndex = 16
        Me.UltraLabel2.Text = "By using this software, you agree to all of the terms and conditions in the Softw" & _
            "are License Agreement (SLA).  Copyright (c) 2008 DorroTo, Inc. dba garlaVo.  A" & _
            "ll Rights Reserved. "
        '
        'UltraLabel3
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.TextHAlignAsString = "Left"
        Me.UltraLabel3.Appearance = Appearance4
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(26, 152)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(293, 82)
        Me.UltraLabel3.TabIndex = 15
        Me.UltraLabel3.Text = resources.GetString("UltraLabel3.Text")
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanel1.Controls.Add(Me.UltraPictureBox1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(118, 308)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(97, 129)
        Me.FlowLayoutPanel1.TabIndex = 0
        Me.FlowLayoutPanel1.Visible = False
        '
        'UltraPictureBox1
        '
        Me.UltraPictureBox1.BorderShadowColor = System.Drawing.Color.Empty
        Me.UltraPictureBox1.Image = CType(resources.GetObject("UltraPictureBox1.Image"), Object)
        Me.UltraPictureBox1.ImageTransparentColor = System.Drawing.Color.White
        Me.UltraPictureBox1.Location = New System.Drawing.Point(3, 3)
        Me.UltraPictureBox1.Name = "UltraPictureBox1"
        Me.UltraPictureBox1.Size = New System.Drawing.Size(90, 93)
        Me.UltraPictureBox1.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(3, 99)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 30)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Exit"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'grpbxCategory
        '
        Me.grpbxCategory.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grpbxCategory.CaptionAlignment = Infragistics.Win.Misc.GroupBoxCaptionAlignment.Far
        Me.grpbxCategory.Controls.Add(Me.flpCategory)
        Me.grpbxCategory.Location = New System.Drawing.Point(5, 8)
        Me.grpbxCategory.Name = "grpbxCategory"
        Me.grpbxCategory.Size = New System.Drawing.Size(109, 656)
        Me.grpbxCategory.TabIndex = 0
        Me.grpbxCategory.Text = "Category"
        Me.grpbxCategory.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'flpCategory
        '
        Me.flpCategory.BackColor = System.Drawing.Color.Transparent
        Me.flpCategory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpCategory.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.flpCategory.Location = New System.Drawing.Point(3, 16)
        Me.flpCategory.Name = "flpCategory"
        Me.flpCategory.Size = New System.Drawing.Size(103, 637)
        Me.flpCategory.TabIndex = 0
        '
        'grpbxSecurity
        '
        Me.grpbxSecurity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grpbxSecurity.Controls.Add(Me.flpSecurityTools)
        Me.grpbxSecurity.Location = New System.Drawing.Point(120, 8)
        Me.grpbxSecurity.Name = "grpbxSecurity"
        Me.grpbxSecurity.Size = New System.Drawing.Size(359, 656)
        Me.grpbxSecurity.TabIndex = 2
        Me.grpbxSecurity.Text = "Security Tools"
        Me.grpbxSecurity.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'flpSecurityTools
        '
        Me.flpSecurityTools.BackColor = System.Drawing.Color.Transparent
        Me.flpSecurityTools.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpSecurityTools.Location = New System.Drawing.Point(3, 16)
        Me.flpSecurityTools.Name = "flpSecurityTools"
        Me.flpSecurityTools.Size = New System.Drawing.Size(353, 637)
        Me.flpSecurityTools.TabIndex = 0
        '
        'grpbxSettings
        '
        Me.grpbxSettings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.grpbxSettings.Appearance = Appearance1
        Me.grpbxSettings.Controls.Add(Me.flpSettings)
        Me.grpbxSettings.Location = New System.Drawing.Point(120, 8)
        Me.grpbxSettings.Name = "grpbxSettings"
        Me.grpbxSettings.Size = New System.Drawing.Size(359, 656)
        Me.grpbxSettings.TabIndex = 2
        Me.grpbxSettings.Text = "Settings"
        Me.grpbxSettings.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'flpSettings
        '
        Me.flpSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpSettings.Location = New System.Drawing.Point(3, 16)
        Me.flpSettings.Name = "flpSettings"
        Me.flpSettings.Size = New System.Drawing.Size(353, 637)
        Me.flpSettings.TabIndex = 0
        '
        'grpbxManaging
        '
        Me.grpbxManaging.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grpbxManaging.Controls.Add(Me.flpManaging)
        Me.grpbxManaging.Location = New System.Drawing.Point(120, 8)
        Me.grpbxManaging.Name = "grpbxManaging"
        Me.grpbxManaging.Size = New System.Drawing.Size(359, 656)
        Me.grpbxManaging.TabIndex = 2
        Me.grpbxManaging.Text = "Managing"
        Me.grpbxManaging.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'flpManaging
        '
        Me.flpManaging.BackColor = System.Drawing.Color.Transparent
        Me.flpManaging.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpManaging.Location = New System.Drawing.Point(3, 16)
        Me.flpManaging.Name = "flpManaging"
        Me.flpManaging.Size = New System.Drawing.Size(353, 637)
        Me.flpManaging.TabIndex = 0
        '
        'grpbxmonitoring
        '
        Me.grpbxmonitoring.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grpbxmonitoring.Controls.Add(Me.flpMonitoring)
        Me.grpbxmonitoring.Location = New System.Drawing.Point(120, 8)
        Me.grpbxmonitoring.Name = "grpbxmonitoring"
        Me.grpbxmonitoring.Size = New System.Drawing.Size(359, 656)
        Me.grpbxmonitoring.TabIndex = 2
        Me.grpbxmonitoring.Text = "Monitoring"
        Me.grpbxmonitoring.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'flpMonitoring
        '
        Me.flpMonitoring.BackColor = System.Drawing.Color.Transparent
        Me.flpMonitoring.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpMonitoring.Location = New System.Drawing.Point(3, 16)
        Me.flpMonitoring.Name = "flpMonitoring"
        Me.flpMonitoring.Size = New System.Drawing.Size(353, 637)
        Me.flpMonitoring.TabIndex = 0
        '
        'grpbxNetworkDiscovery
        '
        Me.grpbxNetworkDiscovery.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grpbxNetworkDiscovery.Controls.Add(Me.flpNetworkDiscov)
        Me.grpbxNetworkDiscovery.Location = New System.Drawing.Point(120, 8)
        Me.grpbxNetworkDiscovery.Name = "grpbxNetworkDiscovery"
        Me.grpbxNetworkDiscovery.Size = New System.Drawing.Size(359, 656)
        Me.grpbxNetworkDiscovery.TabIndex = 2
        Me.grpbxNetworkDiscovery.Text = "Network Discovery Tools"
        Me.grpbxNetworkDiscovery.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'flpNetworkDiscov
        '
        Me.flpNetworkDiscov.BackColor = System.Drawing.Color.Transparent
        Me.flpNetworkDiscov.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpNetworkDiscov.Location = New System.Drawing.Point(3, 16)
        Me.flpNetworkDiscov.Name = "flpNetworkDiscov"
        Me.flpNetworkDiscov.Size = New System.Drawing.Size(353, 637)
        Me.flpNetworkDiscov.TabIndex = 0
        '
        'grpbxHostInfo
        '
        Me.grpbxHostInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grpbxHostInfo.Controls.Add(Me.flpHostInfo)
        Me.grpbxHostInfo.Location = New System.Drawing.Point(120, 8)
        Me.grpbxHostInfo.Name = "grpbxHostInfo"
        Me.grpbxHostInfo.Size = New System.Drawing.Size(359, 656)
        Me.grpbxHostInfo.TabIndex = 2
        Me.grpbxHostInfo.Text = "Host Information"
        Me.grpbxHostInfo.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'flpHostInfo
        '
        Me.flpHostInfo.BackColor = System.Drawing.Color.Transparent
        Me.flpHostInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpHostInfo.Location = New System.Drawing.Point(3, 16)
        Me.flpHostInfo.Name = "flpHostInfo"
        Me.flpHostInfo.Size = New System.Drawing.Size(353, 637)
        Me.flpHostInfo.TabIndex = 0
        '
        'grpbxSNMP
        '
        Me.grpbxSNMP.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grpbxSNMP.Controls.Add(Me.flpSNMPTools)
        Me.grpbxSNMP.Location = New System.Drawing.Point(120, 8)
        Me.grpbxSNMP.Name = "grpbxSNMP"
        Me.grpbxSNMP.Size = New System.Drawing.Size(359, 656)
        Me.grpbxSNMP.TabIndex = 2
        Me.grpbxSNMP.Text = "SNMP Tools"
        Me.grpbxSNMP.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'flpSNMPTools
        '
        Me.flpSNMPTools.BackColor = System.Drawing.Color.Transparent
        Me.flpSNMPTools.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpSNMPTools.Location = New System.Drawing.Point(3, 16)
        Me.flpSNMPTools.Name = "flpSNMPTools"
        Me.flpSNMPTools.Size = New System.Drawing.Size(353, 637)
        Me.flpSNMPTools.TabIndex = 0
        '
        'grpbxTesting
        '
        Me.grpbxTesting.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grpbxTesting.Controls.Add(Me.flpTesting)
        Me.grpbxTesting.Location = New System.Drawing.Point(120, 8)
        Me.grpbxTesting.Name = "grpbxTesting"
        Me.grpbxTesting.Size = New System.Drawing.Size(359, 656)
        Me.grpbxTesting.TabIndex = 2
        Me.grpbxTesting.Text = "Testing"
        Me.grpbxTesting.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'flpTesting
        '
        Me.flpTesting.BackColor = System.Drawing.Color.Transparent
        Me.flpTesting.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpTesting.Location = New System.Drawing.Point(3, 16)
        Me.flpTesting.Name = "flpTesting"
        Me.flpTesting.Size = New System.Drawing.Size(353, 637)
        Me.flpTesting.TabIndex = 0
        '
        'grpbxIPtools
        '
        Me.grpbxIPtools.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grpbxIPtools.Controls.Add(Me.flpIPTools)
        Me.grpbxIPtools.Location = New System.Drawing.Point(120, 8)
        Me.grpbxIPtools.Name = "grpbxIPtools"
        Me.grpbxIPtools.Size = New System.Drawing.Size(359, 656)
        Me.grpbxIPtools.TabIndex = 2
        Me.grpbxIPtools.Text = "IP Tools"
        Me.grpbxIPtools.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'flpIPTools
        '
        Me.flpIPTools.BackColor = System.Drawing.Color.Transparent
        Me.flpIPTools.Dock = System.Windows.Forms.DockStyle.Fill
        Me.flpIPTools.Location = New System.Drawing.Point(3, 16)
        Me.flpIPTools.Name = "flpIPTools"
        Me.flpIPTools.Size = New System.Drawing.Size(353, 637)
        Me.flpIPTools.TabIndex = 0
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.AutoPopDelay = 2000
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.BalloonTip
        '
        '_Form1_Toolbars_Dock_Area_Left
        '
        Me._Form1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Form1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 22)
        Me._Form1_Toolbars_Dock_Area_Left.Name = "_Form1_Toolbars_Dock_Area_Left"
        Me._Form1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 672)
        Me._Form1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.LockToolbars = True
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.WindowsXP
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool4, PopupMenuTool6})
        UltraToolbar1.Text = "Toolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        PopupMenuTool5.SharedProps.Caption = "&File"
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6})
        ButtonTool7.SharedProps.Caption = "E&xit"
        PopupMenuTool8.SharedProps.Caption = "&Help"
        PopupMenuTool8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool8, ButtonTool9})
        ButtonTool10.SharedProps.Caption = "&About"
        ButtonTool5.SharedProps.Caption = "&Contents"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool5, ButtonTool7, PopupMenuTool8, ButtonTool10, ButtonTool5})
        '
        '_Form1_Toolbars_Dock_Area_Right
        '
        Me._Form1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Form1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(488, 22)
        Me._Form1_Toolbars_Dock_Area_Right.Name = "_Form1_Toolbars_Dock_Area_Right"
        Me._Form1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 672)
        Me._Form1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Form1_Toolbars_Dock_Area_Top
        '
        Me._Form1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Form1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Form1_Toolbars_Dock_Area_Top.Name = "_Form1_Toolbars_Dock_Area_Top"
        Me._Form1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(488, 22)
        Me._Form1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Form1_Toolbars_Dock_Area_Bottom
        '
        Me._Form1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Form1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 694)
        Me._Form1_Toolbars_Dock_Area_Bottom.Name = "_Form1_Toolbars_Dock_Area_Bottom"
        Me._Form1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(488, 0)
        Me._Form1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Mainform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(488, 694)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Mainform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GARLAVO Application Launcher"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.grpbxLoad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpbxLoad.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        CType(Me.grpbxCategory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpbxCategory.ResumeLayout(False)
        CType(Me.grpbxSecurity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpbxSecurity.ResumeLayout(False)
        CType(Me.grpbxSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpbxSettings.ResumeLayout(False)
        CType(Me.grpbxManaging, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpbxManaging.ResumeLayout(False)
        CType(Me.grpbxmonitoring, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpbxmonitoring.ResumeLayout(False)
        CType(Me.grpbxNetworkDiscovery, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpbxNetworkDiscovery.ResumeLayout(False)
        CType(Me.grpbxHostInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpbxHostInfo.ResumeLayout(False)
        CType(Me.grpbxSNMP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpbxSNMP.ResumeLayout(False)
        CType(Me.grpbxTesting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpbxTesting.ResumeLayout(False)
        CType(Me.grpbxIPtools, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpbxIPtools.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents grpbxCategory As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents grpbxmonitoring As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents grpbxTesting As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents grpbxIPtools As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents grpbxHostInfo As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents grpbxSecurity As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents grpbxSNMP As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents grpbxNetworkDiscovery As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents grpbxSettings As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents grpbxLoad As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents _Form1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Form1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraPictureBox3 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents flpHostInfo As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents grpbxManaging As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents flpNetworkDiscov As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents flpSNMPTools As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents flpTesting As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents flpIPTools As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents flpSecurityTools As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents flpSettings As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents flpManaging As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents flpMonitoring As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents flpCategory As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel

End Class
