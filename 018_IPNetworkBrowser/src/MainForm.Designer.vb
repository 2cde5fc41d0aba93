<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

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
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TabAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TabAppearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TabAppearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim FileMenu As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim HelpMenu As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim File As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim LogFile As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Log Window")
        Dim Settings As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Settings")
        Dim [Exit] As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim Help As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim mnuhelpAbout As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
        Dim Contents As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Contents")
        Dim Submit_Feedback As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Submit Feedback")
        Dim mnuHelpExit As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim mnuhelpAbout2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
        Dim ContextSNMP As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Settings")
        Dim ContextHelp As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Contents")
        Dim ContextLogWindow As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Log Window")
        Dim lstview As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("lstview")
        Dim ctxCopy As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim lvctxCopy As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Copy")
        Dim mnuContextSubmitFeedback As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Submit Feedback")
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Dim TitleAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SingleDev_Tab As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Sub_Tab As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim RangeTab As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton
        Me.chk1 = New System.Windows.Forms.CheckBox
        Me.btnScanDevice = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.cmbSingIPAdd = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtsubnetmask = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.txtsubnetadd = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.UltraButton2 = New Infragistics.Win.Misc.UltraButton
        Me.chk2 = New System.Windows.Forms.CheckBox
        Me.btnScanSubnet = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.cmbSubnetMask = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.cmbSubnetAdd = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtendipad = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.txtbeginipad = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.UltraButton3 = New Infragistics.Win.Misc.UltraButton
        Me.chk3 = New System.Windows.Forms.CheckBox
        Me.btnScanRange = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.cmbEndIPAdd = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.cmbBeginIPAdd = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me._Form1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.trvMain = New Infragistics.Win.UltraWinTree.UltraTree
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me._Form1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Form1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtLog = New System.Windows.Forms.TextBox
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Ipinfo1 = New nsoftware.IPWorks.Ipinfo(Me.components)
        Me.UltraMaskedEdit1 = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.UltraMaskedEdit2 = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.UltraButton4 = New Infragistics.Win.Misc.UltraButton
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.UltraButton5 = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraComboEditor1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraComboEditor2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.cmbSingIPAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.cmbSubnetMask, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbSubnetAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.cmbEndIPAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbBeginIPAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trvMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraComboEditor2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraButton1)
        Me.UltraTabPageControl1.Controls.Add(Me.chk1)
        Me.UltraTabPageControl1.Controls.Add(Me.btnScanDevice)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl1.Controls.Add(Me.cmbSingIPAdd)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(883, 106)
        '
        'UltraButton1
        '
        Me.UltraButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.UltraButton1.Location = New System.Drawing.Point(822, 3)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(58, 22)
        Me.UltraButton1.TabIndex = 5
        Me.UltraButton1.Text = "Manage"
        '
        'chk1
        '
        Me.chk1.AutoSize = True
        Me.chk1.Location = New System.Drawing.Point(737, 8)
        Me.chk1.Name = "chk1"
        Me.chk1.Size = New System.Drawing.Size(79, 17)
        Me.chk1.TabIndex = 3
        Me.chk1.Text = "Use SNMP"
        Me.chk1.UseVisualStyleBackColor = True
        '
        'btnScanDevice
        '
        Me.btnScanDevice.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.btnScanDevice.Location = New System.Drawing.Point(627, 51)
        Me.btnScanDevice.Name = "btnScanDevice"
        Me.btnScanDevice.Size = New System.Drawing.Size(137, 33)
        Me.btnScanDevice.TabIndex = 1
        Me.btnScanDevice.Text = "Scan Device"
        '
        'UltraLabel1
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance3
        Me.UltraLabel1.Location = New System.Drawing.Point(178, 30)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(278, 15)
        Me.UltraLabel1.TabIndex = 2
        Me.UltraLabel1.Text = "Hostname or IP Address (IPv6 or IPv4):"
        '
        'cmbSingIPAdd
        '
        Me.cmbSingIPAdd.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cmbSingIPAdd.Location = New System.Drawing.Point(225, 51)
        Me.cmbSingIPAdd.Name = "cmbSingIPAdd"
        Me.cmbSingIPAdd.Size = New System.Drawing.Size(375, 21)
        Me.cmbSingIPAdd.TabIndex = 0
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.txtsubnetmask)
        Me.UltraTabPageControl2.Controls.Add(Me.txtsubnetadd)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraButton2)
        Me.UltraTabPageControl2.Controls.Add(Me.chk2)
        Me.UltraTabPageControl2.Controls.Add(Me.btnScanSubnet)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl2.Controls.Add(Me.cmbSubnetMask)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl2.Controls.Add(Me.cmbSubnetAdd)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 22)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(883, 106)
        '
        'txtsubnetmask
        '
        TabAppearance2.TextHAlignAsString = "Center"
        Me.txtsubnetmask.Appearance = TabAppearance2
        Me.txtsubnetmask.Location = New System.Drawing.Point(451, 34)
        Me.txtsubnetmask.Name = "txtsubnetmask"
        Me.txtsubnetmask.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtsubnetmask.Size = New System.Drawing.Size(360, 20)
        Me.txtsubnetmask.TabIndex = 10
        '
        'txtsubnetadd
        '
        Appearance6.TextHAlignAsString = "Center"
        Me.txtsubnetadd.Appearance = Appearance6
        Me.txtsubnetadd.Location = New System.Drawing.Point(45, 34)
        Me.txtsubnetadd.Name = "txtsubnetadd"
        Me.txtsubnetadd.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtsubnetadd.Size = New System.Drawing.Size(361, 20)
        Me.txtsubnetadd.TabIndex = 9
        '
        'UltraButton2
        '
        Me.UltraButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.UltraButton2.Location = New System.Drawing.Point(822, 3)
        Me.UltraButton2.Name = "UltraButton2"
        Me.UltraButton2.Size = New System.Drawing.Size(58, 22)
        Me.UltraButton2.TabIndex = 6
        Me.UltraButton2.Text = "Manage"
        '
        'chk2
        '
        Me.chk2.AutoSize = True
        Me.chk2.Location = New System.Drawing.Point(737, 7)
        Me.chk2.Name = "chk2"
        Me.chk2.Size = New System.Drawing.Size(79, 17)
        Me.chk2.TabIndex = 5
        Me.chk2.Text = "Use SNMP"
        Me.chk2.UseVisualStyleBackColor = True
        '
        'btnScanSubnet
        '
        Me.btnScanSubnet.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.btnScanSubnet.Location = New System.Drawing.Point(738, 70)
        Me.btnScanSubnet.Name = "btnScanSubnet"
        Me.btnScanSubnet.Size = New System.Drawing.Size(137, 33)
        Me.btnScanSubnet.TabIndex = 2
        Me.btnScanSubnet.Text = "Scan Subnet"
        '
        'UltraLabel4
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Appearance = Appearance4
        Me.UltraLabel4.Location = New System.Drawing.Point(451, 12)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(125, 15)
        Me.UltraLabel4.TabIndex = 4
        Me.UltraLabel4.Text = "Subnet Mask"
        '
        'cmbSubnetMask
        '
        Me.cmbSubnetMask.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cmbSubnetMask.Location = New System.Drawing.Point(451, 33)
        Me.cmbSubnetMask.Name = "cmbSubnetMask"
        Me.cmbSubnetMask.Size = New System.Drawing.Size(376, 21)
        Me.cmbSubnetMask.TabIndex = 1
        '
        'UltraLabel2
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel2.Appearance = Appearance5
        Me.UltraLabel2.Location = New System.Drawing.Point(28, 12)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(125, 15)
        Me.UltraLabel2.TabIndex = 3
        Me.UltraLabel2.Text = "IPv4 Subnet Address:"
        '
        'cmbSubnetAdd
        '
        Me.cmbSubnetAdd.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cmbSubnetAdd.Location = New System.Drawing.Point(45, 33)
        Me.cmbSubnetAdd.Name = "cmbSubnetAdd"
        Me.cmbSubnetAdd.Size = New System.Drawing.Size(375, 21)
        Me.cmbSubnetAdd.TabIndex = 0
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.txtendipad)
        Me.UltraTabPageControl3.Controls.Add(Me.txtbeginipad)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraButton3)
        Me.UltraTabPageControl3.Controls.Add(Me.chk3)
        Me.UltraTabPageControl3.Controls.Add(Me.btnScanRange)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl3.Controls.Add(Me.cmbEndIPAdd)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl3.Controls.Add(Me.cmbBeginIPAdd)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(883, 106)
        '
        'txtendipad
        '
        TabAppearance4.TextHAlignAsString = "Center"
        Me.txtendipad.Appearance = TabAppearance4
        Me.txtendipad.Location = New System.Drawing.Point(446, 32)
        Me.txtendipad.Name = "txtendipad"
        Me.txtendipad.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtendipad.Size = New System.Drawing.Size(361, 20)
        Me.txtendipad.TabIndex = 8
        '
        'txtbeginipad
        '
        TabAppearance3.TextHAlignAsString = "Center"
        Me.txtbeginipad.Appearance = TabAppearance3
        Me.txtbeginipad.Location = New System.Drawing.Point(40, 32)
        Me.txtbeginipad.Name = "txtbeginipad"
        Me.txtbeginipad.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtbeginipad.Size = New System.Drawing.Size(361, 20)
        Me.txtbeginipad.TabIndex = 7
        '
        'UltraButton3
        '
        Me.UltraButton3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.UltraButton3.Location = New System.Drawing.Point(822, 3)
        Me.UltraButton3.Name = "UltraButton3"
        Me.UltraButton3.Size = New System.Drawing.Size(58, 22)
        Me.UltraButton3.TabIndex = 6
        Me.UltraButton3.Text = "Manage"
        '
        'chk3
        '
        Me.chk3.AutoSize = True
        Me.chk3.Location = New System.Drawing.Point(737, 7)
        Me.chk3.Name = "chk3"
        Me.chk3.Size = New System.Drawing.Size(79, 17)
        Me.chk3.TabIndex = 5
        Me.chk3.Text = "Use SNMP"
        Me.chk3.UseVisualStyleBackColor = True
        '
        'btnScanRange
        '
        Me.btnScanRange.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.btnScanRange.Location = New System.Drawing.Point(738, 70)
        Me.btnScanRange.Name = "btnScanRange"
        Me.btnScanRange.Size = New System.Drawing.Size(137, 33)
        Me.btnScanRange.TabIndex = 2
        Me.btnScanRange.Text = "Scan Range"
        '
        'UltraLabel5
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel5.Appearance = Appearance2
        Me.UltraLabel5.Location = New System.Drawing.Point(429, 11)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(125, 15)
        Me.UltraLabel5.TabIndex = 4
        Me.UltraLabel5.Text = "Ending IPv4 Address:"
        '
        'cmbEndIPAdd
        '
        Me.cmbEndIPAdd.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cmbEndIPAdd.Location = New System.Drawing.Point(446, 32)
        Me.cmbEndIPAdd.Name = "cmbEndIPAdd"
        Me.cmbEndIPAdd.Size = New System.Drawing.Size(375, 21)
        Me.cmbEndIPAdd.TabIndex = 1
        '
        'UltraLabel3
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel3.Appearance = Appearance1
        Me.UltraLabel3.Location = New System.Drawing.Point(23, 11)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(125, 15)
        Me.UltraLabel3.TabIndex = 3
        Me.UltraLabel3.Text = "Beginning IPv4 Address:"
        '
        'cmbBeginIPAdd
        '
        Me.cmbBeginIPAdd.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cmbBeginIPAdd.Location = New System.Drawing.Point(40, 32)
        Me.cmbBeginIPAdd.Name = "cmbBeginIPAdd"
        Me.cmbBeginIPAdd.Size = New System.Drawing.Size(375, 21)
        Me.cmbBeginIPAdd.TabIndex = 0
        '
        '_Form1_Toolbars_Dock_Area_Left
        '
        Me._Form1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Form1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._Form1_Toolbars_Dock_Area_Left.Name = "_Form1_Toolbars_Dock_Area_Left"
        Me._Form1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 574)
        Me._Form1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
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
        UltraToolbar1.FloatingLocation = New System.Drawing.Point(269, 139)
        UltraToolbar1.FloatingSize = New System.Drawing.Size(170, 24)
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {FileMenu, HelpMenu})
        UltraToolbar1.Settings.BorderStyleDocked = Infragistics.Win.UIElementBorderStyle.Solid
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        File.SharedProps.Caption = "&File"
        File.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LogFile, Settings, [Exit]})
        Help.SharedProps.Caption = "&Help"
        Help.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {mnuhelpAbout, Contents, Submit_Feedback})
        mnuHelpExit.SharedProps.Caption = "E&xit"
        mnuhelpAbout2.SharedProps.Caption = "&About"
        ContextSNMP.SharedProps.Caption = "SNMP &Settings"
        ContextHelp.SharedProps.Caption = "&Contents"
        ContextLogWindow.SharedProps.Caption = "&Log Window"
        lstview.SharedProps.Caption = "lstview"
        lstview.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ctxCopy})
        lvctxCopy.SharedProps.Caption = "Copy"
        mnuContextSubmitFeedback.SharedProps.Caption = "Submit Feedback"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {File, Help, mnuHelpExit, mnuhelpAbout2, ContextSNMP, ContextHelp, ContextLogWindow, lstview, lvctxCopy, mnuContextSubmitFeedback})
        '
        'trvMain
        '
        Me.trvMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.trvMain, "lstview")
        Me.trvMain.ImageList = Me.ImageList1
        Me.trvMain.ImageTransparentColor = System.Drawing.Color.White
        Me.trvMain.Location = New System.Drawing.Point(3, 134)
        Me.trvMain.Name = "trvMain"
        Me.trvMain.NodeConnectorColor = System.Drawing.SystemColors.ControlText
        Me.trvMain.NodeConnectorStyle = Infragistics.Win.UltraWinTree.NodeConnectorStyle.Dashed
        Override1.Sort = Infragistics.Win.UltraWinTree.SortType.Ascending
        Me.trvMain.Override = Override1
        Me.trvMain.Scrollable = Infragistics.Win.UltraWinTree.Scrollbar.ShowIfNeeded
        Me.trvMain.Size = New System.Drawing.Size(885, 374)
        Me.trvMain.TabIndex = 1
        Me.trvMain.Visible = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Folder sharing.png")
        Me.ImageList1.Images.SetKeyName(1, "Printer.png")
        Me.ImageList1.Images.SetKeyName(2, "Sharing.png")
        '
        '_Form1_Toolbars_Dock_Area_Right
        '
        Me._Form1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Form1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(891, 24)
        Me._Form1_Toolbars_Dock_Area_Right.Name = "_Form1_Toolbars_Dock_Area_Right"
        Me._Form1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 574)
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
        Me._Form1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(891, 24)
        Me._Form1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Form1_Toolbars_Dock_Area_Bottom
        '
        Me._Form1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Form1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Form1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Form1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Form1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 598)
        Me._Form1_Toolbars_Dock_Area_Bottom.Name = "_Form1_Toolbars_Dock_Area_Bottom"
        Me._Form1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(891, 0)
        Me._Form1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.txtLog)
        Me.UltraGroupBox1.Controls.Add(Me.trvMain)
        Me.UltraGroupBox1.Controls.Add(Me.UltraTabControl1)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 24)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(891, 574)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'txtLog
        '
        Me.txtLog.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtLog.Location = New System.Drawing.Point(3, 514)
        Me.txtLog.Multiline = True
        Me.txtLog.Name = "txtLog"
        Me.txtLog.ReadOnly = True
        Me.txtLog.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtLog.Size = New System.Drawing.Size(885, 57)
        Me.txtLog.TabIndex = 5
        '
        'UltraTabControl1
        '
        TitleAppearance.TextHAlignAsString = "Center"
        Me.UltraTabControl1.Appearance = TitleAppearance
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraTabControl1.Location = New System.Drawing.Point(3, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(885, 129)
        Me.UltraTabControl1.TabIndex = 0
        SingleDev_Tab.TabPage = Me.UltraTabPageControl1
        SingleDev_Tab.Text = "Scan One Device"
        Sub_Tab.TabPage = Me.UltraTabPageControl2
        Sub_Tab.Text = "Scan Subnet"
        RangeTab.TabPage = Me.UltraTabPageControl3
        RangeTab.Text = "Scan Range"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {SingleDev_Tab, Sub_Tab, RangeTab})
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(883, 106)
        '
        'Ipinfo1
        '
        Me.Ipinfo1.About = "IP*Works! V8 [Build 3203]"
        '
        'UltraMaskedEdit1
        '
        Me.UltraMaskedEdit1.Location = New System.Drawing.Point(446, 32)
        Me.UltraMaskedEdit1.Name = "UltraMaskedEdit1"
        Me.UltraMaskedEdit1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraMaskedEdit1.Size = New System.Drawing.Size(361, 20)
        Me.UltraMaskedEdit1.TabIndex = 8
        '
        'UltraMaskedEdit2
        '
        Me.UltraMaskedEdit2.Location = New System.Drawing.Point(40, 32)
        Me.UltraMaskedEdit2.Name = "UltraMaskedEdit2"
        Me.UltraMaskedEdit2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraMaskedEdit2.Size = New System.Drawing.Size(361, 20)
        Me.UltraMaskedEdit2.TabIndex = 7
        '
        'UltraButton4
        '
        Me.UltraButton4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.UltraButton4.Location = New System.Drawing.Point(822, 3)
        Me.UltraButton4.Name = "UltraButton4"
        Me.UltraButton4.Size = New System.Drawing.Size(58, 22)
        Me.UltraButton4.TabIndex = 6
        Me.UltraButton4.Text = "Manage"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(737, 7)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(79, 17)
        Me.CheckBox1.TabIndex = 5
        Me.CheckBox1.Text = "Use SNMP"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'UltraButton5
        '
        Me.UltraButton5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.UltraButton5.Location = New System.Drawing.Point(738, 70)
        Me.UltraButton5.Name = "UltraButton5"
        Me.UltraButton5.Size = New System.Drawing.Size(137, 33)
        Me.UltraButton5.TabIndex = 2
        Me.UltraButton5.Text = "Scan Range"
        '
        'UltraLabel6
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel6.Appearance = Appearance8
        Me.UltraLabel6.Location = New System.Drawing.Point(429, 11)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(125, 15)
        Me.UltraLabel6.TabIndex = 4
        Me.UltraLabel6.Text = "Ending IP Address:"
        '
        'UltraComboEditor1
        '
        Me.UltraComboEditor1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.UltraComboEditor1.Location = New System.Drawing.Point(446, 32)
        Me.UltraComboEditor1.Name = "UltraComboEditor1"
        Me.UltraComboEditor1.Size = New System.Drawing.Size(375, 21)
        Me.UltraComboEditor1.TabIndex = 1
        '
        'UltraLabel7
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel7.Appearance = Appearance7
        Me.UltraLabel7.Location = New System.Drawing.Point(23, 11)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(125, 15)
        Me.UltraLabel7.TabIndex = 3
        Me.UltraLabel7.Text = "Beginning IP Address:"
        '
        'UltraComboEditor2
        '
        Me.UltraComboEditor2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.UltraComboEditor2.Location = New System.Drawing.Point(40, 32)
        Me.UltraComboEditor2.Name = "UltraComboEditor2"
        Me.UltraComboEditor2.Size = New System.Drawing.Size(375, 21)
        Me.UltraComboEditor2.TabIndex = 0
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerSupportsCancellation = True
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(891, 598)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Form1_Toolbars_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(907, 634)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IP Network Browser"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.cmbSingIPAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.cmbSubnetMask, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbSubnetAdd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.cmbEndIPAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbBeginIPAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trvMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraComboEditor2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtLog As System.Windows.Forms.TextBox
    Friend WithEvents btnScanDevice As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnScanSubnet As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnScanRange As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton5 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Form1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Form1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Ipinfo1 As nsoftware.IPWorks.Ipinfo
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents UltraComboEditor1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraComboEditor2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraMaskedEdit1 As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents UltraMaskedEdit2 As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
End Class
