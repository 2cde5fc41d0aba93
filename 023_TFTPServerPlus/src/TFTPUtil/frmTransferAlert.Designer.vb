Namespace TFTPUtil
Partial Class frmTransferAlert
    Inherits System.Windows.Forms.Form

    Private WithEvents picClose As System.Windows.Forms.PictureBox
    Private WithEvents OpacityTimer As System.Windows.Forms.Timer
    Public WithEvents lblInfo As System.Windows.Forms.Label
    Private WithEvents pictureBox1 As System.Windows.Forms.PictureBox
    Private WithEvents ProgressTimer As System.Windows.Forms.Timer
    Private lblBytes As System.Windows.Forms.Label
    Private components As System.ComponentModel.IContainer
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar

    <System.Diagnostics.DebuggerStepThrough()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTransferAlert))
        Me.OpacityTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lblInfo = New System.Windows.Forms.Label
        Me.ProgressTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lblBytes = New System.Windows.Forms.Label
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.ProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.pictureBox1 = New System.Windows.Forms.PictureBox
        Me.picClose = New System.Windows.Forms.PictureBox
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OpacityTimer
        '
        '
        'lblInfo
        '
        Me.lblInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInfo.Location = New System.Drawing.Point(52, 11)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(257, 33)
        Me.lblInfo.TabIndex = 2
        '
        'ProgressTimer
        '
        Me.ProgressTimer.Interval = 500
        '
        'lblBytes
        '
        Me.lblBytes.BackColor = System.Drawing.Color.Transparent
        Me.lblBytes.Location = New System.Drawing.Point(52, 44)
        Me.lblBytes.Name = "lblBytes"
        Me.lblBytes.Size = New System.Drawing.Size(262, 12)
        Me.lblBytes.TabIndex = 6
        Me.lblBytes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.ProgressBar1)
        Me.UltraGroupBox1.Controls.Add(Me.pictureBox1)
        Me.UltraGroupBox1.Controls.Add(Me.lblBytes)
        Me.UltraGroupBox1.Controls.Add(Me.picClose)
        Me.UltraGroupBox1.Controls.Add(Me.lblInfo)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(323, 109)
        Me.UltraGroupBox1.TabIndex = 7
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'ProgressBar1
        '
        appearance1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.ProgressBar1.Appearance = appearance1
        Me.ProgressBar1.Location = New System.Drawing.Point(6, 70)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(311, 33)
        Me.ProgressBar1.Style = Infragistics.Win.UltraWinProgressBar.ProgressBarStyle.Default
        Me.ProgressBar1.TabIndex = 4
        Me.ProgressBar1.Text = "[Formatted]"
        '
        'pictureBox1
        '
        Me.pictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.pictureBox1.Image = CType(resources.GetObject("pictureBox1.Image"), System.Drawing.Image)
        Me.pictureBox1.Location = New System.Drawing.Point(15, 9)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(31, 34)
        Me.pictureBox1.TabIndex = 3
        Me.pictureBox1.TabStop = False
        '
        'picClose
        '
        Me.picClose.BackColor = System.Drawing.Color.Transparent
        Me.picClose.Image = Global.TFTP_Server_Plus.My.Resources.Resources.error2
        Me.picClose.Location = New System.Drawing.Point(298, 9)
        Me.picClose.Name = "picClose"
        Me.picClose.Size = New System.Drawing.Size(19, 17)
        Me.picClose.TabIndex = 1
        Me.picClose.TabStop = False
        '
        'frmTransferAlert
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(323, 109)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTransferAlert"
        Me.Opacity = 0.8
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmTransferAlert"
        Me.TopMost = True
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
