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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Obtains IP address and whois of host name", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Obtains IP address and whois of host name", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Obtains IP address and whois of host name", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("DNS : Domain Name System", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim UltraToolTipInfo5 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("RIRs : Regional Internet Registries", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo6 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("RIRs : Regional Internet Registries", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo7 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("DNS : Domain Name System", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim UltraToolTipInfo8 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Obtains IP address and whois of host name", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim UltraToolTipInfo9 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolTipInfo10 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Obtains IP address and whois of host name", Infragistics.Win.ToolTipImage.[Default], Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("About")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Export")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print Preview")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("About")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("7About")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Contents")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Submit Feedback")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print Preview")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Export")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Text File")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Text File")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("HTML File")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("7About")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Contents")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Submit Feedback")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnCopy = New Infragistics.Win.Misc.UltraButton
        Me.txtdisplayinfo = New System.Windows.Forms.TextBox
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.btnDeletRIR = New Infragistics.Win.Misc.UltraButton
        Me.btnDeletDNS = New Infragistics.Win.Misc.UltraButton
        Me.cmbDNSWhoisServer = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cmbNetWhoIsServer = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblrirs = New Infragistics.Win.Misc.UltraLabel
        Me.lbldns = New Infragistics.Win.Misc.UltraLabel
        Me.optsetQuery = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton
        Me.txtIpv4Address = New Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
        Me.optsetipv = New Infragistics.Win.UltraWinEditors.UltraOptionSet
        Me.btnHostLkUp = New Infragistics.Win.Misc.UltraButton
        Me.btnAdressLkup = New Infragistics.Win.Misc.UltraButton
        Me.lblPing = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.txtHostname = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LstBxHosts = New System.Windows.Forms.ListBox
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.DNS_Who_Is_Plus_Fill_Panel = New System.Windows.Forms.Panel
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog
        Me.Ipinfo1 = New nsoftware.IPWorks.Ipinfo(Me.components)
        Me.Ipinfo2 = New nsoftware.IPWorks.Ipinfo(Me.components)
        Me.Whois1 = New nsoftware.IPWorks.Whois(Me.components)
        Me.Http1 = New nsoftware.IPWorks.Http(Me.components)
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.cmbDNSWhoisServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbNetWhoIsServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optsetQuery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optsetipv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHostname, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DNS_Who_Is_Plus_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox1.Appearance = Appearance1
        Me.UltraGroupBox1.Controls.Add(Me.btnCopy)
        Me.UltraGroupBox1.Controls.Add(Me.txtdisplayinfo)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox1.Controls.Add(Me.btnDeletRIR)
        Me.UltraGroupBox1.Controls.Add(Me.btnDeletDNS)
        Me.UltraGroupBox1.Controls.Add(Me.cmbDNSWhoisServer)
        Me.UltraGroupBox1.Controls.Add(Me.cmbNetWhoIsServer)
        Me.UltraGroupBox1.Controls.Add(Me.lblrirs)
        Me.UltraGroupBox1.Controls.Add(Me.lbldns)
        Me.UltraGroupBox1.Controls.Add(Me.optsetQuery)
        Me.UltraGroupBox1.Controls.Add(Me.UltraButton1)
        Me.UltraGroupBox1.Controls.Add(Me.txtIpv4Address)
        Me.UltraGroupBox1.Controls.Add(Me.optsetipv)
        Me.UltraGroupBox1.Controls.Add(Me.btnHostLkUp)
        Me.UltraGroupBox1.Controls.Add(Me.btnAdressLkup)
        Me.UltraGroupBox1.Controls.Add(Me.lblPing)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Controls.Add(Me.txtHostname)
        Me.UltraGroupBox1.Controls.Add(Me.LstBxHosts)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(805, 572)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'btnCopy
        '
        Me.btnCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopy.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.btnCopy.Location = New System.Drawing.Point(6, 538)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(114, 28)
        Me.btnCopy.TabIndex = 26
        Me.btnCopy.Text = "&C&opy To ClipBoard"
        UltraToolTipInfo1.ToolTipText = "Obtains IP address and whois of host name"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnCopy, UltraToolTipInfo1)
        '
        'txtdisplayinfo
        '
        Me.txtdisplayinfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtdisplayinfo.BackColor = System.Drawing.Color.White
        Me.txtdisplayinfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdisplayinfo.Location = New System.Drawing.Point(12, 161)
        Me.txtdisplayinfo.Multiline = True
        Me.txtdisplayinfo.Name = "txtdisplayinfo"
        Me.txtdisplayinfo.ReadOnly = True
        Me.txtdisplayinfo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtdisplayinfo.Size = New System.Drawing.Size(780, 374)
        Me.txtdisplayinfo.TabIndex = 25
        '
        'UltraLabel6
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.TextHAlignAsString = "Right"
        Me.UltraLabel6.Appearance = Appearance2
        Me.UltraLabel6.Location = New System.Drawing.Point(523, 12)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(90, 12)
        Me.UltraLabel6.TabIndex = 24
        Me.UltraLabel6.Text = "WhoIs Servers:"
        '
        'btnDeletRIR
        '
        Me.btnDeletRIR.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeletRIR.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.btnDeletRIR.Location = New System.Drawing.Point(275, 109)
        Me.btnDeletRIR.Name = "btnDeletRIR"
        Me.btnDeletRIR.Size = New System.Drawing.Size(68, 22)
        Me.btnDeletRIR.TabIndex = 23
        Me.btnDeletRIR.Text = "Delete"
        UltraToolTipInfo2.ToolTipText = "Obtains IP address and whois of host name"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnDeletRIR, UltraToolTipInfo2)
        Me.btnDeletRIR.Visible = False
        '
        'btnDeletDNS
        '
        Me.btnDeletDNS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeletDNS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.btnDeletDNS.Location = New System.Drawing.Point(540, 110)
        Me.btnDeletDNS.Name = "btnDeletDNS"
        Me.btnDeletDNS.Size = New System.Drawing.Size(68, 21)
        Me.btnDeletDNS.TabIndex = 22
        Me.btnDeletDNS.Text = "Delete"
        UltraToolTipInfo3.ToolTipText = "Obtains IP address and whois of host name"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnDeletDNS, UltraToolTipInfo3)
        Me.btnDeletDNS.Visible = False
        '
        'cmbDNSWhoisServer
        '
        Me.cmbDNSWhoisServer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        ValueListItem1.DataValue = "ValueListItem0"
        ValueListItem1.DisplayText = "NETWORK SOLUTIONS"
        ValueListItem2.DataValue = "ValueListItem1"
        ValueListItem2.DisplayText = "MarkMonitor"
        Me.cmbDNSWhoisServer.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.cmbDNSWhoisServer.Location = New System.Drawing.Point(349, 109)
        Me.cmbDNSWhoisServer.Name = "cmbDNSWhoisServer"
        Me.cmbDNSWhoisServer.Size = New System.Drawing.Size(185, 21)
        Me.cmbDNSWhoisServer.TabIndex = 20
        UltraToolTipInfo4.ToolTipText = "DNS : Domain Name System"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmbDNSWhoisServer, UltraToolTipInfo4)
        '
        'cmbNetWhoIsServer
        '
        Me.cmbNetWhoIsServer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        ValueListItem3.DataValue = "ARIN"
        ValueListItem3.DisplayText = "ARIN"
        ValueListItem4.DataValue = "InterNIC"
        ValueListItem4.DisplayText = "InterNIC"
        ValueListItem5.DataValue = "RIPE"
        ValueListItem5.DisplayText = "RIPE"
        ValueListItem6.DataValue = "---------------------"
        ValueListItem6.DisplayText = "---------------------"
        Me.cmbNetWhoIsServer.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem4, ValueListItem5, ValueListItem6})
        Me.cmbNetWhoIsServer.Location = New System.Drawing.Point(84, 109)
        Me.cmbNetWhoIsServer.Name = "cmbNetWhoIsServer"
        Me.cmbNetWhoIsServer.Size = New System.Drawing.Size(185, 21)
        Me.cmbNetWhoIsServer.TabIndex = 19
        UltraToolTipInfo5.ToolTipText = "RIRs : Regional Internet Registries"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.cmbNetWhoIsServer, UltraToolTipInfo5)
        '
        'lblrirs
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.TextHAlignAsString = "Left"
        Me.lblrirs.Appearance = Appearance3
        Me.lblrirs.Location = New System.Drawing.Point(84, 91)
        Me.lblrirs.Name = "lblrirs"
        Me.lblrirs.Size = New System.Drawing.Size(116, 12)
        Me.lblrirs.TabIndex = 18
        Me.lblrirs.Text = "RIRs WhoIs Server:"
        UltraToolTipInfo6.ToolTipText = "RIRs : Regional Internet Registries"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.lblrirs, UltraToolTipInfo6)
        '
        'lbldns
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.TextHAlignAsString = "Left"
        Me.lbldns.Appearance = Appearance4
        Me.lbldns.Location = New System.Drawing.Point(349, 91)
        Me.lbldns.Name = "lbldns"
        Me.lbldns.Size = New System.Drawing.Size(124, 12)
        Me.lbldns.TabIndex = 17
        Me.lbldns.Text = "DNS WhoIs Server:"
        UltraToolTipInfo7.ToolTipText = "DNS : Domain Name System"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.lbldns, UltraToolTipInfo7)
        '
        'optsetQuery
        '
        Me.optsetQuery.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optsetQuery.CheckedIndex = 0
        ValueListItem7.DataValue = "Default Item"
        ValueListItem7.DisplayText = "Both"
        ValueListItem8.DataValue = "ValueListItem1"
        ValueListItem8.DisplayText = "RIRs"
        ValueListItem9.DataValue = "ValueListItem2"
        ValueListItem9.DisplayText = "DNS"
        Me.optsetQuery.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem7, ValueListItem8, ValueListItem9})
        Me.optsetQuery.Location = New System.Drawing.Point(555, 30)
        Me.optsetQuery.Name = "optsetQuery"
        Me.optsetQuery.Size = New System.Drawing.Size(53, 56)
        Me.optsetQuery.TabIndex = 16
        Me.optsetQuery.Text = "Both"
        '
        'UltraButton1
        '
        Me.UltraButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.UltraButton1.Location = New System.Drawing.Point(126, 538)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(92, 28)
        Me.UltraButton1.TabIndex = 14
        Me.UltraButton1.Text = "&Clear All"
        UltraToolTipInfo8.ToolTipText = "Obtains IP address and whois of host name"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraButton1, UltraToolTipInfo8)
        '
        'txtIpv4Address
        '
        Me.txtIpv4Address.Location = New System.Drawing.Point(133, 55)
        Me.txtIpv4Address.Name = "txtIpv4Address"
        Me.txtIpv4Address.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtIpv4Address.Size = New System.Drawing.Size(240, 20)
        Me.txtIpv4Address.TabIndex = 13
        '
        'optsetipv
        '
        Me.optsetipv.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optsetipv.CheckedIndex = 0
        ValueListItem10.DataValue = "Default Item"
        ValueListItem10.DisplayText = "IPv4"
        ValueListItem11.DataValue = "ValueListItem1"
        ValueListItem11.DisplayText = "IPv6"
        Me.optsetipv.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem10, ValueListItem11})
        Me.optsetipv.Location = New System.Drawing.Point(84, 51)
        Me.optsetipv.Name = "optsetipv"
        Me.optsetipv.Size = New System.Drawing.Size(43, 44)
        Me.optsetipv.TabIndex = 11
        Me.optsetipv.Text = "IPv4"
        '
        'btnHostLkUp
        '
        Me.btnHostLkUp.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.btnHostLkUp.Location = New System.Drawing.Point(379, 54)
        Me.btnHostLkUp.Name = "btnHostLkUp"
        Me.btnHostLkUp.Size = New System.Drawing.Size(138, 22)
        Me.btnHostLkUp.TabIndex = 7
        Me.btnHostLkUp.Text = "&Reverse DNS Lookup"
        UltraToolTipInfo9.ToolTipTextFormatted = "Performs Reverse DNS using IP Address in Box"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnHostLkUp, UltraToolTipInfo9)
        '
        'btnAdressLkup
        '
        Appearance5.FontData.BoldAsString = "True"
        Me.btnAdressLkup.Appearance = Appearance5
        Me.btnAdressLkup.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007Button
        Me.btnAdressLkup.Location = New System.Drawing.Point(377, 16)
        Me.btnAdressLkup.Name = "btnAdressLkup"
        Me.btnAdressLkup.Size = New System.Drawing.Size(138, 22)
        Me.btnAdressLkup.TabIndex = 6
        Me.btnAdressLkup.Text = "WhoIs &Query"
        UltraToolTipInfo10.ToolTipText = "Obtains IP address and whois of host name"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnAdressLkup, UltraToolTipInfo10)
        '
        'lblPing
        '
        Me.lblPing.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.TextHAlignAsString = "Center"
        Me.lblPing.Appearance = Appearance6
        Me.lblPing.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.lblPing.Location = New System.Drawing.Point(12, 136)
        Me.lblPing.Name = "lblPing"
        Me.lblPing.Size = New System.Drawing.Size(781, 19)
        Me.lblPing.TabIndex = 5
        Me.lblPing.Text = "--->  Query Results  <---"
        '
        'UltraLabel2
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance7
        Me.UltraLabel2.Location = New System.Drawing.Point(3, 58)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(75, 12)
        Me.UltraLabel2.TabIndex = 4
        Me.UltraLabel2.Text = "IP Address :"
        '
        'UltraLabel1
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance8
        Me.UltraLabel1.Location = New System.Drawing.Point(50, 24)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(75, 12)
        Me.UltraLabel1.TabIndex = 3
        Me.UltraLabel1.Text = "Host Name :"
        '
        'txtHostname
        '
        Me.txtHostname.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtHostname.Location = New System.Drawing.Point(133, 17)
        Me.txtHostname.Name = "txtHostname"
        Me.txtHostname.Size = New System.Drawing.Size(238, 21)
        Me.txtHostname.TabIndex = 1
        '
        'LstBxHosts
        '
        Me.LstBxHosts.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LstBxHosts.FormattingEnabled = True
        Me.LstBxHosts.Location = New System.Drawing.Point(633, 30)
        Me.LstBxHosts.Name = "LstBxHosts"
        Me.LstBxHosts.Size = New System.Drawing.Size(160, 56)
        Me.LstBxHosts.TabIndex = 10
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.TextHAlignAsString = "Left"
        Me.UltraLabel4.Appearance = Appearance9
        Me.UltraLabel4.Location = New System.Drawing.Point(633, 12)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(77, 16)
        Me.UltraLabel4.TabIndex = 9
        Me.UltraLabel4.Text = "History:"
        '
        'DNS_Who_Is_Plus_Fill_Panel
        '
        Me.DNS_Who_Is_Plus_Fill_Panel.Controls.Add(Me.UltraGroupBox1)
        Me.DNS_Who_Is_Plus_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.DNS_Who_Is_Plus_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DNS_Who_Is_Plus_Fill_Panel.Location = New System.Drawing.Point(0, 22)
        Me.DNS_Who_Is_Plus_Fill_Panel.Name = "DNS_Who_Is_Plus_Fill_Panel"
        Me.DNS_Who_Is_Plus_Fill_Panel.Size = New System.Drawing.Size(805, 572)
        Me.DNS_Who_Is_Plus_Fill_Panel.TabIndex = 0
        '
        '_DNS_Who_Is_Plus_Toolbars_Dock_Area_Left
        '
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 22)
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Left.Name = "_DNS_Who_Is_Plus_Toolbars_Dock_Area_Left"
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 572)
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_DNS_Who_Is_Plus_Toolbars_Dock_Area_Right
        '
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(805, 22)
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Right.Name = "_DNS_Who_Is_Plus_Toolbars_Dock_Area_Right"
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 572)
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_DNS_Who_Is_Plus_Toolbars_Dock_Area_Top
        '
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Top.Name = "_DNS_Who_Is_Plus_Toolbars_Dock_Area_Top"
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(805, 22)
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_DNS_Who_Is_Plus_Toolbars_Dock_Area_Bottom
        '
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 594)
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Bottom.Name = "_DNS_Who_Is_Plus_Toolbars_Dock_Area_Bottom"
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(805, 0)
        Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.Office2007
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Text File | *.txt"
        '
        'SaveFileDialog2
        '
        Me.SaveFileDialog2.Filter = "HTML File | *.html"
        '
        'Ipinfo1
        '
        Me.Ipinfo1.About = "IP*Works! V8 [Build 3203]"
        '
        'Ipinfo2
        '
        Me.Ipinfo2.About = "IP*Works! V8 [Build 3203]"
        '
        'Whois1
        '
        Me.Whois1.About = "IP*Works! V8 [Build 3203]"
        '
        'Http1
        '
        Me.Http1.About = "IP*Works! V8 [Build 3203]"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.FloatingSize = New System.Drawing.Size(100, 40)
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        PopupMenuTool3.SharedProps.Caption = "&File"
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool4, ButtonTool1, ButtonTool2, ButtonTool3})
        PopupMenuTool5.SharedProps.Caption = "&Help"
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, ButtonTool5, ButtonTool6})
        ButtonTool7.SharedProps.Caption = "E&xit"
        ButtonTool8.SharedProps.Caption = "&Print"
        ButtonTool9.SharedProps.Caption = "Print Preview"
        PopupMenuTool6.SharedProps.Caption = "Export"
        PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10})
        ButtonTool11.SharedProps.Caption = "Text File"
        ButtonTool12.SharedProps.Caption = "HTML File"
        ButtonTool13.SharedProps.Caption = "&About"
        ButtonTool14.SharedProps.Caption = "Contents"
        ButtonTool15.SharedProps.Caption = "Submit Feedback"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool3, PopupMenuTool5, ButtonTool7, ButtonTool8, ButtonTool9, PopupMenuTool6, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15})
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(805, 594)
        Me.Controls.Add(Me.DNS_Who_Is_Plus_Fill_Panel)
        Me.Controls.Add(Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._DNS_Who_Is_Plus_Toolbars_Dock_Area_Bottom)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(821, 391)
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DNS Who Is Plus"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.cmbDNSWhoisServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbNetWhoIsServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optsetQuery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optsetipv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHostname, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DNS_Who_Is_Plus_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtHostname As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblPing As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnHostLkUp As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnAdressLkup As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents DNS_Who_Is_Plus_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _DNS_Who_Is_Plus_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _DNS_Who_Is_Plus_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _DNS_Who_Is_Plus_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _DNS_Who_Is_Plus_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LstBxHosts As System.Windows.Forms.ListBox
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Ipinfo1 As nsoftware.IPWorks.Ipinfo
    Friend WithEvents Ipinfo2 As nsoftware.IPWorks.Ipinfo
    Friend WithEvents Whois1 As nsoftware.IPWorks.Whois
    Friend WithEvents optsetipv As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents txtIpv4Address As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents optsetQuery As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents lblrirs As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbldns As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmbDNSWhoisServer As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cmbNetWhoIsServer As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Http1 As nsoftware.IPWorks.Http
    Friend WithEvents btnDeletRIR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnDeletDNS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtdisplayinfo As System.Windows.Forms.TextBox
    Friend WithEvents btnCopy As Infragistics.Win.Misc.UltraButton
End Class
