<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ipv6_Error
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
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton2 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.Ipv6_Error_Fill_Panel = New System.Windows.Forms.Panel()
        Me._Ipv6_Error_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Ipv6_Error_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Ipv6_Error_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Ipv6_Error_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Ipv6_Error_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.FontData.BoldAsString = "True"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.Location = New System.Drawing.Point(13, 17)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(221, 16)
        Me.UltraLabel1.TabIndex = 3
        Me.UltraLabel1.Text = "Internet Protcol Version 6 is not detected."
        '
        'UltraButton1
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.UltraButton1.Appearance = Appearance5
        Me.UltraButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.UltraButton1.Location = New System.Drawing.Point(61, 39)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(53, 23)
        Me.UltraButton1.TabIndex = 0
        Me.UltraButton1.Text = "OK"
        '
        'UltraButton2
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraButton2.Appearance = Appearance2
        Me.UltraButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.UltraButton2.Location = New System.Drawing.Point(143, 39)
        Me.UltraButton2.Name = "UltraButton2"
        Me.UltraButton2.Size = New System.Drawing.Size(75, 23)
        Me.UltraButton2.TabIndex = 1
        Me.UltraButton2.Text = "More Info..."
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox1.Controls.Add(Me.UltraButton2)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox1.Controls.Add(Me.UltraButton1)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(-5, -3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(269, 69)
        Me.UltraGroupBox1.TabIndex = 4
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        '
        'Ipv6_Error_Fill_Panel
        '
        Me.Ipv6_Error_Fill_Panel.Controls.Add(Me.UltraGroupBox1)
        Me.Ipv6_Error_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ipv6_Error_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ipv6_Error_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Ipv6_Error_Fill_Panel.Name = "Ipv6_Error_Fill_Panel"
        Me.Ipv6_Error_Fill_Panel.Size = New System.Drawing.Size(257, 64)
        Me.Ipv6_Error_Fill_Panel.TabIndex = 0
        '
        '_Ipv6_Error_Toolbars_Dock_Area_Left
        '
        Me._Ipv6_Error_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Ipv6_Error_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me._Ipv6_Error_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Ipv6_Error_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Ipv6_Error_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._Ipv6_Error_Toolbars_Dock_Area_Left.Name = "_Ipv6_Error_Toolbars_Dock_Area_Left"
        Me._Ipv6_Error_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 64)
        Me._Ipv6_Error_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Ipv6_Error_Toolbars_Dock_Area_Right
        '
        Me._Ipv6_Error_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Ipv6_Error_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me._Ipv6_Error_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Ipv6_Error_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Ipv6_Error_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(257, 0)
        Me._Ipv6_Error_Toolbars_Dock_Area_Right.Name = "_Ipv6_Error_Toolbars_Dock_Area_Right"
        Me._Ipv6_Error_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 64)
        Me._Ipv6_Error_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Ipv6_Error_Toolbars_Dock_Area_Top
        '
        Me._Ipv6_Error_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Ipv6_Error_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me._Ipv6_Error_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Ipv6_Error_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Ipv6_Error_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Ipv6_Error_Toolbars_Dock_Area_Top.Name = "_Ipv6_Error_Toolbars_Dock_Area_Top"
        Me._Ipv6_Error_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(257, 0)
        Me._Ipv6_Error_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Ipv6_Error_Toolbars_Dock_Area_Bottom
        '
        Me._Ipv6_Error_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Ipv6_Error_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me._Ipv6_Error_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Ipv6_Error_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Ipv6_Error_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 64)
        Me._Ipv6_Error_Toolbars_Dock_Area_Bottom.Name = "_Ipv6_Error_Toolbars_Dock_Area_Bottom"
        Me._Ipv6_Error_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(257, 0)
        Me._Ipv6_Error_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Ipv6_Error
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ClientSize = New System.Drawing.Size(257, 64)
        Me.Controls.Add(Me.Ipv6_Error_Fill_Panel)
        Me.Controls.Add(Me._Ipv6_Error_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Ipv6_Error_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Ipv6_Error_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Ipv6_Error_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Ipv6_Error"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IPv6 Not Detected"
        Me.TopMost = True
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Ipv6_Error_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraToolbarsManager1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents Ipv6_Error_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _Ipv6_Error_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Ipv6_Error_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Ipv6_Error_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Ipv6_Error_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
