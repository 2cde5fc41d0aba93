Namespace TFTPUtil
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem21 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem22 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem23 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Me.lblFileAccess = New System.Windows.Forms.Label
        Me.lblDisplayLevel = New System.Windows.Forms.Label
        Me.lblLoggingLevel = New System.Windows.Forms.Label
        Me.lblPath = New System.Windows.Forms.Label
        Me.folderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.lblPort = New System.Windows.Forms.Label
        Me.lblInterface = New System.Windows.Forms.Label
        Me.lblTimeout = New System.Windows.Forms.Label
        Me.lblResend = New System.Windows.Forms.Label
        Me.lblLoggingMethod = New System.Windows.Forms.Label
        Me.lblChangeMethod = New System.Windows.Forms.Label
        Me.saveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.chkAlert = New System.Windows.Forms.CheckBox
        Me.EventToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.picInfo = New System.Windows.Forms.PictureBox
        Me.chkFadeAlert = New System.Windows.Forms.CheckBox
        Me.lblTFTPClientLocation = New System.Windows.Forms.Label
        Me.chkCloseAlert = New System.Windows.Forms.CheckBox
        Me.chkTransparent = New System.Windows.Forms.CheckBox
        Me.pnlOptions = New System.Windows.Forms.Panel
        Me.picServer = New System.Windows.Forms.PictureBox
        Me.picAlert = New System.Windows.Forms.PictureBox
        Me.picGeneral = New System.Windows.Forms.PictureBox
        Me.picSecurity = New System.Windows.Forms.PictureBox
        Me.lblBlockedIPs = New System.Windows.Forms.Label
        Me.lblAddress = New System.Windows.Forms.Label
        Me.lstIPs = New System.Windows.Forms.ListBox
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnok = New Infragistics.Win.Misc.UltraButton
        Me.btncancel = New Infragistics.Win.Misc.UltraButton
        Me.pnlGeneral = New Infragistics.Win.Misc.UltraGroupBox
        Me.cboDisplayLevel = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboLoggingMethod = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboLoggingLevel = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboFileAccess = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtPath = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtClientPath = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtChangeMethod = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.btnClientPath = New Infragistics.Win.Misc.UltraButton
        Me.btnBrowse = New Infragistics.Win.Misc.UltraButton
        Me.btnMethodPath = New Infragistics.Win.Misc.UltraButton
        Me.pnlSecurity = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtAddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.btnRemove = New Infragistics.Win.Misc.UltraButton
        Me.btnAdd = New Infragistics.Win.Misc.UltraButton
        Me.pnlAlert = New Infragistics.Win.Misc.UltraGroupBox
        Me.pnlServer = New Infragistics.Win.Misc.UltraGroupBox
        Me.chkRRQWRQCheck = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chkTFTPOptions = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.txtResend = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtTimeout = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtport = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cboInterface = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        CType(Me.picInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOptions.SuspendLayout()
        CType(Me.picServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAlert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSecurity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.pnlGeneral, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlGeneral.SuspendLayout()
        CType(Me.cboDisplayLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboLoggingMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboLoggingLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFileAccess, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPath, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtClientPath, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtChangeMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlSecurity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSecurity.SuspendLayout()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pnlAlert, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAlert.SuspendLayout()
        CType(Me.pnlServer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlServer.SuspendLayout()
        CType(Me.txtResend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboInterface, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblFileAccess
        '
        Me.lblFileAccess.AutoSize = True
        Me.lblFileAccess.BackColor = System.Drawing.Color.Transparent
        Me.lblFileAccess.Location = New System.Drawing.Point(7, 56)
        Me.lblFileAccess.Name = "lblFileAccess"
        Me.lblFileAccess.Size = New System.Drawing.Size(94, 13)
        Me.lblFileAccess.TabIndex = 20
        Me.lblFileAccess.Text = "TFTP File Access:"
        '
        'lblDisplayLevel
        '
        Me.lblDisplayLevel.AutoSize = True
        Me.lblDisplayLevel.BackColor = System.Drawing.Color.Transparent
        Me.lblDisplayLevel.Location = New System.Drawing.Point(237, 57)
        Me.lblDisplayLevel.Name = "lblDisplayLevel"
        Me.lblDisplayLevel.Size = New System.Drawing.Size(126, 13)
        Me.lblDisplayLevel.TabIndex = 18
        Me.lblDisplayLevel.Text = "GUI Event Display Level:"
        '
        'lblLoggingLevel
        '
        Me.lblLoggingLevel.AutoSize = True
        Me.lblLoggingLevel.BackColor = System.Drawing.Color.Transparent
        Me.lblLoggingLevel.Location = New System.Drawing.Point(7, 87)
        Me.lblLoggingLevel.Name = "lblLoggingLevel"
        Me.lblLoggingLevel.Size = New System.Drawing.Size(108, 13)
        Me.lblLoggingLevel.TabIndex = 17
        Me.lblLoggingLevel.Text = "Logging Event Level:"
        '
        'lblPath
        '
        Me.lblPath.AutoSize = True
        Me.lblPath.BackColor = System.Drawing.Color.Transparent
        Me.lblPath.Location = New System.Drawing.Point(7, 25)
        Me.lblPath.Name = "lblPath"
        Me.lblPath.Size = New System.Drawing.Size(32, 13)
        Me.lblPath.TabIndex = 15
        Me.lblPath.Text = "Path:"
        '
        'folderBrowserDialog1
        '
        Me.folderBrowserDialog1.Description = "Choose the TFTP root folder:"
        '
        'lblPort
        '
        Me.lblPort.AutoSize = True
        Me.lblPort.BackColor = System.Drawing.Color.Transparent
        Me.lblPort.Location = New System.Drawing.Point(270, 32)
        Me.lblPort.Name = "lblPort"
        Me.lblPort.Size = New System.Drawing.Size(89, 13)
        Me.lblPort.TabIndex = 26
        Me.lblPort.Text = "Server UDP Port:"
        '
        'lblInterface
        '
        Me.lblInterface.AutoSize = True
        Me.lblInterface.BackColor = System.Drawing.Color.Transparent
        Me.lblInterface.Location = New System.Drawing.Point(7, 31)
        Me.lblInterface.Name = "lblInterface"
        Me.lblInterface.Size = New System.Drawing.Size(107, 13)
        Me.lblInterface.TabIndex = 27
        Me.lblInterface.Text = "Server IPv4 Address:"
        '
        'lblTimeout
        '
        Me.lblTimeout.AutoSize = True
        Me.lblTimeout.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeout.Location = New System.Drawing.Point(10, 81)
        Me.lblTimeout.Name = "lblTimeout"
        Me.lblTimeout.Size = New System.Drawing.Size(142, 13)
        Me.lblTimeout.TabIndex = 30
        Me.lblTimeout.Text = "Timeout Interval in Seconds:"
        '
        'lblResend
        '
        Me.lblResend.AutoSize = True
        Me.lblResend.BackColor = System.Drawing.Color.Transparent
        Me.lblResend.Location = New System.Drawing.Point(16, 57)
        Me.lblResend.Name = "lblResend"
        Me.lblResend.Size = New System.Drawing.Size(251, 13)
        Me.lblResend.TabIndex = 31
        Me.lblResend.Text = "Number of Seconds before Resending Last Packet:"
        '
        'lblLoggingMethod
        '
        Me.lblLoggingMethod.AutoSize = True
        Me.lblLoggingMethod.BackColor = System.Drawing.Color.Transparent
        Me.lblLoggingMethod.Location = New System.Drawing.Point(237, 84)
        Me.lblLoggingMethod.Name = "lblLoggingMethod"
        Me.lblLoggingMethod.Size = New System.Drawing.Size(87, 13)
        Me.lblLoggingMethod.TabIndex = 35
        Me.lblLoggingMethod.Text = "Logging Method:"
        '
        'lblChangeMethod
        '
        Me.lblChangeMethod.AutoSize = True
        Me.lblChangeMethod.BackColor = System.Drawing.Color.Transparent
        Me.lblChangeMethod.Location = New System.Drawing.Point(7, 114)
        Me.lblChangeMethod.Name = "lblChangeMethod"
        Me.lblChangeMethod.Size = New System.Drawing.Size(90, 13)
        Me.lblChangeMethod.TabIndex = 37
        Me.lblChangeMethod.Text = "Event Log Name:"
        Me.lblChangeMethod.Visible = False
        '
        'saveFileDialog1
        '
        Me.saveFileDialog1.OverwritePrompt = False
        '
        'chkAlert
        '
        Me.chkAlert.AutoSize = True
        Me.chkAlert.BackColor = System.Drawing.Color.Transparent
        Me.chkAlert.Checked = True
        Me.chkAlert.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAlert.Location = New System.Drawing.Point(18, 29)
        Me.chkAlert.Name = "chkAlert"
        Me.chkAlert.Size = New System.Drawing.Size(141, 17)
        Me.chkAlert.TabIndex = 40
        Me.chkAlert.Text = "Display Connection Alert"
        Me.chkAlert.UseVisualStyleBackColor = False
        '
        'EventToolTip
        '
        Me.EventToolTip.ToolTipTitle = "testtitle"
        '
        'picInfo
        '
        Me.picInfo.Location = New System.Drawing.Point(428, 113)
        Me.picInfo.Name = "picInfo"
        Me.picInfo.Size = New System.Drawing.Size(17, 19)
        Me.picInfo.TabIndex = 41
        Me.picInfo.TabStop = False
        Me.EventToolTip.SetToolTip(Me.picInfo, "Test from pic")
        '
        'chkFadeAlert
        '
        Me.chkFadeAlert.AutoSize = True
        Me.chkFadeAlert.BackColor = System.Drawing.Color.Transparent
        Me.chkFadeAlert.Checked = True
        Me.chkFadeAlert.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFadeAlert.Location = New System.Drawing.Point(18, 54)
        Me.chkFadeAlert.Name = "chkFadeAlert"
        Me.chkFadeAlert.Size = New System.Drawing.Size(116, 17)
        Me.chkFadeAlert.TabIndex = 42
        Me.chkFadeAlert.Text = "Fade Alert Window"
        Me.chkFadeAlert.UseVisualStyleBackColor = False
        '
        'lblTFTPClientLocation
        '
        Me.lblTFTPClientLocation.AutoSize = True
        Me.lblTFTPClientLocation.BackColor = System.Drawing.Color.Transparent
        Me.lblTFTPClientLocation.Location = New System.Drawing.Point(5, 143)
        Me.lblTFTPClientLocation.Name = "lblTFTPClientLocation"
        Me.lblTFTPClientLocation.Size = New System.Drawing.Size(110, 13)
        Me.lblTFTPClientLocation.TabIndex = 44
        Me.lblTFTPClientLocation.Text = "TFTP Client Location:"
        Me.lblTFTPClientLocation.Visible = False
        '
        'chkCloseAlert
        '
        Me.chkCloseAlert.AutoSize = True
        Me.chkCloseAlert.BackColor = System.Drawing.Color.Transparent
        Me.chkCloseAlert.Checked = True
        Me.chkCloseAlert.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCloseAlert.Location = New System.Drawing.Point(199, 54)
        Me.chkCloseAlert.Name = "chkCloseAlert"
        Me.chkCloseAlert.Size = New System.Drawing.Size(241, 17)
        Me.chkCloseAlert.TabIndex = 46
        Me.chkCloseAlert.Text = "Close Alert Window when Transfer is Finished"
        Me.chkCloseAlert.UseVisualStyleBackColor = False
        '
        'chkTransparent
        '
        Me.chkTransparent.AutoSize = True
        Me.chkTransparent.BackColor = System.Drawing.Color.Transparent
        Me.chkTransparent.Checked = True
        Me.chkTransparent.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTransparent.Location = New System.Drawing.Point(199, 31)
        Me.chkTransparent.Name = "chkTransparent"
        Me.chkTransparent.Size = New System.Drawing.Size(176, 17)
        Me.chkTransparent.TabIndex = 47
        Me.chkTransparent.Text = "Transparent Fade Alert Window"
        Me.chkTransparent.UseVisualStyleBackColor = False
        '
        'pnlOptions
        '
        Me.pnlOptions.BackColor = System.Drawing.Color.White
        Me.pnlOptions.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlOptions.Controls.Add(Me.picServer)
        Me.pnlOptions.Controls.Add(Me.picAlert)
        Me.pnlOptions.Controls.Add(Me.picGeneral)
        Me.pnlOptions.Controls.Add(Me.picSecurity)
        Me.pnlOptions.Location = New System.Drawing.Point(12, 12)
        Me.pnlOptions.Name = "pnlOptions"
        Me.pnlOptions.Size = New System.Drawing.Size(56, 223)
        Me.pnlOptions.TabIndex = 51
        '
        'picServer
        '
        Me.picServer.Image = CType(resources.GetObject("picServer.Image"), System.Drawing.Image)
        Me.picServer.Location = New System.Drawing.Point(8, 121)
        Me.picServer.Name = "picServer"
        Me.picServer.Size = New System.Drawing.Size(34, 36)
        Me.picServer.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picServer.TabIndex = 52
        Me.picServer.TabStop = False
        '
        'picAlert
        '
        Me.picAlert.Image = CType(resources.GetObject("picAlert.Image"), System.Drawing.Image)
        Me.picAlert.Location = New System.Drawing.Point(8, 67)
        Me.picAlert.Name = "picAlert"
        Me.picAlert.Size = New System.Drawing.Size(34, 36)
        Me.picAlert.TabIndex = 52
        Me.picAlert.TabStop = False
        '
        'picGeneral
        '
        Me.picGeneral.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picGeneral.Image = CType(resources.GetObject("picGeneral.Image"), System.Drawing.Image)
        Me.picGeneral.Location = New System.Drawing.Point(8, 12)
        Me.picGeneral.Name = "picGeneral"
        Me.picGeneral.Size = New System.Drawing.Size(34, 36)
        Me.picGeneral.TabIndex = 52
        Me.picGeneral.TabStop = False
        '
        'picSecurity
        '
        Me.picSecurity.Image = CType(resources.GetObject("picSecurity.Image"), System.Drawing.Image)
        Me.picSecurity.Location = New System.Drawing.Point(8, 174)
        Me.picSecurity.Name = "picSecurity"
        Me.picSecurity.Size = New System.Drawing.Size(34, 36)
        Me.picSecurity.TabIndex = 52
        Me.picSecurity.TabStop = False
        '
        'lblBlockedIPs
        '
        Me.lblBlockedIPs.AutoSize = True
        Me.lblBlockedIPs.BackColor = System.Drawing.Color.Transparent
        Me.lblBlockedIPs.Location = New System.Drawing.Point(6, 60)
        Me.lblBlockedIPs.Name = "lblBlockedIPs"
        Me.lblBlockedIPs.Size = New System.Drawing.Size(114, 13)
        Me.lblBlockedIPs.TabIndex = 5
        Me.lblBlockedIPs.Text = "Blocked IP Addresses:"
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.BackColor = System.Drawing.Color.Transparent
        Me.lblAddress.Location = New System.Drawing.Point(7, 25)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(115, 13)
        Me.lblAddress.TabIndex = 4
        Me.lblAddress.Text = "IPv4 Address to Block:"
        '
        'lstIPs
        '
        Me.lstIPs.FormattingEnabled = True
        Me.lstIPs.Location = New System.Drawing.Point(126, 54)
        Me.lstIPs.Name = "lstIPs"
        Me.lstIPs.Size = New System.Drawing.Size(189, 95)
        Me.lstIPs.TabIndex = 2
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.btnok)
        Me.UltraGroupBox1.Controls.Add(Me.btncancel)
        Me.UltraGroupBox1.Controls.Add(Me.pnlOptions)
        Me.UltraGroupBox1.Controls.Add(Me.pnlGeneral)
        Me.UltraGroupBox1.Controls.Add(Me.pnlSecurity)
        Me.UltraGroupBox1.Controls.Add(Me.pnlAlert)
        Me.UltraGroupBox1.Controls.Add(Me.pnlServer)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(567, 248)
        Me.UltraGroupBox1.TabIndex = 53
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'btnok
        '
        Me.btnok.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnok.Location = New System.Drawing.Point(357, 211)
        Me.btnok.Name = "btnok"
        Me.btnok.Size = New System.Drawing.Size(72, 24)
        Me.btnok.TabIndex = 54
        Me.btnok.Text = "&OK"
        '
        'btncancel
        '
        Me.btncancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btncancel.Location = New System.Drawing.Point(164, 211)
        Me.btncancel.Name = "btncancel"
        Me.btncancel.Size = New System.Drawing.Size(72, 24)
        Me.btncancel.TabIndex = 53
        Me.btncancel.Text = "C&ancel"
        '
        'pnlGeneral
        '
        Me.pnlGeneral.Controls.Add(Me.cboDisplayLevel)
        Me.pnlGeneral.Controls.Add(Me.cboLoggingMethod)
        Me.pnlGeneral.Controls.Add(Me.cboLoggingLevel)
        Me.pnlGeneral.Controls.Add(Me.cboFileAccess)
        Me.pnlGeneral.Controls.Add(Me.txtPath)
        Me.pnlGeneral.Controls.Add(Me.txtClientPath)
        Me.pnlGeneral.Controls.Add(Me.txtChangeMethod)
        Me.pnlGeneral.Controls.Add(Me.btnClientPath)
        Me.pnlGeneral.Controls.Add(Me.btnBrowse)
        Me.pnlGeneral.Controls.Add(Me.btnMethodPath)
        Me.pnlGeneral.Controls.Add(Me.lblFileAccess)
        Me.pnlGeneral.Controls.Add(Me.lblPath)
        Me.pnlGeneral.Controls.Add(Me.lblLoggingMethod)
        Me.pnlGeneral.Controls.Add(Me.lblChangeMethod)
        Me.pnlGeneral.Controls.Add(Me.lblTFTPClientLocation)
        Me.pnlGeneral.Controls.Add(Me.lblDisplayLevel)
        Me.pnlGeneral.Controls.Add(Me.lblLoggingLevel)
        Me.pnlGeneral.Controls.Add(Me.picInfo)
        Me.pnlGeneral.Location = New System.Drawing.Point(84, 21)
        Me.pnlGeneral.Name = "pnlGeneral"
        Me.pnlGeneral.Size = New System.Drawing.Size(466, 172)
        Me.pnlGeneral.TabIndex = 56
        Me.pnlGeneral.Text = "General Settings"
        Me.pnlGeneral.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'cboDisplayLevel
        '
        Me.cboDisplayLevel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboDisplayLevel.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem1.DataValue = "ValueListItem0"
        ValueListItem1.DisplayText = "Debug"
        ValueListItem2.DataValue = "ValueListItem1"
        ValueListItem2.DisplayText = "Verbose"
        ValueListItem3.DataValue = "ValueListItem2"
        ValueListItem3.DisplayText = "Config"
        ValueListItem4.DataValue = "ValueListItem3"
        ValueListItem4.DisplayText = "Info"
        ValueListItem5.DataValue = "ValueListItem4"
        ValueListItem5.DisplayText = "Warning"
        ValueListItem6.DataValue = "ValueListItem5"
        ValueListItem6.DisplayText = "Exception"
        Me.cboDisplayLevel.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4, ValueListItem5, ValueListItem6})
        Me.cboDisplayLevel.Location = New System.Drawing.Point(369, 53)
        Me.cboDisplayLevel.Name = "cboDisplayLevel"
        Me.cboDisplayLevel.Size = New System.Drawing.Size(92, 21)
        Me.cboDisplayLevel.TabIndex = 55
        '
        'cboLoggingMethod
        '
        Me.cboLoggingMethod.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboLoggingMethod.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem7.DataValue = "ValueListItem0"
        ValueListItem7.DisplayText = "Windows Event"
        ValueListItem8.DataValue = "ValueListItem1"
        ValueListItem8.DisplayText = "SQL"
        ValueListItem9.DataValue = "ValueListItem2"
        ValueListItem9.DisplayText = "Email"
        ValueListItem10.DataValue = "ValueListItem3"
        ValueListItem10.DisplayText = "Text File"
        ValueListItem11.DataValue = "ValueListItem4"
        ValueListItem11.DisplayText = "XML File"
        Me.cboLoggingMethod.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem7, ValueListItem8, ValueListItem9, ValueListItem10, ValueListItem11})
        Me.cboLoggingMethod.Location = New System.Drawing.Point(330, 83)
        Me.cboLoggingMethod.Name = "cboLoggingMethod"
        Me.cboLoggingMethod.Size = New System.Drawing.Size(131, 21)
        Me.cboLoggingMethod.TabIndex = 54
        '
        'cboLoggingLevel
        '
        Me.cboLoggingLevel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboLoggingLevel.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem12.DataValue = "ValueListItem0"
        ValueListItem12.DisplayText = "Debug"
        ValueListItem13.DataValue = "ValueListItem1"
        ValueListItem13.DisplayText = "Verbose"
        ValueListItem14.DataValue = "ValueListItem2"
        ValueListItem14.DisplayText = "Config"
        ValueListItem15.DataValue = "ValueListItem3"
        ValueListItem15.DisplayText = "Info"
        ValueListItem16.DataValue = "ValueListItem4"
        ValueListItem16.DisplayText = "Warning"
        ValueListItem17.DataValue = "ValueListItem5"
        ValueListItem17.DisplayText = "Exception"
        Me.cboLoggingLevel.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem12, ValueListItem13, ValueListItem14, ValueListItem15, ValueListItem16, ValueListItem17})
        Me.cboLoggingLevel.Location = New System.Drawing.Point(120, 83)
        Me.cboLoggingLevel.Name = "cboLoggingLevel"
        Me.cboLoggingLevel.Size = New System.Drawing.Size(111, 21)
        Me.cboLoggingLevel.TabIndex = 53
        '
        'cboFileAccess
        '
        Me.cboFileAccess.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboFileAccess.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem18.DataValue = "ValueListItem0"
        ValueListItem18.DisplayText = "No Access"
        ValueListItem19.DataValue = "ValueListItem1"
        ValueListItem19.DisplayText = "Read Only"
        ValueListItem20.DataValue = "ValueListItem2"
        ValueListItem20.DisplayText = "Write"
        ValueListItem21.DataValue = "ValueListItem3"
        ValueListItem21.DisplayText = "Read and Write"
        ValueListItem22.DataValue = "ValueListItem4"
        ValueListItem22.DisplayText = "Read and Overwrite"
        Me.cboFileAccess.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem18, ValueListItem19, ValueListItem20, ValueListItem21, ValueListItem22})
        Me.cboFileAccess.Location = New System.Drawing.Point(100, 52)
        Me.cboFileAccess.Name = "cboFileAccess"
        Me.cboFileAccess.Size = New System.Drawing.Size(131, 21)
        Me.cboFileAccess.TabIndex = 52
        '
        'txtPath
        '
        Me.txtPath.Location = New System.Drawing.Point(45, 21)
        Me.txtPath.Name = "txtPath"
        Me.txtPath.Size = New System.Drawing.Size(377, 21)
        Me.txtPath.TabIndex = 51
        '
        'txtClientPath
        '
        Me.txtClientPath.Location = New System.Drawing.Point(120, 138)
        Me.txtClientPath.Name = "txtClientPath"
        Me.txtClientPath.Size = New System.Drawing.Size(302, 21)
        Me.txtClientPath.TabIndex = 50
        Me.txtClientPath.Visible = False
        '
        'txtChangeMethod
        '
        Me.txtChangeMethod.Location = New System.Drawing.Point(109, 110)
        Me.txtChangeMethod.Name = "txtChangeMethod"
        Me.txtChangeMethod.Size = New System.Drawing.Size(313, 21)
        Me.txtChangeMethod.TabIndex = 49
        '
        'btnClientPath
        '
        Me.btnClientPath.Location = New System.Drawing.Point(429, 138)
        Me.btnClientPath.Name = "btnClientPath"
        Me.btnClientPath.Size = New System.Drawing.Size(30, 23)
        Me.btnClientPath.TabIndex = 48
        Me.btnClientPath.Text = "..."
        Me.btnClientPath.Visible = False
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(428, 21)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(30, 23)
        Me.btnBrowse.TabIndex = 47
        Me.btnBrowse.Text = "..."
        '
        'btnMethodPath
        '
        Me.btnMethodPath.Location = New System.Drawing.Point(428, 109)
        Me.btnMethodPath.Name = "btnMethodPath"
        Me.btnMethodPath.Size = New System.Drawing.Size(30, 23)
        Me.btnMethodPath.TabIndex = 46
        Me.btnMethodPath.Text = "..."
        '
        'pnlSecurity
        '
        Me.pnlSecurity.Controls.Add(Me.txtAddress)
        Me.pnlSecurity.Controls.Add(Me.btnRemove)
        Me.pnlSecurity.Controls.Add(Me.btnAdd)
        Me.pnlSecurity.Controls.Add(Me.lblBlockedIPs)
        Me.pnlSecurity.Controls.Add(Me.lblAddress)
        Me.pnlSecurity.Controls.Add(Me.lstIPs)
        Me.pnlSecurity.Location = New System.Drawing.Point(84, 21)
        Me.pnlSecurity.Name = "pnlSecurity"
        Me.pnlSecurity.Size = New System.Drawing.Size(464, 172)
        Me.pnlSecurity.TabIndex = 57
        Me.pnlSecurity.Text = "Security Settings"
        Me.pnlSecurity.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(128, 20)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(143, 21)
        Me.txtAddress.TabIndex = 8
        '
        'btnRemove
        '
        Me.btnRemove.Location = New System.Drawing.Point(330, 56)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(75, 23)
        Me.btnRemove.TabIndex = 7
        Me.btnRemove.Text = "Remove"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(277, 18)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnAdd.TabIndex = 6
        Me.btnAdd.Text = "Add"
        '
        'pnlAlert
        '
        Me.pnlAlert.Controls.Add(Me.chkAlert)
        Me.pnlAlert.Controls.Add(Me.chkCloseAlert)
        Me.pnlAlert.Controls.Add(Me.chkFadeAlert)
        Me.pnlAlert.Controls.Add(Me.chkTransparent)
        Me.pnlAlert.Location = New System.Drawing.Point(84, 23)
        Me.pnlAlert.Name = "pnlAlert"
        Me.pnlAlert.Size = New System.Drawing.Size(466, 170)
        Me.pnlAlert.TabIndex = 57
        Me.pnlAlert.Text = "Alert Settings"
        Me.pnlAlert.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'pnlServer
        '
        Me.pnlServer.Controls.Add(Me.chkRRQWRQCheck)
        Me.pnlServer.Controls.Add(Me.chkTFTPOptions)
        Me.pnlServer.Controls.Add(Me.txtResend)
        Me.pnlServer.Controls.Add(Me.txtTimeout)
        Me.pnlServer.Controls.Add(Me.txtport)
        Me.pnlServer.Controls.Add(Me.cboInterface)
        Me.pnlServer.Controls.Add(Me.lblTimeout)
        Me.pnlServer.Controls.Add(Me.lblPort)
        Me.pnlServer.Controls.Add(Me.lblResend)
        Me.pnlServer.Controls.Add(Me.lblInterface)
        Me.pnlServer.Location = New System.Drawing.Point(84, 21)
        Me.pnlServer.Name = "pnlServer"
        Me.pnlServer.Size = New System.Drawing.Size(464, 172)
        Me.pnlServer.TabIndex = 55
        Me.pnlServer.Text = "Server Settings"
        Me.pnlServer.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'chkRRQWRQCheck
        '
        Me.chkRRQWRQCheck.BackColor = System.Drawing.Color.Transparent
        Me.chkRRQWRQCheck.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkRRQWRQCheck.Checked = True
        Me.chkRRQWRQCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRRQWRQCheck.Location = New System.Drawing.Point(80, 106)
        Me.chkRRQWRQCheck.Name = "chkRRQWRQCheck"
        Me.chkRRQWRQCheck.Size = New System.Drawing.Size(269, 18)
        Me.chkRRQWRQCheck.TabIndex = 40
        Me.chkRRQWRQCheck.Text = "Check for existing TID in Read or Write Request"
        '
        'chkTFTPOptions
        '
        Me.chkTFTPOptions.BackColor = System.Drawing.Color.Transparent
        Me.chkTFTPOptions.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkTFTPOptions.Checked = True
        Me.chkTFTPOptions.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTFTPOptions.Location = New System.Drawing.Point(273, 81)
        Me.chkTFTPOptions.Name = "chkTFTPOptions"
        Me.chkTFTPOptions.Size = New System.Drawing.Size(183, 18)
        Me.chkTFTPOptions.TabIndex = 39
        Me.chkTFTPOptions.Text = "Allow TFTP Options Extensions"
        '
        'txtResend
        '
        Me.txtResend.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtResend.Location = New System.Drawing.Point(273, 54)
        Me.txtResend.Name = "txtResend"
        Me.txtResend.Size = New System.Drawing.Size(114, 21)
        Me.txtResend.TabIndex = 38
        '
        'txtTimeout
        '
        Me.txtTimeout.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtTimeout.Location = New System.Drawing.Point(153, 79)
        Me.txtTimeout.Name = "txtTimeout"
        Me.txtTimeout.Size = New System.Drawing.Size(114, 21)
        Me.txtTimeout.TabIndex = 37
        '
        'txtport
        '
        Me.txtport.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtport.Location = New System.Drawing.Point(360, 27)
        Me.txtport.Name = "txtport"
        Me.txtport.Size = New System.Drawing.Size(98, 21)
        Me.txtport.TabIndex = 36
        '
        'cboInterface
        '
        Me.cboInterface.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboInterface.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem23.DataValue = "ValueListItem0"
        ValueListItem23.DisplayText = "Any"
        Me.cboInterface.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem23})
        Me.cboInterface.Location = New System.Drawing.Point(120, 27)
        Me.cboInterface.Name = "cboInterface"
        Me.cboInterface.Size = New System.Drawing.Size(144, 21)
        Me.cboInterface.TabIndex = 35
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(567, 248)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "TFTP Server Settings"
        CType(Me.picInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOptions.ResumeLayout(False)
        CType(Me.picServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAlert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSecurity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.pnlGeneral, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlGeneral.ResumeLayout(False)
        Me.pnlGeneral.PerformLayout()
        CType(Me.cboDisplayLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboLoggingMethod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboLoggingLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFileAccess, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPath, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtClientPath, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtChangeMethod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlSecurity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSecurity.ResumeLayout(False)
        Me.pnlSecurity.PerformLayout()
        CType(Me.txtAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnlAlert, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAlert.ResumeLayout(False)
        Me.pnlAlert.PerformLayout()
        CType(Me.pnlServer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlServer.ResumeLayout(False)
        Me.pnlServer.PerformLayout()
        CType(Me.txtResend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboInterface, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents picSecurity As System.Windows.Forms.PictureBox
    Private WithEvents picGeneral As System.Windows.Forms.PictureBox
    Private WithEvents picAlert As System.Windows.Forms.PictureBox
    Private WithEvents picServer As System.Windows.Forms.PictureBox
#Region "Other Declarations"
    Public lstIPs As System.Windows.Forms.ListBox
    Private lblBlockedIPs As System.Windows.Forms.Label
    Private lblAddress As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnok As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btncancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents pnlGeneral As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents pnlServer As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents pnlSecurity As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents pnlAlert As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtAddress As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnRemove As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnAdd As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnClientPath As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnBrowse As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnMethodPath As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cboDisplayLevel As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboLoggingMethod As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboLoggingLevel As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboFileAccess As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtPath As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtClientPath As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtChangeMethod As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtport As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cboInterface As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtResend As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtTimeout As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents chkTFTPOptions As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkRRQWRQCheck As Infragistics.Win.UltraWinEditors.UltraCheckEditor
#End Region

    Private lblFileAccess As System.Windows.Forms.Label
    Private lblDisplayLevel As System.Windows.Forms.Label
    Private lblLoggingLevel As System.Windows.Forms.Label
    Private lblPath As System.Windows.Forms.Label
    Private folderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Private lblPort As System.Windows.Forms.Label
    Private lblInterface As System.Windows.Forms.Label
    Private lblTimeout As System.Windows.Forms.Label
    Private lblResend As System.Windows.Forms.Label
    Private lblLoggingMethod As System.Windows.Forms.Label
    Private lblChangeMethod As System.Windows.Forms.Label
    Private saveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Public chkAlert As System.Windows.Forms.CheckBox
    Private EventToolTip As System.Windows.Forms.ToolTip
    Private picInfo As System.Windows.Forms.PictureBox
    Public chkFadeAlert As System.Windows.Forms.CheckBox
    Private lblTFTPClientLocation As System.Windows.Forms.Label
    Public chkCloseAlert As System.Windows.Forms.CheckBox
    Public chkTransparent As System.Windows.Forms.CheckBox
    Private pnlOptions As System.Windows.Forms.Panel
End Class
End Namespace
