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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("A ""IPv4-Mapped"" (RFC 2553) IPv6 address looks like  ::FFFF:127.0.0.1 <where 127.0.0.1" & _
                " is your IPv4-address>", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("A ""IPv4-Compatible"" (RFC 1933) IPv6 address looks like ::127.0.0.1 <where 127.0.0." & _
                "1 is your IPv4 address>", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("A ""6 to 4"" (RFC 3056) IPv6 address looks like 2002:hhhh:hhhh::  <where hhhh:hhhh is " & _
                "your IPv4 address>", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim MenuBarToolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("MenuBar1")
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File2")
        Dim PopupMenuTool14 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim PopupMenuTool15 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("File2")
        Dim PopupMenuTool11 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Export")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print Preview")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim PopupMenuTool9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Help")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Contents")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Submit Feedback")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Export")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Excel (CSV) File")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("HTML File")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Text File")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print Preview")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Exit")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("About")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("HTML File")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Excel (CSV) File")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Text File")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Contents")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Submit Feedback")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SaveFileDialog2 = New System.Windows.Forms.SaveFileDialog()
        Me.SaveFileDialog3 = New System.Windows.Forms.SaveFileDialog()
        Me.PrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me._MainForm_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.ToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._MainForm_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._MainForm_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._MainForm_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblStatus = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txtIPaddress = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.btnCopy = New Infragistics.Win.Misc.UltraButton()
        Me.btnConvert = New Infragistics.Win.Misc.UltraButton()
        Me.btnReset = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblLong = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblHexadecimal = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbloctal = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblBinary = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblDecimal = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblIpv4mapped = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lbl6to4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblIPv4Compatibility = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.IPConverter_Fill_Panel = New System.Windows.Forms.Panel()
        CType(Me.ToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.txtIPaddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.lblLong, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHexadecimal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbloctal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBinary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDecimal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.lblIpv4mapped, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl6to4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblIPv4Compatibility, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IPConverter_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "*.HTML"
        Me.SaveFileDialog1.Filter = "HTML Files | *.HTML"
        '
        'SaveFileDialog2
        '
        Me.SaveFileDialog2.DefaultExt = "*.TXT"
        Me.SaveFileDialog2.Filter = "Text Files | *.TXT"
        '
        'SaveFileDialog3
        '
        Me.SaveFileDialog3.DefaultExt = "*.CSV"
        Me.SaveFileDialog3.Filter = "Excel (CSV) File | *.CSV"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.Name = "UltraPrintPreviewDialog1"
        Me.PrintPreviewDialog1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        '
        'UltraLabel7
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.TextHAlignAsString = "Center"
        Me.UltraLabel7.Appearance = Appearance1
        Me.UltraLabel7.Location = New System.Drawing.Point(32, 119)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(292, 13)
        Me.UltraLabel7.TabIndex = 10
        Me.UltraLabel7.Text = "IPv4-Mapped IPv6 Addresses "
        UltraToolTipInfo1.ToolTipText = "A ""IPv4-Mapped"" (RFC 2553) IPv6 address looks like  ::FFFF:127.0.0.1 <where 127.0" & _
            ".0.1 is your IPv4-address>"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraLabel7, UltraToolTipInfo1)
        '
        'UltraLabel3
        '
        Appearance32.BackColor = System.Drawing.Color.Transparent
        Appearance32.TextHAlignAsString = "Center"
        Me.UltraLabel3.Appearance = Appearance32
        Me.UltraLabel3.Location = New System.Drawing.Point(32, 22)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(292, 16)
        Me.UltraLabel3.TabIndex = 5
        Me.UltraLabel3.Text = "IPv4-Compatible IPv6 Addresses"
        UltraToolTipInfo2.ToolTipText = "A ""IPv4-Compatible"" (RFC 1933) IPv6 address looks like ::127.0.0.1 <where 127.0.0" & _
            ".1 is your IPv4 address>"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraLabel3, UltraToolTipInfo2)
        '
        'UltraLabel1
        '
        Appearance37.BackColor = System.Drawing.Color.Transparent
        Appearance37.TextHAlignAsString = "Center"
        Me.UltraLabel1.Appearance = Appearance37
        Me.UltraLabel1.Location = New System.Drawing.Point(32, 213)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(292, 15)
        Me.UltraLabel1.TabIndex = 4
        Me.UltraLabel1.Text = "6to4 IPv6 Addresses"
        UltraToolTipInfo3.ToolTipText = "A ""6 to 4"" (RFC 3056) IPv6 address looks like 2002:hhhh:hhhh::  <where hhhh:hhhh" & _
            " is your IPv4 address>"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.UltraLabel1, UltraToolTipInfo3)
        '
        '_MainForm_Toolbars_Dock_Area_Left
        '
        Me._MainForm_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._MainForm_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 22)
        Me._MainForm_Toolbars_Dock_Area_Left.Name = "_MainForm_Toolbars_Dock_Area_Left"
        Me._MainForm_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 446)
        Me._MainForm_Toolbars_Dock_Area_Left.ToolbarsManager = Me.ToolbarsManager1
        '
        'ToolbarsManager1
        '
        Me.ToolbarsManager1.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Me.ToolbarsManager1.DesignerFlags = 1
        Me.ToolbarsManager1.DockWithinContainer = Me
        Me.ToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.ToolbarsManager1.LockToolbars = True
        Me.ToolbarsManager1.ShowFullMenusDelay = 500
        Me.ToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        MenuBarToolbar.DockedColumn = 0
        MenuBarToolbar.DockedRow = 0
        MenuBarToolbar.FloatingLocation = New System.Drawing.Point(278, 213)
        MenuBarToolbar.FloatingSize = New System.Drawing.Size(100, 20)
        MenuBarToolbar.IsMainMenuBar = True
        MenuBarToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool8, PopupMenuTool14})
        MenuBarToolbar.Text = "MenuBar1"
        Me.ToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {MenuBarToolbar})
        PopupMenuTool15.SharedProps.Caption = "&File"
        PopupMenuTool15.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool11, ButtonTool5, ButtonTool19, ButtonTool13})
        PopupMenuTool9.SharedProps.Caption = "&Help"
        PopupMenuTool9.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7, ButtonTool8, ButtonTool24})
        PopupMenuTool3.SharedProps.Caption = "Export"
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, ButtonTool6, ButtonTool15})
        ButtonTool10.SharedProps.Caption = "Print Preview"
        ButtonTool11.SharedProps.Caption = "Print"
        ButtonTool12.SharedProps.Caption = "E&xit"
        ButtonTool17.SharedProps.Caption = "About"
        ButtonTool1.SharedProps.Caption = "HTML File"
        ButtonTool2.SharedProps.Caption = "Excel (CSV) File"
        ButtonTool14.SharedProps.Caption = "Text File"
        ButtonTool3.SharedProps.Caption = "&Contents"
        ButtonTool16.SharedProps.Caption = "Submit Feedback"
        Me.ToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool15, PopupMenuTool9, PopupMenuTool3, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool17, ButtonTool1, ButtonTool2, ButtonTool14, ButtonTool3, ButtonTool16})
        Me.ToolbarsManager1.ToolTipDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolTipDisplayStyle.Microsoft
        '
        '_MainForm_Toolbars_Dock_Area_Right
        '
        Me._MainForm_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._MainForm_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(717, 22)
        Me._MainForm_Toolbars_Dock_Area_Right.Name = "_MainForm_Toolbars_Dock_Area_Right"
        Me._MainForm_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 446)
        Me._MainForm_Toolbars_Dock_Area_Right.ToolbarsManager = Me.ToolbarsManager1
        '
        '_MainForm_Toolbars_Dock_Area_Top
        '
        Me._MainForm_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._MainForm_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._MainForm_Toolbars_Dock_Area_Top.Name = "_MainForm_Toolbars_Dock_Area_Top"
        Me._MainForm_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(717, 22)
        Me._MainForm_Toolbars_Dock_Area_Top.ToolbarsManager = Me.ToolbarsManager1
        '
        '_MainForm_Toolbars_Dock_Area_Bottom
        '
        Me._MainForm_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._MainForm_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._MainForm_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._MainForm_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._MainForm_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 468)
        Me._MainForm_Toolbars_Dock_Area_Bottom.Name = "_MainForm_Toolbars_Dock_Area_Bottom"
        Me._MainForm_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(717, 0)
        Me._MainForm_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.ToolbarsManager1
        '
        'UltraGroupBox5
        '
        Me.UltraGroupBox5.Controls.Add(Me.lblStatus)
        Me.UltraGroupBox5.Controls.Add(Me.UltraGroupBox2)
        Me.UltraGroupBox5.Controls.Add(Me.UltraGroupBox4)
        Me.UltraGroupBox5.Controls.Add(Me.UltraGroupBox3)
        Me.UltraGroupBox5.Controls.Add(Me.UltraGroupBox1)
        Me.UltraGroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(717, 446)
        Me.UltraGroupBox5.TabIndex = 5
        Me.UltraGroupBox5.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'lblStatus
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.BackColor2 = System.Drawing.Color.Transparent
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblStatus.Appearance = Appearance2
        Me.lblStatus.Location = New System.Drawing.Point(181, 54)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(347, 14)
        Me.lblStatus.TabIndex = 5
        Me.lblStatus.Text = "Address type and format will be auto-detected"
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.FontData.BoldAsString = "True"
        Me.UltraGroupBox2.Appearance = Appearance3
        Me.UltraGroupBox2.Controls.Add(Me.txtIPaddress)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(0, 2)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(717, 44)
        Me.UltraGroupBox2.TabIndex = 1
        Me.UltraGroupBox2.Text = "Enter an IPv6 or IPv4 address in any format below:"
        Me.UltraGroupBox2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'txtIPaddress
        '
        Appearance4.TextHAlignAsString = "Center"
        Me.txtIPaddress.Appearance = Appearance4
        Me.txtIPaddress.Location = New System.Drawing.Point(181, 19)
        Me.txtIPaddress.Name = "txtIPaddress"
        Me.txtIPaddress.Size = New System.Drawing.Size(348, 21)
        Me.txtIPaddress.TabIndex = 1
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox4.Controls.Add(Me.btnCopy)
        Me.UltraGroupBox4.Controls.Add(Me.btnConvert)
        Me.UltraGroupBox4.Controls.Add(Me.btnReset)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(0, 394)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(717, 51)
        Me.UltraGroupBox4.TabIndex = 4
        Me.UltraGroupBox4.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'btnCopy
        '
        Me.btnCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCopy.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPToolbarButton
        Me.btnCopy.Location = New System.Drawing.Point(6, 14)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(75, 23)
        Me.btnCopy.TabIndex = 2
        Me.btnCopy.Text = "&Copy"
        '
        'btnConvert
        '
        Me.btnConvert.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConvert.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPToolbarButton
        Me.btnConvert.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConvert.Location = New System.Drawing.Point(574, 14)
        Me.btnConvert.Name = "btnConvert"
        Me.btnConvert.Size = New System.Drawing.Size(137, 23)
        Me.btnConvert.TabIndex = 0
        Me.btnConvert.Text = "C&onvert"
        '
        'btnReset
        '
        Me.btnReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnReset.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPToolbarButton
        Me.btnReset.Location = New System.Drawing.Point(87, 14)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(75, 23)
        Me.btnReset.TabIndex = 1
        Me.btnReset.Text = "&Reset"
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox3.Controls.Add(Me.lblLong)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox3.Controls.Add(Me.lblHexadecimal)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox3.Controls.Add(Me.lbloctal)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox3.Controls.Add(Me.lblBinary)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox3.Controls.Add(Me.lblDecimal)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(6, 74)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(351, 314)
        Me.UltraGroupBox3.TabIndex = 3
        Me.UltraGroupBox3.Text = "IPv4 Conversions"
        Me.UltraGroupBox3.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'lblLong
        '
        Me.lblLong.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.TextHAlignAsString = "Center"
        Me.lblLong.Appearance = Appearance5
        Me.lblLong.BackColor = System.Drawing.Color.Transparent
        Me.lblLong.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLong.Location = New System.Drawing.Point(29, 251)
        Me.lblLong.Multiline = True
        Me.lblLong.Name = "lblLong"
        Me.lblLong.ReadOnly = True
        Me.lblLong.Size = New System.Drawing.Size(292, 23)
        Me.lblLong.TabIndex = 8
        '
        'UltraLabel8
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.TextHAlignAsString = "Center"
        Me.UltraLabel8.Appearance = Appearance6
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.UltraLabel8.Location = New System.Drawing.Point(29, 232)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(292, 13)
        Me.UltraLabel8.TabIndex = 9
        Me.UltraLabel8.Text = "Long (32bit Integer)"
        '
        'lblHexadecimal
        '
        Me.lblHexadecimal.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.TextHAlignAsString = "Center"
        Me.lblHexadecimal.Appearance = Appearance7
        Me.lblHexadecimal.BackColor = System.Drawing.Color.Transparent
        Me.lblHexadecimal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHexadecimal.Location = New System.Drawing.Point(29, 203)
        Me.lblHexadecimal.Multiline = True
        Me.lblHexadecimal.Name = "lblHexadecimal"
        Me.lblHexadecimal.ReadOnly = True
        Me.lblHexadecimal.Size = New System.Drawing.Size(292, 23)
        Me.lblHexadecimal.TabIndex = 6
        '
        'UltraLabel6
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.TextHAlignAsString = "Center"
        Me.UltraLabel6.Appearance = Appearance8
        Me.UltraLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.UltraLabel6.Location = New System.Drawing.Point(29, 184)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(292, 13)
        Me.UltraLabel6.TabIndex = 7
        Me.UltraLabel6.Text = "Hexadecimal"
        '
        'lbloctal
        '
        Me.lbloctal.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.TextHAlignAsString = "Center"
        Me.lbloctal.Appearance = Appearance9
        Me.lbloctal.BackColor = System.Drawing.Color.Transparent
        Me.lbloctal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbloctal.Location = New System.Drawing.Point(29, 155)
        Me.lbloctal.Multiline = True
        Me.lbloctal.Name = "lbloctal"
        Me.lbloctal.ReadOnly = True
        Me.lbloctal.Size = New System.Drawing.Size(292, 23)
        Me.lbloctal.TabIndex = 4
        '
        'UltraLabel5
        '
        Appearance38.BackColor = System.Drawing.Color.Transparent
        Appearance38.TextHAlignAsString = "Center"
        Me.UltraLabel5.Appearance = Appearance38
        Me.UltraLabel5.Location = New System.Drawing.Point(29, 136)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(292, 13)
        Me.UltraLabel5.TabIndex = 5
        Me.UltraLabel5.Text = "Octal"
        '
        'lblBinary
        '
        Me.lblBinary.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Appearance14.TextHAlignAsString = "Center"
        Me.lblBinary.Appearance = Appearance14
        Me.lblBinary.BackColor = System.Drawing.Color.Transparent
        Me.lblBinary.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBinary.Location = New System.Drawing.Point(29, 107)
        Me.lblBinary.Multiline = True
        Me.lblBinary.Name = "lblBinary"
        Me.lblBinary.ReadOnly = True
        Me.lblBinary.Size = New System.Drawing.Size(292, 23)
        Me.lblBinary.TabIndex = 2
        '
        'UltraLabel2
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Appearance15.TextHAlignAsString = "Center"
        Me.UltraLabel2.Appearance = Appearance15
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.UltraLabel2.Location = New System.Drawing.Point(29, 88)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(292, 13)
        Me.UltraLabel2.TabIndex = 3
        Me.UltraLabel2.Text = "Binary"
        '
        'lblDecimal
        '
        Me.lblDecimal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Appearance16.TextHAlignAsString = "Center"
        Me.lblDecimal.Appearance = Appearance16
        Me.lblDecimal.BackColor = System.Drawing.Color.Transparent
        Me.lblDecimal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDecimal.Location = New System.Drawing.Point(29, 59)
        Me.lblDecimal.Multiline = True
        Me.lblDecimal.Name = "lblDecimal"
        Me.lblDecimal.ReadOnly = True
        Me.lblDecimal.Size = New System.Drawing.Size(292, 23)
        Me.lblDecimal.TabIndex = 0
        '
        'UltraLabel4
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Appearance17.TextHAlignAsString = "Center"
        Me.UltraLabel4.Appearance = Appearance17
        Me.UltraLabel4.Location = New System.Drawing.Point(29, 40)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(292, 13)
        Me.UltraLabel4.TabIndex = 1
        Me.UltraLabel4.Text = "Dotted Decimal"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox1.Appearance = Appearance18
        Me.UltraGroupBox1.Controls.Add(Me.lblIpv4mapped)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox1.Controls.Add(Me.lbl6to4)
        Me.UltraGroupBox1.Controls.Add(Me.lblIPv4Compatibility)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(360, 73)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(351, 315)
        Me.UltraGroupBox1.TabIndex = 2
        Me.UltraGroupBox1.Text = "IPv6 Conversions"
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'lblIpv4mapped
        '
        Me.lblIpv4mapped.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Appearance19.TextHAlignAsString = "Center"
        Me.lblIpv4mapped.Appearance = Appearance19
        Me.lblIpv4mapped.BackColor = System.Drawing.Color.Transparent
        Me.lblIpv4mapped.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIpv4mapped.Location = New System.Drawing.Point(32, 138)
        Me.lblIpv4mapped.Multiline = True
        Me.lblIpv4mapped.Name = "lblIpv4mapped"
        Me.lblIpv4mapped.ReadOnly = True
        Me.lblIpv4mapped.Size = New System.Drawing.Size(292, 69)
        Me.lblIpv4mapped.TabIndex = 9
        '
        'lbl6to4
        '
        Me.lbl6to4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance20.BackColor = System.Drawing.Color.Transparent
        Appearance20.TextHAlignAsString = "Center"
        Me.lbl6to4.Appearance = Appearance20
        Me.lbl6to4.BackColor = System.Drawing.Color.Transparent
        Me.lbl6to4.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.lbl6to4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6to4.Location = New System.Drawing.Point(32, 234)
        Me.lbl6to4.Multiline = True
        Me.lbl6to4.Name = "lbl6to4"
        Me.lbl6to4.ReadOnly = True
        Me.lbl6to4.Size = New System.Drawing.Size(292, 69)
        Me.lbl6to4.TabIndex = 8
        '
        'lblIPv4Compatibility
        '
        Me.lblIPv4Compatibility.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance41.BackColor = System.Drawing.Color.Transparent
        Appearance41.TextHAlignAsString = "Center"
        Me.lblIPv4Compatibility.Appearance = Appearance41
        Me.lblIPv4Compatibility.BackColor = System.Drawing.Color.Transparent
        Me.lblIPv4Compatibility.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.lblIPv4Compatibility.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIPv4Compatibility.Location = New System.Drawing.Point(32, 44)
        Me.lblIPv4Compatibility.Multiline = True
        Me.lblIPv4Compatibility.Name = "lblIPv4Compatibility"
        Me.lblIPv4Compatibility.ReadOnly = True
        Me.lblIPv4Compatibility.Size = New System.Drawing.Size(292, 69)
        Me.lblIPv4Compatibility.TabIndex = 1
        '
        'IPConverter_Fill_Panel
        '
        Me.IPConverter_Fill_Panel.Controls.Add(Me.UltraGroupBox5)
        Me.IPConverter_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.IPConverter_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IPConverter_Fill_Panel.Location = New System.Drawing.Point(0, 22)
        Me.IPConverter_Fill_Panel.Name = "IPConverter_Fill_Panel"
        Me.IPConverter_Fill_Panel.Size = New System.Drawing.Size(717, 446)
        Me.IPConverter_Fill_Panel.TabIndex = 1
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ClientSize = New System.Drawing.Size(717, 468)
        Me.Controls.Add(Me.IPConverter_Fill_Panel)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._MainForm_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IP Converter"
        CType(Me.ToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.txtIPaddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.lblLong, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHexadecimal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbloctal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBinary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDecimal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.lblIpv4mapped, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl6to4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblIPv4Compatibility, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IPConverter_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents SaveFileDialog2 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents SaveFileDialog3 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PrintPreviewDialog1 As Infragistics.Win.Printing.UltraPrintPreviewDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents ToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _MainForm_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents IPConverter_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraGroupBox5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents btnCopy As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnConvert As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btnReset As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblDecimal As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblIpv4mapped As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbl6to4 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblIPv4Compatibility As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblBinary As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblHexadecimal As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lbloctal As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblLong As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtIPaddress As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblStatus As Infragistics.Win.Misc.UltraLabel
End Class
