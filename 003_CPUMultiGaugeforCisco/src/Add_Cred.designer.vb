<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_Cred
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_Cred))
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtScriptedTelnetIdent = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txt_noteinsidenote = New Infragistics.Win.Misc.UltraLabel()
        Me.telnet_authentication_type = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.txt_scripted_telnet_password = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.txt_scripted_telnet_username = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.scripted_telnet_UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.scripted_telnet_RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.btnaddip = New Infragistics.Win.Misc.UltraButton()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btndeleteip = New Infragistics.Win.Misc.UltraButton()
        Me.lsbxIpAddresses = New System.Windows.Forms.ListBox()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.btnOK = New Infragistics.Win.Misc.UltraButton()
        Me.btnCancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtEncryptPass = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtAuthPass = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbEncrypt = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmbAuth = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUsername = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtCred = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtCommunity = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txtScriptedTelnetIdent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.telnet_authentication_type, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_scripted_telnet_password, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_scripted_telnet_username, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEncryptPass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAuthPass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbEncrypt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbAuth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUsername, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCred, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCommunity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel12)
        Me.UltraGroupBox1.Controls.Add(Me.txtScriptedTelnetIdent)
        Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraGroupBox1.Controls.Add(Me.telnet_authentication_type)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel11)
        Me.UltraGroupBox1.Controls.Add(Me.txt_scripted_telnet_password)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel10)
        Me.UltraGroupBox1.Controls.Add(Me.txt_scripted_telnet_username)
        Me.UltraGroupBox1.Controls.Add(Me.scripted_telnet_UltraLabel10)
        Me.UltraGroupBox1.Controls.Add(Me.scripted_telnet_RadioButton3)
        Me.UltraGroupBox1.Controls.Add(Me.btnaddip)
        Me.UltraGroupBox1.Controls.Add(Me.btndeleteip)
        Me.UltraGroupBox1.Controls.Add(Me.lsbxIpAddresses)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel9)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox1.Controls.Add(Me.RadioButton2)
        Me.UltraGroupBox1.Controls.Add(Me.RadioButton1)
        Me.UltraGroupBox1.Controls.Add(Me.btnOK)
        Me.UltraGroupBox1.Controls.Add(Me.btnCancel)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox1.Controls.Add(Me.txtEncryptPass)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox1.Controls.Add(Me.txtAuthPass)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox1.Controls.Add(Me.cmbEncrypt)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox1.Controls.Add(Me.cmbAuth)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Controls.Add(Me.txtUsername)
        Me.UltraGroupBox1.Controls.Add(Me.txtCred)
        Me.UltraGroupBox1.Controls.Add(Me.txtCommunity)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(639, 560)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'UltraLabel12
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel12.Appearance = Appearance1
        Me.UltraLabel12.Location = New System.Drawing.Point(56, 354)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(381, 16)
        Me.UltraLabel12.TabIndex = 18
        Me.UltraLabel12.Text = "Telnet Login Identifier:  (A unique name to reference the Telnet login info)"
        '
        'txtScriptedTelnetIdent
        '
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BackColorDisabled = System.Drawing.SystemColors.InactiveCaptionText
        Me.txtScriptedTelnetIdent.Appearance = Appearance2
        Me.txtScriptedTelnetIdent.BackColor = System.Drawing.SystemColors.Window
        Me.txtScriptedTelnetIdent.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtScriptedTelnetIdent.Location = New System.Drawing.Point(55, 370)
        Me.txtScriptedTelnetIdent.Name = "txtScriptedTelnetIdent"
        Me.txtScriptedTelnetIdent.Size = New System.Drawing.Size(372, 21)
        Me.txtScriptedTelnetIdent.TabIndex = 19
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Controls.Add(Me.txt_noteinsidenote)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(255, 451)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(171, 84)
        Me.UltraGroupBox2.TabIndex = 26
        Me.UltraGroupBox2.Text = "Note"
        Me.UltraGroupBox2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'txt_noteinsidenote
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.txt_noteinsidenote.Appearance = Appearance3
        Me.txt_noteinsidenote.Location = New System.Drawing.Point(19, 24)
        Me.txt_noteinsidenote.Name = "txt_noteinsidenote"
        Me.txt_noteinsidenote.Size = New System.Drawing.Size(137, 43)
        Me.txt_noteinsidenote.TabIndex = 0
        Me.txt_noteinsidenote.Text = "Telnet scripts are configured within the tool, if supported."
        '
        'telnet_authentication_type
        '
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.BackColorDisabled = System.Drawing.SystemColors.InactiveCaptionText
        Me.telnet_authentication_type.Appearance = Appearance4
        Me.telnet_authentication_type.BackColor = System.Drawing.SystemColors.Window
        Me.telnet_authentication_type.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.telnet_authentication_type.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem1.DataValue = "ValueListItem0"
        ValueListItem1.DisplayText = "Telnet"
        ValueListItem2.DataValue = "ValueListItem1"
        ValueListItem2.DisplayText = "SSH"
        Me.telnet_authentication_type.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.telnet_authentication_type.Location = New System.Drawing.Point(56, 515)
        Me.telnet_authentication_type.Name = "telnet_authentication_type"
        Me.telnet_authentication_type.Size = New System.Drawing.Size(164, 21)
        Me.telnet_authentication_type.TabIndex = 25
        Me.telnet_authentication_type.Text = "Telnet"
        '
        'UltraLabel11
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel11.Appearance = Appearance5
        Me.UltraLabel11.Location = New System.Drawing.Point(54, 498)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(120, 14)
        Me.UltraLabel11.TabIndex = 24
        Me.UltraLabel11.Text = "Connection Type :"
        '
        'txt_scripted_telnet_password
        '
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.BackColorDisabled = System.Drawing.SystemColors.InactiveCaptionText
        Me.txt_scripted_telnet_password.Appearance = Appearance6
        Me.txt_scripted_telnet_password.BackColor = System.Drawing.SystemColors.Window
        Me.txt_scripted_telnet_password.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txt_scripted_telnet_password.Location = New System.Drawing.Point(54, 464)
        Me.txt_scripted_telnet_password.Name = "txt_scripted_telnet_password"
        Me.txt_scripted_telnet_password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_scripted_telnet_password.Size = New System.Drawing.Size(165, 21)
        Me.txt_scripted_telnet_password.TabIndex = 23
        '
        'UltraLabel10
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel10.Appearance = Appearance7
        Me.UltraLabel10.Location = New System.Drawing.Point(54, 445)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(199, 17)
        Me.UltraLabel10.TabIndex = 22
        Me.UltraLabel10.Text = "Telnet Password : (Required)"
        '
        'txt_scripted_telnet_username
        '
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.BackColorDisabled = System.Drawing.SystemColors.InactiveCaptionText
        Me.txt_scripted_telnet_username.Appearance = Appearance8
        Me.txt_scripted_telnet_username.BackColor = System.Drawing.SystemColors.Window
        Me.txt_scripted_telnet_username.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txt_scripted_telnet_username.Location = New System.Drawing.Point(54, 418)
        Me.txt_scripted_telnet_username.Name = "txt_scripted_telnet_username"
        Me.txt_scripted_telnet_username.Size = New System.Drawing.Size(372, 21)
        Me.txt_scripted_telnet_username.TabIndex = 21
        '
        'scripted_telnet_UltraLabel10
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Me.scripted_telnet_UltraLabel10.Appearance = Appearance9
        Me.scripted_telnet_UltraLabel10.Location = New System.Drawing.Point(54, 397)
        Me.scripted_telnet_UltraLabel10.Name = "scripted_telnet_UltraLabel10"
        Me.scripted_telnet_UltraLabel10.Size = New System.Drawing.Size(371, 15)
        Me.scripted_telnet_UltraLabel10.TabIndex = 20
        Me.scripted_telnet_UltraLabel10.Text = "Telnet UserName : (Optional)"
        '
        'scripted_telnet_RadioButton3
        '
        Me.scripted_telnet_RadioButton3.AutoSize = True
        Me.scripted_telnet_RadioButton3.BackColor = System.Drawing.Color.Transparent
        Me.scripted_telnet_RadioButton3.Location = New System.Drawing.Point(22, 331)
        Me.scripted_telnet_RadioButton3.Name = "scripted_telnet_RadioButton3"
        Me.scripted_telnet_RadioButton3.Size = New System.Drawing.Size(212, 17)
        Me.scripted_telnet_RadioButton3.TabIndex = 17
        Me.scripted_telnet_RadioButton3.Text = "Scripted Telnet (For Cisco devices only)"
        Me.scripted_telnet_RadioButton3.UseVisualStyleBackColor = False
        '
        'btnaddip
        '
        Appearance10.Image = "Pluss.jpg"
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnaddip.Appearance = Appearance10
        Me.btnaddip.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnaddip.ImageList = Me.ImageList1
        Me.btnaddip.ImageTransparentColor = System.Drawing.Color.White
        Me.btnaddip.Location = New System.Drawing.Point(561, 464)
        Me.btnaddip.Name = "btnaddip"
        Me.btnaddip.Size = New System.Drawing.Size(30, 30)
        Me.btnaddip.TabIndex = 29
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Pluss.jpg")
        Me.ImageList1.Images.SetKeyName(1, "Minuss.jpg")
        '
        'btndeleteip
        '
        Appearance11.Image = "Minuss.jpg"
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btndeleteip.Appearance = Appearance11
        Me.btndeleteip.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btndeleteip.ImageList = Me.ImageList1
        Me.btndeleteip.ImageTransparentColor = System.Drawing.Color.White
        Me.btndeleteip.Location = New System.Drawing.Point(597, 464)
        Me.btndeleteip.Name = "btndeleteip"
        Me.btndeleteip.Size = New System.Drawing.Size(30, 29)
        Me.btndeleteip.TabIndex = 30
        '
        'lsbxIpAddresses
        '
        Me.lsbxIpAddresses.FormattingEnabled = True
        Me.lsbxIpAddresses.Location = New System.Drawing.Point(446, 38)
        Me.lsbxIpAddresses.Name = "lsbxIpAddresses"
        Me.lsbxIpAddresses.ScrollAlwaysVisible = True
        Me.lsbxIpAddresses.Size = New System.Drawing.Size(181, 420)
        Me.lsbxIpAddresses.TabIndex = 28
        '
        'UltraLabel2
        '
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel2.Appearance = Appearance12
        Me.UltraLabel2.Location = New System.Drawing.Point(446, 16)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(181, 16)
        Me.UltraLabel2.TabIndex = 27
        Me.UltraLabel2.Text = "Associated (paired) IP Addresses:"
        '
        'UltraLabel9
        '
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Appearance13.TextHAlignAsString = "Left"
        Me.UltraLabel9.Appearance = Appearance13
        Me.UltraLabel9.Location = New System.Drawing.Point(56, 281)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(281, 30)
        Me.UltraLabel9.TabIndex = 16
        Me.UltraLabel9.Text = "Note: SNMP Discovery is required for SNMPv3, and is automatically performed when " & _
            "using SNMPv3"
        '
        'UltraLabel8
        '
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel8.Appearance = Appearance14
        Me.UltraLabel8.Location = New System.Drawing.Point(54, 34)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(100, 16)
        Me.UltraLabel8.TabIndex = 1
        Me.UltraLabel8.Text = "Community String :"
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton2.Location = New System.Drawing.Point(22, 87)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(147, 17)
        Me.RadioButton2.TabIndex = 3
        Me.RadioButton2.Text = "SNMP Version 3 Security:"
        Me.RadioButton2.UseVisualStyleBackColor = False
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.BackColor = System.Drawing.Color.Transparent
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(22, 11)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(156, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "SNMP Version 1-2 Security:"
        Me.RadioButton1.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnOK.Location = New System.Drawing.Point(537, 531)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(90, 23)
        Me.btnOK.TabIndex = 31
        Me.btnOK.Text = "&Save && Close"
        '
        'btnCancel
        '
        Me.btnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnCancel.Location = New System.Drawing.Point(456, 531)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 32
        Me.btnCancel.Text = "&Cancel"
        '
        'UltraLabel7
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel7.Appearance = Appearance15
        Me.UltraLabel7.Location = New System.Drawing.Point(264, 237)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(142, 17)
        Me.UltraLabel7.TabIndex = 14
        Me.UltraLabel7.Text = "Encryption Password :"
        '
        'txtEncryptPass
        '
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.BackColorDisabled = System.Drawing.SystemColors.InactiveCaptionText
        Me.txtEncryptPass.Appearance = Appearance16
        Me.txtEncryptPass.BackColor = System.Drawing.SystemColors.Window
        Me.txtEncryptPass.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtEncryptPass.Location = New System.Drawing.Point(263, 254)
        Me.txtEncryptPass.Name = "txtEncryptPass"
        Me.txtEncryptPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtEncryptPass.Size = New System.Drawing.Size(165, 21)
        Me.txtEncryptPass.TabIndex = 15
        '
        'UltraLabel6
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel6.Appearance = Appearance17
        Me.UltraLabel6.Location = New System.Drawing.Point(56, 237)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(142, 17)
        Me.UltraLabel6.TabIndex = 12
        Me.UltraLabel6.Text = "Authentication Password :"
        '
        'txtAuthPass
        '
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.BackColorDisabled = System.Drawing.SystemColors.InactiveCaptionText
        Me.txtAuthPass.Appearance = Appearance18
        Me.txtAuthPass.BackColor = System.Drawing.SystemColors.Window
        Me.txtAuthPass.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtAuthPass.Location = New System.Drawing.Point(55, 254)
        Me.txtAuthPass.Name = "txtAuthPass"
        Me.txtAuthPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtAuthPass.Size = New System.Drawing.Size(165, 21)
        Me.txtAuthPass.TabIndex = 13
        '
        'UltraLabel5
        '
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel5.Appearance = Appearance19
        Me.UltraLabel5.Location = New System.Drawing.Point(262, 195)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(100, 14)
        Me.UltraLabel5.TabIndex = 10
        Me.UltraLabel5.Text = "Encryption Type :"
        '
        'cmbEncrypt
        '
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.BackColorDisabled = System.Drawing.SystemColors.InactiveCaptionText
        Me.cmbEncrypt.Appearance = Appearance20
        Me.cmbEncrypt.BackColor = System.Drawing.SystemColors.Window
        Me.cmbEncrypt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cmbEncrypt.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem3.DataValue = "ValueListItem0"
        ValueListItem3.DisplayText = "No Encryption"
        ValueListItem4.DataValue = "ValueListItem1"
        ValueListItem4.DisplayText = "DES - 56 bit"
        ValueListItem5.DataValue = "ValueListItem2"
        ValueListItem5.DisplayText = "AES - 128 bit"
        Me.cmbEncrypt.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem4, ValueListItem5})
        Me.cmbEncrypt.Location = New System.Drawing.Point(263, 210)
        Me.cmbEncrypt.Name = "cmbEncrypt"
        Me.cmbEncrypt.Size = New System.Drawing.Size(164, 21)
        Me.cmbEncrypt.TabIndex = 11
        '
        'UltraLabel4
        '
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Appearance = Appearance21
        Me.UltraLabel4.Location = New System.Drawing.Point(55, 195)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(120, 14)
        Me.UltraLabel4.TabIndex = 8
        Me.UltraLabel4.Text = "Authentication Type :"
        '
        'cmbAuth
        '
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.BackColorDisabled = System.Drawing.SystemColors.InactiveCaptionText
        Me.cmbAuth.Appearance = Appearance22
        Me.cmbAuth.BackColor = System.Drawing.SystemColors.Window
        Me.cmbAuth.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cmbAuth.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem6.DataValue = "ValueListItem0"
        ValueListItem6.DisplayText = "No Authentication"
        ValueListItem7.DataValue = "ValueListItem1"
        ValueListItem7.DisplayText = "MD5"
        ValueListItem8.DataValue = "ValueListItem2"
        ValueListItem8.DisplayText = "SHA1"
        Me.cmbAuth.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem6, ValueListItem7, ValueListItem8})
        Me.cmbAuth.Location = New System.Drawing.Point(56, 210)
        Me.cmbAuth.Name = "cmbAuth"
        Me.cmbAuth.Size = New System.Drawing.Size(164, 21)
        Me.cmbAuth.TabIndex = 9
        '
        'UltraLabel3
        '
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel3.Appearance = Appearance23
        Me.UltraLabel3.Location = New System.Drawing.Point(55, 153)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(371, 15)
        Me.UltraLabel3.TabIndex = 6
        Me.UltraLabel3.Text = "UserName : (User Name that will be used for device access)"
        '
        'UltraLabel1
        '
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance24
        Me.UltraLabel1.Location = New System.Drawing.Point(55, 110)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(372, 16)
        Me.UltraLabel1.TabIndex = 4
        Me.UltraLabel1.Text = "Credential Set :  (A unique Name to refrence this specific Credential Set)"
        '
        'txtUsername
        '
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BackColorDisabled = System.Drawing.SystemColors.InactiveCaptionText
        Me.txtUsername.Appearance = Appearance25
        Me.txtUsername.BackColor = System.Drawing.SystemColors.Window
        Me.txtUsername.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtUsername.Location = New System.Drawing.Point(54, 168)
        Me.txtUsername.Name = "txtUsername"
        Me.txtUsername.Size = New System.Drawing.Size(372, 21)
        Me.txtUsername.TabIndex = 7
        '
        'txtCred
        '
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.BackColorDisabled = System.Drawing.SystemColors.InactiveCaptionText
        Me.txtCred.Appearance = Appearance26
        Me.txtCred.BackColor = System.Drawing.SystemColors.Window
        Me.txtCred.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtCred.Location = New System.Drawing.Point(54, 126)
        Me.txtCred.Name = "txtCred"
        Me.txtCred.Size = New System.Drawing.Size(372, 21)
        Me.txtCred.TabIndex = 5
        '
        'txtCommunity
        '
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Appearance27.BackColorDisabled = System.Drawing.SystemColors.InactiveCaptionText
        Me.txtCommunity.Appearance = Appearance27
        Me.txtCommunity.BackColor = System.Drawing.SystemColors.Window
        Me.txtCommunity.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtCommunity.Location = New System.Drawing.Point(54, 56)
        Me.txtCommunity.Name = "txtCommunity"
        Me.txtCommunity.Size = New System.Drawing.Size(372, 21)
        Me.txtCommunity.TabIndex = 2
        '
        'Add_Cred
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(639, 560)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Add_Cred"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Add Security (Credential Set) Entry"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.txtScriptedTelnetIdent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        CType(Me.telnet_authentication_type, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_scripted_telnet_password, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_scripted_telnet_username, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEncryptPass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAuthPass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbEncrypt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbAuth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsername, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCred, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCommunity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtCommunity As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtUsername As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtCred As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtAuthPass As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmbEncrypt As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmbAuth As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtEncryptPass As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents btnaddip As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btndeleteip As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lsbxIpAddresses As System.Windows.Forms.ListBox
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents scripted_telnet_UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents scripted_telnet_RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents txt_scripted_telnet_username As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txt_scripted_telnet_password As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents telnet_authentication_type As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txt_noteinsidenote As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtScriptedTelnetIdent As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
