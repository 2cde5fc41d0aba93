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
    Private lblFileAccess As System.Windows.Forms.Label
    Private lblDisplayLevel As System.Windows.Forms.Label
    Private lblLoggingLevel As System.Windows.Forms.Label
    Private lblPath As System.Windows.Forms.Label
    Private folderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Private lblTimeout As System.Windows.Forms.Label
    Private lblLoggingMethod As System.Windows.Forms.Label
    Private lblChangeMethod As System.Windows.Forms.Label
    Private saveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Private EventToolTip As System.Windows.Forms.ToolTip
    Private lblBlockSize As System.Windows.Forms.Label
    Private lblResend As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem21 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem22 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.lblFileAccess = New System.Windows.Forms.Label()
        Me.lblDisplayLevel = New System.Windows.Forms.Label()
        Me.lblLoggingLevel = New System.Windows.Forms.Label()
        Me.lblPath = New System.Windows.Forms.Label()
        Me.folderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.lblTimeout = New System.Windows.Forms.Label()
        Me.lblLoggingMethod = New System.Windows.Forms.Label()
        Me.lblChangeMethod = New System.Windows.Forms.Label()
        Me.saveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.EventToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.picInfo = New System.Windows.Forms.PictureBox()
        Me.lblBlockSize = New System.Windows.Forms.Label()
        Me.lblResend = New System.Windows.Forms.Label()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txtChangeMethod = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.chkFileSize = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.cboLoggingLevel = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboLoggingMethod = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboDisplayLevel = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboFileAccess = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtBlockSize = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtTimeout = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtResend = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtPath = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.btnMethodPath = New Infragistics.Win.Misc.UltraButton()
        Me.btnBrowse = New Infragistics.Win.Misc.UltraButton()
        Me.btnOK = New Infragistics.Win.Misc.UltraButton()
        Me.btnCancel = New Infragistics.Win.Misc.UltraButton()
        CType(Me.picInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txtChangeMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboLoggingLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboLoggingMethod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDisplayLevel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboFileAccess, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBlockSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtResend, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPath, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblFileAccess
        '
        Me.lblFileAccess.AutoSize = True
        Me.lblFileAccess.BackColor = System.Drawing.Color.Transparent
        Me.lblFileAccess.Location = New System.Drawing.Point(16, 62)
        Me.lblFileAccess.Name = "lblFileAccess"
        Me.lblFileAccess.Size = New System.Drawing.Size(94, 13)
        Me.lblFileAccess.TabIndex = 20
        Me.lblFileAccess.Text = "TFTP File Access:"
        '
        'lblDisplayLevel
        '
        Me.lblDisplayLevel.AutoSize = True
        Me.lblDisplayLevel.BackColor = System.Drawing.Color.Transparent
        Me.lblDisplayLevel.Location = New System.Drawing.Point(16, 94)
        Me.lblDisplayLevel.Name = "lblDisplayLevel"
        Me.lblDisplayLevel.Size = New System.Drawing.Size(126, 13)
        Me.lblDisplayLevel.TabIndex = 18
        Me.lblDisplayLevel.Text = "GUI Event Display Level:"
        '
        'lblLoggingLevel
        '
        Me.lblLoggingLevel.AutoSize = True
        Me.lblLoggingLevel.BackColor = System.Drawing.Color.Transparent
        Me.lblLoggingLevel.Location = New System.Drawing.Point(16, 190)
        Me.lblLoggingLevel.Name = "lblLoggingLevel"
        Me.lblLoggingLevel.Size = New System.Drawing.Size(108, 13)
        Me.lblLoggingLevel.TabIndex = 17
        Me.lblLoggingLevel.Text = "Logging Event Level:"
        '
        'lblPath
        '
        Me.lblPath.AutoSize = True
        Me.lblPath.BackColor = System.Drawing.Color.Transparent
        Me.lblPath.Location = New System.Drawing.Point(16, 11)
        Me.lblPath.Name = "lblPath"
        Me.lblPath.Size = New System.Drawing.Size(68, 13)
        Me.lblPath.TabIndex = 15
        Me.lblPath.Text = "Path to Files:"
        '
        'folderBrowserDialog1
        '
        Me.folderBrowserDialog1.Description = "Choose the TFTP root folder:"
        '
        'lblTimeout
        '
        Me.lblTimeout.AutoSize = True
        Me.lblTimeout.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeout.Location = New System.Drawing.Point(228, 158)
        Me.lblTimeout.Name = "lblTimeout"
        Me.lblTimeout.Size = New System.Drawing.Size(142, 13)
        Me.lblTimeout.TabIndex = 30
        Me.lblTimeout.Text = "Timeout Interval in Seconds:"
        '
        'lblLoggingMethod
        '
        Me.lblLoggingMethod.AutoSize = True
        Me.lblLoggingMethod.BackColor = System.Drawing.Color.Transparent
        Me.lblLoggingMethod.Location = New System.Drawing.Point(231, 190)
        Me.lblLoggingMethod.Name = "lblLoggingMethod"
        Me.lblLoggingMethod.Size = New System.Drawing.Size(87, 13)
        Me.lblLoggingMethod.TabIndex = 35
        Me.lblLoggingMethod.Text = "Logging Method:"
        '
        'lblChangeMethod
        '
        Me.lblChangeMethod.AutoSize = True
        Me.lblChangeMethod.BackColor = System.Drawing.Color.Transparent
        Me.lblChangeMethod.Location = New System.Drawing.Point(16, 222)
        Me.lblChangeMethod.Name = "lblChangeMethod"
        Me.lblChangeMethod.Size = New System.Drawing.Size(90, 13)
        Me.lblChangeMethod.TabIndex = 37
        Me.lblChangeMethod.Text = "Event Log Name:"
        '
        'saveFileDialog1
        '
        Me.saveFileDialog1.OverwritePrompt = False
        '
        'EventToolTip
        '
        Me.EventToolTip.ToolTipTitle = "testtitle"
        '
        'picInfo
        '
        Me.picInfo.BackColor = System.Drawing.Color.Transparent
        Me.picInfo.ErrorImage = Global.TFTP_Client_Plus.My.Resources.Resources.eventlogInfo
        Me.picInfo.Image = Global.TFTP_Client_Plus.My.Resources.Resources.eventlogInfo
        Me.picInfo.Location = New System.Drawing.Point(427, 220)
        Me.picInfo.Name = "picInfo"
        Me.picInfo.Size = New System.Drawing.Size(13, 19)
        Me.picInfo.TabIndex = 55
        Me.picInfo.TabStop = False
        Me.EventToolTip.SetToolTip(Me.picInfo, "test from pic")
        '
        'lblBlockSize
        '
        Me.lblBlockSize.AutoSize = True
        Me.lblBlockSize.BackColor = System.Drawing.Color.Transparent
        Me.lblBlockSize.Location = New System.Drawing.Point(16, 158)
        Me.lblBlockSize.Name = "lblBlockSize"
        Me.lblBlockSize.Size = New System.Drawing.Size(94, 13)
        Me.lblBlockSize.TabIndex = 43
        Me.lblBlockSize.Text = "Block Size (bytes):"
        '
        'lblResend
        '
        Me.lblResend.AutoSize = True
        Me.lblResend.BackColor = System.Drawing.Color.Transparent
        Me.lblResend.Location = New System.Drawing.Point(16, 126)
        Me.lblResend.Name = "lblResend"
        Me.lblResend.Size = New System.Drawing.Size(251, 13)
        Me.lblResend.TabIndex = 45
        Me.lblResend.Text = "Number of Seconds before Resending Last Packet:"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox1.Controls.Add(Me.txtChangeMethod)
        Me.UltraGroupBox1.Controls.Add(Me.chkFileSize)
        Me.UltraGroupBox1.Controls.Add(Me.cboLoggingLevel)
        Me.UltraGroupBox1.Controls.Add(Me.cboLoggingMethod)
        Me.UltraGroupBox1.Controls.Add(Me.cboDisplayLevel)
        Me.UltraGroupBox1.Controls.Add(Me.cboFileAccess)
        Me.UltraGroupBox1.Controls.Add(Me.picInfo)
        Me.UltraGroupBox1.Controls.Add(Me.txtBlockSize)
        Me.UltraGroupBox1.Controls.Add(Me.txtTimeout)
        Me.UltraGroupBox1.Controls.Add(Me.txtResend)
        Me.UltraGroupBox1.Controls.Add(Me.txtPath)
        Me.UltraGroupBox1.Controls.Add(Me.btnMethodPath)
        Me.UltraGroupBox1.Controls.Add(Me.btnBrowse)
        Me.UltraGroupBox1.Controls.Add(Me.btnOK)
        Me.UltraGroupBox1.Controls.Add(Me.btnCancel)
        Me.UltraGroupBox1.Controls.Add(Me.lblPath)
        Me.UltraGroupBox1.Controls.Add(Me.lblResend)
        Me.UltraGroupBox1.Controls.Add(Me.lblBlockSize)
        Me.UltraGroupBox1.Controls.Add(Me.lblLoggingLevel)
        Me.UltraGroupBox1.Controls.Add(Me.lblDisplayLevel)
        Me.UltraGroupBox1.Controls.Add(Me.lblFileAccess)
        Me.UltraGroupBox1.Controls.Add(Me.lblChangeMethod)
        Me.UltraGroupBox1.Controls.Add(Me.lblLoggingMethod)
        Me.UltraGroupBox1.Controls.Add(Me.lblTimeout)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(-4, -2)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(595, 316)
        Me.UltraGroupBox1.TabIndex = 47
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'txtChangeMethod
        '
        Me.txtChangeMethod.Location = New System.Drawing.Point(110, 219)
        Me.txtChangeMethod.Name = "txtChangeMethod"
        Me.txtChangeMethod.Size = New System.Drawing.Size(311, 21)
        Me.txtChangeMethod.TabIndex = 65
        '
        'chkFileSize
        '
        Me.chkFileSize.BackColor = System.Drawing.Color.Transparent
        Me.chkFileSize.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkFileSize.Location = New System.Drawing.Point(319, 62)
        Me.chkFileSize.Name = "chkFileSize"
        Me.chkFileSize.Size = New System.Drawing.Size(111, 18)
        Me.chkFileSize.TabIndex = 64
        Me.chkFileSize.Text = "Request File Size"
        '
        'cboLoggingLevel
        '
        Me.cboLoggingLevel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboLoggingLevel.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem1.DataValue = "ValueListItem0"
        ValueListItem1.DisplayText = "Debug"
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
        Me.cboLoggingLevel.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem13, ValueListItem14, ValueListItem15, ValueListItem16, ValueListItem17})
        Me.cboLoggingLevel.Location = New System.Drawing.Point(130, 187)
        Me.cboLoggingLevel.Name = "cboLoggingLevel"
        Me.cboLoggingLevel.Size = New System.Drawing.Size(90, 21)
        Me.cboLoggingLevel.TabIndex = 63
        '
        'cboLoggingMethod
        '
        Me.cboLoggingMethod.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboLoggingMethod.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem2.DataValue = "ValueListItem0"
        ValueListItem2.DisplayText = "Windows Event"
        ValueListItem3.DataValue = "ValueListItem1"
        ValueListItem3.DisplayText = "SQL"
        ValueListItem4.DataValue = "ValueListItem2"
        ValueListItem4.DisplayText = "Email"
        ValueListItem5.DataValue = "ValueListItem3"
        ValueListItem5.DisplayText = "Text File"
        ValueListItem6.DataValue = "ValueListItem4"
        ValueListItem6.DisplayText = "XML File"
        Me.cboLoggingMethod.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem2, ValueListItem3, ValueListItem4, ValueListItem5, ValueListItem6})
        Me.cboLoggingMethod.Location = New System.Drawing.Point(324, 187)
        Me.cboLoggingMethod.Name = "cboLoggingMethod"
        Me.cboLoggingMethod.Size = New System.Drawing.Size(100, 21)
        Me.cboLoggingMethod.TabIndex = 62
        '
        'cboDisplayLevel
        '
        Me.cboDisplayLevel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboDisplayLevel.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem7.DataValue = "ValueListItem0"
        ValueListItem7.DisplayText = "Debug"
        ValueListItem8.DataValue = "ValueListItem1"
        ValueListItem8.DisplayText = "Verbose"
        ValueListItem9.DataValue = "ValueListItem2"
        ValueListItem9.DisplayText = "Config"
        ValueListItem10.DataValue = "ValueListItem3"
        ValueListItem10.DisplayText = "Info"
        ValueListItem11.DataValue = "ValueListItem4"
        ValueListItem11.DisplayText = "Warning"
        ValueListItem12.DataValue = "ValueListItem5"
        ValueListItem12.DisplayText = "Exception"
        Me.cboDisplayLevel.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem7, ValueListItem8, ValueListItem9, ValueListItem10, ValueListItem11, ValueListItem12})
        Me.cboDisplayLevel.Location = New System.Drawing.Point(146, 90)
        Me.cboDisplayLevel.Name = "cboDisplayLevel"
        Me.cboDisplayLevel.Size = New System.Drawing.Size(92, 21)
        Me.cboDisplayLevel.TabIndex = 61
        '
        'cboFileAccess
        '
        Me.cboFileAccess.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboFileAccess.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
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
        Me.cboFileAccess.Location = New System.Drawing.Point(116, 59)
        Me.cboFileAccess.Name = "cboFileAccess"
        Me.cboFileAccess.Size = New System.Drawing.Size(122, 21)
        Me.cboFileAccess.TabIndex = 60
        '
        'txtBlockSize
        '
        Me.txtBlockSize.Location = New System.Drawing.Point(115, 154)
        Me.txtBlockSize.Name = "txtBlockSize"
        Me.txtBlockSize.Size = New System.Drawing.Size(100, 21)
        Me.txtBlockSize.TabIndex = 54
        Me.txtBlockSize.Text = "512"
        '
        'txtTimeout
        '
        Me.txtTimeout.Location = New System.Drawing.Point(373, 154)
        Me.txtTimeout.Name = "txtTimeout"
        Me.txtTimeout.Size = New System.Drawing.Size(100, 21)
        Me.txtTimeout.TabIndex = 53
        '
        'txtResend
        '
        Me.txtResend.Location = New System.Drawing.Point(273, 122)
        Me.txtResend.Name = "txtResend"
        Me.txtResend.Size = New System.Drawing.Size(100, 21)
        Me.txtResend.TabIndex = 52
        '
        'txtPath
        '
        Me.txtPath.Location = New System.Drawing.Point(19, 32)
        Me.txtPath.Name = "txtPath"
        Me.txtPath.Size = New System.Drawing.Size(411, 21)
        Me.txtPath.TabIndex = 51
        '
        'btnMethodPath
        '
        Me.btnMethodPath.Location = New System.Drawing.Point(439, 216)
        Me.btnMethodPath.Name = "btnMethodPath"
        Me.btnMethodPath.Size = New System.Drawing.Size(28, 24)
        Me.btnMethodPath.TabIndex = 50
        Me.btnMethodPath.Text = "..."
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(436, 29)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(31, 24)
        Me.btnBrowse.TabIndex = 49
        Me.btnBrowse.Text = "..."
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(389, 251)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(81, 30)
        Me.btnOK.TabIndex = 48
        Me.btnOK.Text = "&OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(293, 251)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(81, 30)
        Me.btnCancel.TabIndex = 47
        Me.btnCancel.Text = "C&ancel"
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(482, 288)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        CType(Me.picInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.txtChangeMethod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboLoggingLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboLoggingMethod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDisplayLevel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboFileAccess, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBlockSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtResend, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPath, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnCancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtBlockSize As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtTimeout As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtResend As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtPath As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents btnMethodPath As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnBrowse As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cboFileAccess As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboLoggingLevel As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboLoggingMethod As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboDisplayLevel As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkFileSize As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Private WithEvents picInfo As System.Windows.Forms.PictureBox
    Friend WithEvents txtChangeMethod As Infragistics.Win.UltraWinEditors.UltraTextEditor

End Class
End Namespace
