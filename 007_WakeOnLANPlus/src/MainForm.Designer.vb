Partial Class MainForm
     Inherits System.Windows.Forms.Form

     'NOTE: The following procedure is required by the Windows Form Designer
     'It can be modified using the Windows Form Designer.  
     'Do not modify it using the code editor.
     <System.Diagnostics.DebuggerStepThrough()> _
     Private Sub InitializeComponent()
          Me.components = New System.ComponentModel.Container
          Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Basic", -1)
          Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
          Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("IP_Address")
          Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MAC_Address")
          Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("DNS_Name")
          Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Subnet_Mask")
          Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WIN_Name")
          Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
          Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
          Me.Form1_Fill_Panel = New System.Windows.Forms.Panel
          Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
          Me.txtStatusBox = New System.Windows.Forms.TextBox
          Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox
          Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
          Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
          Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
          Me.TextFileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
          Me.HTMLFileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
          Me.ExcelCSVFileToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
          Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
          Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
          Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
          Me.SettingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
          Me.SubnetSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
          Me.DefaultSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
          Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
          Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
          Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
          Me.SubmitFeedbackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
          Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
          Me.btnShutdown = New Infragistics.Win.Misc.UltraButton
          Me.lblscanprog = New Infragistics.Win.Misc.UltraLabel
          Me.ScanProg = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
          Me.btnInvert = New Infragistics.Win.Misc.UltraButton
          Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
          Me.wake_prog = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
          Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton
          Me.btnSelectAll = New Infragistics.Win.Misc.UltraButton
          Me.btnDelete = New Infragistics.Win.Misc.UltraButton
          Me.btnWake = New Infragistics.Win.Misc.UltraButton
          Me.btnWakeAll = New Infragistics.Win.Misc.UltraButton
          Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
          Me.btnScanSubnet = New Infragistics.Win.Misc.UltraButton
          Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
          Me.BasicBindingSource = New System.Windows.Forms.BindingSource(Me.components)
          Me.NR4DataSet1 = New WakeOnLAN_Plus.NR4DataSet1
          Me.txtHostName = New Infragistics.Win.UltraWinEditors.UltraTextEditor
          Me.txtSubnet = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
          Me.lblSubnet = New Infragistics.Win.Misc.UltraLabel
          Me.btnAdd = New Infragistics.Win.Misc.UltraButton
          Me.btnGetInfo = New Infragistics.Win.Misc.UltraButton
          Me.btnReset = New Infragistics.Win.Misc.UltraButton
          Me.txtIPadd = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
          Me.txtMAC = New Infragistics.Win.UltraWinEditors.UltraTextEditor
          Me.lblMAC = New Infragistics.Win.Misc.UltraLabel
          Me.lblIP = New Infragistics.Win.Misc.UltraLabel
          Me.lblName = New Infragistics.Win.Misc.UltraLabel
          Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
          Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog
          Me.SaveFileDialog3 = New System.Windows.Forms.SaveFileDialog
          Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog
          Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
          Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
          Me.HTMLFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
          Me.ExcelCSVFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
          Me.TextFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
          Me.MicrosoftDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
          Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
          Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
          Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
          Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
          Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
          Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
          Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
          Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
          Me.SaveFileDialog4 = New System.Windows.Forms.SaveFileDialog
          Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
          Me.UltraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument(Me.components)
          Me.Ipinfo1 = New nsoftware.IPWorks.Ipinfo(Me.components)
          Me.BasicTableAdapter = New WakeOnLAN_Plus.NR4DataSet1TableAdapters.BasicTableAdapter
          Me.TableAdapterManager = New WakeOnLAN_Plus.NR4DataSet1TableAdapters.TableAdapterManager
          Me.Form1_Fill_Panel.SuspendLayout()
          CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
          Me.UltraGroupBox1.SuspendLayout()
          CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
          Me.UltraGroupBox5.SuspendLayout()
          Me.MenuStrip1.SuspendLayout()
          CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
          Me.UltraGroupBox3.SuspendLayout()
          CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
          Me.UltraGroupBox2.SuspendLayout()
          CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
          CType(Me.BasicBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
          CType(Me.NR4DataSet1, System.ComponentModel.ISupportInitialize).BeginInit()
          CType(Me.txtHostName, System.ComponentModel.ISupportInitialize).BeginInit()
          CType(Me.txtMAC, System.ComponentModel.ISupportInitialize).BeginInit()
          Me.SuspendLayout()
          '
          'Form1_Fill_Panel
          '
          Me.Form1_Fill_Panel.Controls.Add(Me.UltraGroupBox1)
          Me.Form1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
          Me.Form1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
          Me.Form1_Fill_Panel.Location = New System.Drawing.Point(0, 0)
          Me.Form1_Fill_Panel.Name = "Form1_Fill_Panel"
          Me.Form1_Fill_Panel.Size = New System.Drawing.Size(713, 618)
          Me.Form1_Fill_Panel.TabIndex = 0
          '
          'UltraGroupBox1
          '
          Me.UltraGroupBox1.Controls.Add(Me.txtStatusBox)
          Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox5)
          Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox3)
          Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox2)
          Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
          Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
          Me.UltraGroupBox1.Name = "UltraGroupBox1"
          Me.UltraGroupBox1.Size = New System.Drawing.Size(713, 618)
          Me.UltraGroupBox1.TabIndex = 0
          Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
          '
          'txtStatusBox
          '
          Me.txtStatusBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                      Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
          Me.txtStatusBox.BackColor = System.Drawing.SystemColors.ControlLight
          Me.txtStatusBox.Location = New System.Drawing.Point(5, 523)
          Me.txtStatusBox.Multiline = True
          Me.txtStatusBox.Name = "txtStatusBox"
          Me.txtStatusBox.ReadOnly = True
          Me.txtStatusBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
          Me.txtStatusBox.Size = New System.Drawing.Size(702, 89)
          Me.txtStatusBox.TabIndex = 11
          '
          'UltraGroupBox5
          '
          Me.UltraGroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                      Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
          Me.UltraGroupBox5.Controls.Add(Me.MenuStrip1)
          Me.UltraGroupBox5.Location = New System.Drawing.Point(2, 0)
          Me.UltraGroupBox5.Name = "UltraGroupBox5"
          Me.UltraGroupBox5.Size = New System.Drawing.Size(711, 25)
          Me.UltraGroupBox5.TabIndex = 10
          Me.UltraGroupBox5.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
          '
          'MenuStrip1
          '
          Me.MenuStrip1.BackColor = System.Drawing.Color.Transparent
          Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
          Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.SettingToolStripMenuItem, Me.HelpToolStripMenuItem})
          Me.MenuStrip1.Location = New System.Drawing.Point(3, 1)
          Me.MenuStrip1.Name = "MenuStrip1"
          Me.MenuStrip1.Size = New System.Drawing.Size(145, 24)
          Me.MenuStrip1.TabIndex = 10
          Me.MenuStrip1.Text = "MenuStrip1"
          '
          'FileToolStripMenuItem
          '
          Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportToolStripMenuItem, Me.PrintToolStripMenuItem, Me.PrintPreviewToolStripMenuItem, Me.ExitToolStripMenuItem})
          Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
          Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
          Me.FileToolStripMenuItem.Text = "&File"
          '
          'ExportToolStripMenuItem
          '
          Me.ExportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TextFileToolStripMenuItem1, Me.HTMLFileToolStripMenuItem1, Me.ExcelCSVFileToolStripMenuItem1})
          Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
          Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
          Me.ExportToolStripMenuItem.Text = "&Export"
          '
          'TextFileToolStripMenuItem1
          '
          Me.TextFileToolStripMenuItem1.Name = "TextFileToolStripMenuItem1"
          Me.TextFileToolStripMenuItem1.Size = New System.Drawing.Size(153, 22)
          Me.TextFileToolStripMenuItem1.Text = "Text File"
          '
          'HTMLFileToolStripMenuItem1
          '
          Me.HTMLFileToolStripMenuItem1.Name = "HTMLFileToolStripMenuItem1"
          Me.HTMLFileToolStripMenuItem1.Size = New System.Drawing.Size(153, 22)
          Me.HTMLFileToolStripMenuItem1.Text = "HTML File"
          '
          'ExcelCSVFileToolStripMenuItem1
          '
          Me.ExcelCSVFileToolStripMenuItem1.Name = "ExcelCSVFileToolStripMenuItem1"
          Me.ExcelCSVFileToolStripMenuItem1.Size = New System.Drawing.Size(153, 22)
          Me.ExcelCSVFileToolStripMenuItem1.Text = "Excel (CSV) File"
          '
          'PrintToolStripMenuItem
          '
          Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
          Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
          Me.PrintToolStripMenuItem.Text = "&Print"
          '
          'PrintPreviewToolStripMenuItem
          '
          Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
          Me.PrintPreviewToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
          Me.PrintPreviewToolStripMenuItem.Text = "Print Preview"
          '
          'ExitToolStripMenuItem
          '
          Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
          Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
          Me.ExitToolStripMenuItem.Text = "E&xit"
          '
          'SettingToolStripMenuItem
          '
          Me.SettingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SubnetSettingsToolStripMenuItem, Me.DefaultSettingsToolStripMenuItem})
          Me.SettingToolStripMenuItem.Name = "SettingToolStripMenuItem"
          Me.SettingToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
          Me.SettingToolStripMenuItem.Text = "&Setting"
          '
          'SubnetSettingsToolStripMenuItem
          '
          Me.SubnetSettingsToolStripMenuItem.Name = "SubnetSettingsToolStripMenuItem"
          Me.SubnetSettingsToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
          Me.SubnetSettingsToolStripMenuItem.Text = "Subnet Settings"
          '
          'DefaultSettingsToolStripMenuItem
          '
          Me.DefaultSettingsToolStripMenuItem.Name = "DefaultSettingsToolStripMenuItem"
          Me.DefaultSettingsToolStripMenuItem.Size = New System.Drawing.Size(156, 22)
          Me.DefaultSettingsToolStripMenuItem.Text = "Reset Defaults"
          '
          'HelpToolStripMenuItem
          '
          Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.ContentsToolStripMenuItem, Me.SubmitFeedbackToolStripMenuItem})
          Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
          Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
          Me.HelpToolStripMenuItem.Text = "&Help"
          '
          'AboutToolStripMenuItem
          '
          Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
          Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
          Me.AboutToolStripMenuItem.Text = "&About"
          '
          'ContentsToolStripMenuItem
          '
          Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
          Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
          Me.ContentsToolStripMenuItem.Text = "Contents"
          '
          'SubmitFeedbackToolStripMenuItem
          '
          Me.SubmitFeedbackToolStripMenuItem.Name = "SubmitFeedbackToolStripMenuItem"
          Me.SubmitFeedbackToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
          Me.SubmitFeedbackToolStripMenuItem.Text = "Submit Feedback"
          '
          'UltraGroupBox3
          '
          Me.UltraGroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                      Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
          Me.UltraGroupBox3.Controls.Add(Me.btnShutdown)
          Me.UltraGroupBox3.Controls.Add(Me.lblscanprog)
          Me.UltraGroupBox3.Controls.Add(Me.ScanProg)
          Me.UltraGroupBox3.Controls.Add(Me.btnInvert)
          Me.UltraGroupBox3.Controls.Add(Me.UltraLabel1)
          Me.UltraGroupBox3.Controls.Add(Me.wake_prog)
          Me.UltraGroupBox3.Controls.Add(Me.UltraButton1)
          Me.UltraGroupBox3.Controls.Add(Me.btnSelectAll)
          Me.UltraGroupBox3.Controls.Add(Me.btnDelete)
          Me.UltraGroupBox3.Controls.Add(Me.btnWake)
          Me.UltraGroupBox3.Controls.Add(Me.btnWakeAll)
          Me.UltraGroupBox3.Location = New System.Drawing.Point(2, 459)
          Me.UltraGroupBox3.Name = "UltraGroupBox3"
          Me.UltraGroupBox3.Size = New System.Drawing.Size(706, 64)
          Me.UltraGroupBox3.TabIndex = 6
          Me.UltraGroupBox3.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
          '
          'btnShutdown
          '
          Me.btnShutdown.Location = New System.Drawing.Point(297, 22)
          Me.btnShutdown.Name = "btnShutdown"
          Me.btnShutdown.Size = New System.Drawing.Size(107, 23)
          Me.btnShutdown.TabIndex = 16
          Me.btnShutdown.Text = "Remote Shutdown"
          '
          'lblscanprog
          '
          Me.lblscanprog.Anchor = System.Windows.Forms.AnchorStyles.Left
          Appearance18.BackColor = System.Drawing.Color.Transparent
          Me.lblscanprog.Appearance = Appearance18
          Me.lblscanprog.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
          Me.lblscanprog.Location = New System.Drawing.Point(444, 41)
          Me.lblscanprog.Name = "lblscanprog"
          Me.lblscanprog.Size = New System.Drawing.Size(72, 17)
          Me.lblscanprog.TabIndex = 15
          Me.lblscanprog.Text = "Scan Progress:"
          '
          'ScanProg
          '
          Me.ScanProg.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
          Me.ScanProg.Location = New System.Drawing.Point(522, 39)
          Me.ScanProg.Name = "ScanProg"
          Me.ScanProg.PercentFormat = ""
          Me.ScanProg.Size = New System.Drawing.Size(175, 18)
          Me.ScanProg.Style = Infragistics.Win.UltraWinProgressBar.ProgressBarStyle.ContinuousFastForward
          Me.ScanProg.TabIndex = 14
          Me.ScanProg.Text = "[Value]"
          Me.ScanProg.TextVisible = False
          '
          'btnInvert
          '
          Me.btnInvert.Anchor = System.Windows.Forms.AnchorStyles.Left
          Me.btnInvert.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaToolbarButton
          Me.btnInvert.Location = New System.Drawing.Point(190, 11)
          Me.btnInvert.Name = "btnInvert"
          Me.btnInvert.Size = New System.Drawing.Size(101, 23)
          Me.btnInvert.TabIndex = 13
          Me.btnInvert.Text = "Invert Checks"
          '
          'UltraLabel1
          '
          Me.UltraLabel1.Anchor = System.Windows.Forms.AnchorStyles.Left
          Appearance12.BackColor = System.Drawing.Color.Transparent
          Me.UltraLabel1.Appearance = Appearance12
          Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!)
          Me.UltraLabel1.Location = New System.Drawing.Point(444, 12)
          Me.UltraLabel1.Name = "UltraLabel1"
          Me.UltraLabel1.Size = New System.Drawing.Size(72, 17)
          Me.UltraLabel1.TabIndex = 12
          Me.UltraLabel1.Text = "Wake Progress:"
          '
          'wake_prog
          '
          Me.wake_prog.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
          Me.wake_prog.Location = New System.Drawing.Point(522, 10)
          Me.wake_prog.Name = "wake_prog"
          Me.wake_prog.Size = New System.Drawing.Size(175, 18)
          Me.wake_prog.TabIndex = 11
          Me.wake_prog.Text = "[Formatted]"
          '
          'UltraButton1
          '
          Me.UltraButton1.Anchor = System.Windows.Forms.AnchorStyles.Left
          Me.UltraButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaToolbarButton
          Me.UltraButton1.Location = New System.Drawing.Point(8, 35)
          Me.UltraButton1.Name = "UltraButton1"
          Me.UltraButton1.Size = New System.Drawing.Size(85, 23)
          Me.UltraButton1.TabIndex = 10
          Me.UltraButton1.Text = "Un-Select All"
          '
          'btnSelectAll
          '
          Me.btnSelectAll.Anchor = System.Windows.Forms.AnchorStyles.Left
          Me.btnSelectAll.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaToolbarButton
          Me.btnSelectAll.Location = New System.Drawing.Point(8, 10)
          Me.btnSelectAll.Name = "btnSelectAll"
          Me.btnSelectAll.Size = New System.Drawing.Size(85, 23)
          Me.btnSelectAll.TabIndex = 9
          Me.btnSelectAll.Text = "Select All"
          '
          'btnDelete
          '
          Me.btnDelete.Anchor = System.Windows.Forms.AnchorStyles.Left
          Me.btnDelete.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaToolbarButton
          Me.btnDelete.Location = New System.Drawing.Point(190, 35)
          Me.btnDelete.Name = "btnDelete"
          Me.btnDelete.Size = New System.Drawing.Size(101, 23)
          Me.btnDelete.TabIndex = 7
          Me.btnDelete.Text = "&Delete Selected"
          '
          'btnWake
          '
          Me.btnWake.Anchor = System.Windows.Forms.AnchorStyles.Left
          Me.btnWake.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaToolbarButton
          Me.btnWake.Location = New System.Drawing.Point(99, 11)
          Me.btnWake.Name = "btnWake"
          Me.btnWake.Size = New System.Drawing.Size(85, 23)
          Me.btnWake.TabIndex = 2
          Me.btnWake.Text = "&Wake"
          '
          'btnWakeAll
          '
          Me.btnWakeAll.Anchor = System.Windows.Forms.AnchorStyles.Left
          Me.btnWakeAll.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaToolbarButton
          Me.btnWakeAll.Location = New System.Drawing.Point(99, 35)
          Me.btnWakeAll.Name = "btnWakeAll"
          Me.btnWakeAll.Size = New System.Drawing.Size(85, 23)
          Me.btnWakeAll.TabIndex = 4
          Me.btnWakeAll.Text = "Wake-A&ll"
          '
          'UltraGroupBox2
          '
          Me.UltraGroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                      Or System.Windows.Forms.AnchorStyles.Left) _
                      Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
          Me.UltraGroupBox2.Controls.Add(Me.btnScanSubnet)
          Me.UltraGroupBox2.Controls.Add(Me.UltraGrid1)
          Me.UltraGroupBox2.Controls.Add(Me.txtHostName)
          Me.UltraGroupBox2.Controls.Add(Me.txtSubnet)
          Me.UltraGroupBox2.Controls.Add(Me.lblSubnet)
          Me.UltraGroupBox2.Controls.Add(Me.btnAdd)
          Me.UltraGroupBox2.Controls.Add(Me.btnGetInfo)
          Me.UltraGroupBox2.Controls.Add(Me.btnReset)
          Me.UltraGroupBox2.Controls.Add(Me.txtIPadd)
          Me.UltraGroupBox2.Controls.Add(Me.txtMAC)
          Me.UltraGroupBox2.Controls.Add(Me.lblMAC)
          Me.UltraGroupBox2.Controls.Add(Me.lblIP)
          Me.UltraGroupBox2.Controls.Add(Me.lblName)
          Me.UltraGroupBox2.Location = New System.Drawing.Point(2, 27)
          Me.UltraGroupBox2.Name = "UltraGroupBox2"
          Me.UltraGroupBox2.Size = New System.Drawing.Size(710, 432)
          Me.UltraGroupBox2.TabIndex = 0
          Me.UltraGroupBox2.Text = "Get MAC Info"
          Me.UltraGroupBox2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
          '
          'btnScanSubnet
          '
          Me.btnScanSubnet.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
          Me.btnScanSubnet.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaToolbarButton
          Me.btnScanSubnet.Location = New System.Drawing.Point(468, 48)
          Me.btnScanSubnet.Name = "btnScanSubnet"
          Me.btnScanSubnet.Size = New System.Drawing.Size(162, 23)
          Me.btnScanSubnet.TabIndex = 14
          Me.btnScanSubnet.Text = "Scan Subnet"
          '
          'UltraGrid1
          '
          Me.UltraGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                      Or System.Windows.Forms.AnchorStyles.Left) _
                      Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
          Me.UltraGrid1.DataSource = Me.BasicBindingSource
          Appearance14.BackColor = System.Drawing.SystemColors.Window
          Appearance14.BorderColor = System.Drawing.SystemColors.InactiveCaption
          Me.UltraGrid1.DisplayLayout.Appearance = Appearance14
          Me.UltraGrid1.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
          UltraGridColumn1.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
          UltraGridColumn1.Header.VisiblePosition = 0
          UltraGridColumn1.Hidden = True
          UltraGridColumn2.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
          UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
          Appearance37.TextHAlignAsString = "Center"
          UltraGridColumn2.CellAppearance = Appearance37
          UltraGridColumn2.Header.VisiblePosition = 1
          UltraGridColumn3.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
          UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
          Appearance33.TextHAlignAsString = "Center"
          UltraGridColumn3.CellAppearance = Appearance33
          UltraGridColumn3.Header.VisiblePosition = 2
          UltraGridColumn4.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
          UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
          Appearance34.TextHAlignAsString = "Center"
          UltraGridColumn4.CellAppearance = Appearance34
          UltraGridColumn4.Header.VisiblePosition = 3
          UltraGridColumn5.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
          UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
          Appearance35.TextHAlignAsString = "Center"
          UltraGridColumn5.CellAppearance = Appearance35
          UltraGridColumn5.Header.VisiblePosition = 4
          UltraGridColumn6.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
          UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
          Appearance36.TextHAlignAsString = "Center"
          UltraGridColumn6.CellAppearance = Appearance36
          UltraGridColumn6.Header.VisiblePosition = 5
          UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6})
          UltraGridBand1.Header.Caption = ""
          UltraGridBand1.Header.Enabled = False
          UltraGridBand1.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.Both
          UltraGridBand1.UseRowLayout = True
          Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
          Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
          Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
          Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
          Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
          Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
          Appearance2.BorderColor = System.Drawing.SystemColors.Window
          Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance2
          Appearance10.ForeColor = System.Drawing.SystemColors.GrayText
          Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance10
          Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
          Appearance11.BackColor = System.Drawing.SystemColors.ControlLightLight
          Appearance11.BackColor2 = System.Drawing.SystemColors.Control
          Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
          Appearance11.ForeColor = System.Drawing.SystemColors.GrayText
          Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance11
          Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
          Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
          Appearance31.BackColor = System.Drawing.SystemColors.Window
          Appearance31.ForeColor = System.Drawing.SystemColors.ControlText
          Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance31
          Appearance32.BackColor = System.Drawing.SystemColors.Highlight
          Appearance32.ForeColor = System.Drawing.SystemColors.HighlightText
          Me.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance32
          Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
          Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
          Appearance38.BackColor = System.Drawing.SystemColors.Window
          Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance38
          Appearance39.BorderColor = System.Drawing.Color.Silver
          Appearance39.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
          Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance39
          Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
          Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
          Appearance40.BackColor = System.Drawing.SystemColors.Control
          Appearance40.BackColor2 = System.Drawing.SystemColors.ControlDark
          Appearance40.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
          Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
          Appearance40.BorderColor = System.Drawing.SystemColors.Window
          Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance40
          Appearance41.TextHAlignAsString = "Left"
          Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance41
          Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
          Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
          Appearance42.BackColor = System.Drawing.SystemColors.Window
          Appearance42.BorderColor = System.Drawing.Color.Silver
          Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance42
          Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[True]
          Me.UltraGrid1.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
          Me.UltraGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.ExtendedAutoDrag
          Appearance9.BackColor = System.Drawing.SystemColors.ControlLight
          Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance9
          Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
          Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
          Me.UltraGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
          Me.UltraGrid1.Location = New System.Drawing.Point(9, 74)
          Me.UltraGrid1.Name = "UltraGrid1"
          Me.UltraGrid1.Size = New System.Drawing.Size(696, 352)
          Me.UltraGrid1.TabIndex = 0
          Me.UltraGrid1.Text = "UltraGrid1"
          '
          'BasicBindingSource
          '
          Me.BasicBindingSource.DataMember = "Basic"
          Me.BasicBindingSource.DataSource = Me.NR4DataSet1
          '
          'NR4DataSet1
          '
          Me.NR4DataSet1.DataSetName = "NR4DataSet1"
          Me.NR4DataSet1.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
          '
          'txtHostName
          '
          Me.txtHostName.AllowDrop = True
          Appearance22.ImageHAlign = Infragistics.Win.HAlign.Center
          Appearance22.TextHAlignAsString = "Center"
          Me.txtHostName.Appearance = Appearance22
          Me.txtHostName.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
          Me.txtHostName.Location = New System.Drawing.Point(75, 26)
          Me.txtHostName.Name = "txtHostName"
          Appearance43.TextHAlignAsString = "Center"
          Me.txtHostName.NullTextAppearance = Appearance43
          Me.txtHostName.Size = New System.Drawing.Size(156, 21)
          Me.txtHostName.TabIndex = 13
          Me.txtHostName.WordWrap = False
          '
          'txtSubnet
          '
          Appearance15.FontData.UnderlineAsString = "False"
          Appearance15.TextHAlignAsString = "Center"
          Me.txtSubnet.Appearance = Appearance15
          Me.txtSubnet.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
          Me.txtSubnet.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.FormattedText
          Me.txtSubnet.FormatString = "###.###.###.###"
          Me.txtSubnet.InputMask = ">nnn<.>nnn<.>nnn<.>nnn<"
          Me.txtSubnet.Location = New System.Drawing.Point(308, 47)
          Me.txtSubnet.Name = "txtSubnet"
          Me.txtSubnet.SelectedTextBackColor = System.Drawing.SystemColors.GradientInactiveCaption
          Me.txtSubnet.Size = New System.Drawing.Size(156, 20)
          Me.txtSubnet.TabIndex = 12
          Me.txtSubnet.Text = "255.255.255.0"
          '
          'lblSubnet
          '
          Appearance8.BackColor = System.Drawing.Color.Transparent
          Me.lblSubnet.Appearance = Appearance8
          Me.lblSubnet.Location = New System.Drawing.Point(239, 51)
          Me.lblSubnet.Name = "lblSubnet"
          Me.lblSubnet.Size = New System.Drawing.Size(74, 15)
          Me.lblSubnet.TabIndex = 11
          Me.lblSubnet.Text = "Subnet Mask"
          '
          'btnAdd
          '
          Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
          Me.btnAdd.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaToolbarButton
          Me.btnAdd.Location = New System.Drawing.Point(636, 22)
          Me.btnAdd.Name = "btnAdd"
          Me.btnAdd.Size = New System.Drawing.Size(61, 23)
          Me.btnAdd.TabIndex = 9
          Me.btnAdd.Text = "&Add"
          '
          'btnGetInfo
          '
          Me.btnGetInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
          Me.btnGetInfo.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaToolbarButton
          Me.btnGetInfo.Location = New System.Drawing.Point(468, 22)
          Me.btnGetInfo.Name = "btnGetInfo"
          Me.btnGetInfo.Size = New System.Drawing.Size(162, 23)
          Me.btnGetInfo.TabIndex = 7
          Me.btnGetInfo.Text = "&Discover via Local Broadcast"
          '
          'btnReset
          '
          Me.btnReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
          Me.btnReset.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaToolbarButton
          Me.btnReset.Location = New System.Drawing.Point(636, 46)
          Me.btnReset.Name = "btnReset"
          Me.btnReset.Size = New System.Drawing.Size(61, 23)
          Me.btnReset.TabIndex = 8
          Me.btnReset.Text = "&Reset"
          '
          'txtIPadd
          '
          Appearance23.FontData.UnderlineAsString = "False"
          Appearance23.TextHAlignAsString = "Center"
          Me.txtIPadd.Appearance = Appearance23
          Me.txtIPadd.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
          Me.txtIPadd.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.FormattedText
          Me.txtIPadd.FormatString = "###.###.###.###"
          Me.txtIPadd.InputMask = ">nnn<.>nnn<.>nnn<.>nnn<"
          Me.txtIPadd.Location = New System.Drawing.Point(308, 23)
          Me.txtIPadd.Name = "txtIPadd"
          Me.txtIPadd.SelectedTextBackColor = System.Drawing.SystemColors.GradientInactiveCaption
          Me.txtIPadd.Size = New System.Drawing.Size(156, 20)
          Me.txtIPadd.TabIndex = 0
          Me.txtIPadd.Text = "..."
          '
          'txtMAC
          '
          Me.txtMAC.AllowDrop = True
          Appearance25.ImageHAlign = Infragistics.Win.HAlign.Center
          Appearance25.TextHAlignAsString = "Center"
          Me.txtMAC.Appearance = Appearance25
          Me.txtMAC.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
          Me.txtMAC.Location = New System.Drawing.Point(75, 49)
          Me.txtMAC.Name = "txtMAC"
          Appearance29.TextHAlignAsString = "Center"
          Me.txtMAC.NullTextAppearance = Appearance29
          Me.txtMAC.Size = New System.Drawing.Size(156, 21)
          Me.txtMAC.TabIndex = 1
          Me.txtMAC.WordWrap = False
          '
          'lblMAC
          '
          Appearance28.BackColor = System.Drawing.Color.Transparent
          Me.lblMAC.Appearance = Appearance28
          Me.lblMAC.Location = New System.Drawing.Point(5, 53)
          Me.lblMAC.Name = "lblMAC"
          Me.lblMAC.Size = New System.Drawing.Size(74, 15)
          Me.lblMAC.TabIndex = 5
          Me.lblMAC.Text = "MAC Address"
          '
          'lblIP
          '
          Appearance1.BackColor = System.Drawing.Color.Transparent
          Me.lblIP.Appearance = Appearance1
          Me.lblIP.Location = New System.Drawing.Point(239, 26)
          Me.lblIP.Name = "lblIP"
          Me.lblIP.Size = New System.Drawing.Size(89, 15)
          Me.lblIP.TabIndex = 4
          Me.lblIP.Text = "IP Address"
          '
          'lblName
          '
          Appearance20.BackColor = System.Drawing.Color.Transparent
          Me.lblName.Appearance = Appearance20
          Me.lblName.Location = New System.Drawing.Point(8, 25)
          Me.lblName.Name = "lblName"
          Me.lblName.Size = New System.Drawing.Size(61, 17)
          Me.lblName.TabIndex = 3
          Me.lblName.Text = "Host Name"
          '
          'SaveFileDialog1
          '
          Me.SaveFileDialog1.Filter = "HTML Files | *.html"
          '
          'SaveFileDialog2
          '
          Me.SaveFileDialog2.Filter = "Text Files | *.txt"
          '
          'SaveFileDialog3
          '
          Me.SaveFileDialog3.Filter = "Excel (CSV) File | *.csv"
          '
          'PrintPreviewDialog1
          '
          Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
          Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
          Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
          Me.PrintPreviewDialog1.Enabled = True
          Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
          Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
          Me.PrintPreviewDialog1.Visible = False
          '
          'PrintDialog1
          '
          Me.PrintDialog1.UseEXDialog = True
          '
          'OpenFileDialog1
          '
          Me.OpenFileDialog1.Filter = "Microsoft Data Base File|*.mdb|Data Base File|*.db"
          '
          'HTMLFileToolStripMenuItem
          '
          Me.HTMLFileToolStripMenuItem.Name = "HTMLFileToolStripMenuItem"
          Me.HTMLFileToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
          Me.HTMLFileToolStripMenuItem.Text = "HTML File"
          '
          'ExcelCSVFileToolStripMenuItem
          '
          Me.ExcelCSVFileToolStripMenuItem.Name = "ExcelCSVFileToolStripMenuItem"
          Me.ExcelCSVFileToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
          Me.ExcelCSVFileToolStripMenuItem.Text = "Excel (CSV) File"
          '
          'TextFileToolStripMenuItem
          '
          Me.TextFileToolStripMenuItem.Name = "TextFileToolStripMenuItem"
          Me.TextFileToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
          Me.TextFileToolStripMenuItem.Text = "Text File"
          '
          'MicrosoftDatabaseToolStripMenuItem
          '
          Me.MicrosoftDatabaseToolStripMenuItem.Name = "MicrosoftDatabaseToolStripMenuItem"
          Me.MicrosoftDatabaseToolStripMenuItem.Size = New System.Drawing.Size(159, 22)
          Me.MicrosoftDatabaseToolStripMenuItem.Text = "Database File "
          '
          'ToolStripMenuItem4
          '
          Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
          Me.ToolStripMenuItem4.Size = New System.Drawing.Size(159, 22)
          Me.ToolStripMenuItem4.Text = "HTML File"
          '
          'ToolStripMenuItem5
          '
          Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
          Me.ToolStripMenuItem5.Size = New System.Drawing.Size(159, 22)
          Me.ToolStripMenuItem5.Text = "Excel (CSV) File"
          '
          'ToolStripMenuItem6
          '
          Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
          Me.ToolStripMenuItem6.Size = New System.Drawing.Size(159, 22)
          Me.ToolStripMenuItem6.Text = "Text File"
          '
          'ToolStripMenuItem7
          '
          Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
          Me.ToolStripMenuItem7.Size = New System.Drawing.Size(159, 22)
          Me.ToolStripMenuItem7.Text = "Database File "
          '
          'ToolStripMenuItem1
          '
          Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
          Me.ToolStripMenuItem1.Size = New System.Drawing.Size(159, 22)
          Me.ToolStripMenuItem1.Text = "HTML File"
          '
          'ToolStripMenuItem2
          '
          Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
          Me.ToolStripMenuItem2.Size = New System.Drawing.Size(159, 22)
          Me.ToolStripMenuItem2.Text = "Excel (CSV) File"
          '
          'ToolStripMenuItem3
          '
          Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
          Me.ToolStripMenuItem3.Size = New System.Drawing.Size(159, 22)
          Me.ToolStripMenuItem3.Text = "Text File"
          '
          'ToolStripMenuItem8
          '
          Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
          Me.ToolStripMenuItem8.Size = New System.Drawing.Size(159, 22)
          Me.ToolStripMenuItem8.Text = "Database File "
          '
          'SaveFileDialog4
          '
          Me.SaveFileDialog4.Filter = "Microsoft Database | *.mdb | Database| *.db"
          '
          'Ipinfo1
          '
          Me.Ipinfo1.About = "IP*Works! V8 [Build 3203]"
          '
          'BasicTableAdapter
          '
          Me.BasicTableAdapter.ClearBeforeFill = True
          '
          'TableAdapterManager
          '
          Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
          Me.TableAdapterManager.BasicTableAdapter = Me.BasicTableAdapter
          Me.TableAdapterManager.UpdateOrder = WakeOnLAN_Plus.NR4DataSet1TableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
          '
          'MainForm
          '
          Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
          Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
          Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
          Me.ClientSize = New System.Drawing.Size(713, 618)
          Me.Controls.Add(Me.Form1_Fill_Panel)
          Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
          Me.MinimumSize = New System.Drawing.Size(726, 498)
          Me.Name = "MainForm"
          Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
          Me.Text = "WakeOnLAN Plus"
          Me.Form1_Fill_Panel.ResumeLayout(False)
          CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
          Me.UltraGroupBox1.ResumeLayout(False)
          Me.UltraGroupBox1.PerformLayout()
          CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
          Me.UltraGroupBox5.ResumeLayout(False)
          Me.UltraGroupBox5.PerformLayout()
          Me.MenuStrip1.ResumeLayout(False)
          Me.MenuStrip1.PerformLayout()
          CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
          Me.UltraGroupBox3.ResumeLayout(False)
          CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
          Me.UltraGroupBox2.ResumeLayout(False)
          Me.UltraGroupBox2.PerformLayout()
          CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
          CType(Me.BasicBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
          CType(Me.NR4DataSet1, System.ComponentModel.ISupportInitialize).EndInit()
          CType(Me.txtHostName, System.ComponentModel.ISupportInitialize).EndInit()
          CType(Me.txtMAC, System.ComponentModel.ISupportInitialize).EndInit()
          Me.ResumeLayout(False)

     End Sub

End Class
