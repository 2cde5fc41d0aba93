<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BlackList_guide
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BlackList_guide))
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.MainGroupBox = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblHowAnswer1 = New Infragistics.Win.Misc.UltraLabel
        Me.lblWhatAnswer1 = New Infragistics.Win.Misc.UltraLabel
        Me.lblWhatAnswer2 = New Infragistics.Win.Misc.UltraLabel
        Me.lblWhyAnswer = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblHow = New Infragistics.Win.Misc.UltraLabel
        Me.lblWhy = New Infragistics.Win.Misc.UltraLabel
        Me.lblWhatIs = New Infragistics.Win.Misc.UltraLabel
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.MainGroupBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroupBox.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.UltraGroupBox1.Controls.Add(Me.MainGroupBox)
        Me.UltraGroupBox1.Controls.Add(Me.UltraGroupBox2)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(-6, -6)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(543, 213)
        Me.UltraGroupBox1.TabIndex = 0
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'MainGroupBox
        '
        Me.MainGroupBox.Controls.Add(Me.lblHowAnswer1)
        Me.MainGroupBox.Controls.Add(Me.lblWhatAnswer1)
        Me.MainGroupBox.Controls.Add(Me.lblWhatAnswer2)
        Me.MainGroupBox.Controls.Add(Me.lblWhyAnswer)
        Me.MainGroupBox.Location = New System.Drawing.Point(141, 18)
        Me.MainGroupBox.Name = "MainGroupBox"
        Me.MainGroupBox.Size = New System.Drawing.Size(386, 179)
        Me.MainGroupBox.TabIndex = 1
        Me.MainGroupBox.Text = "BlackList Assistance"
        Me.MainGroupBox.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'lblHowAnswer1
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.lblHowAnswer1.Appearance = Appearance4
        Me.lblHowAnswer1.Location = New System.Drawing.Point(16, 28)
        Me.lblHowAnswer1.Name = "lblHowAnswer1"
        Me.lblHowAnswer1.Size = New System.Drawing.Size(351, 104)
        Me.lblHowAnswer1.TabIndex = 10
        Me.lblHowAnswer1.Text = resources.GetString("lblHowAnswer1.Text")
        '
        'lblWhatAnswer1
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.lblWhatAnswer1.Appearance = Appearance1
        Me.lblWhatAnswer1.Location = New System.Drawing.Point(16, 28)
        Me.lblWhatAnswer1.Name = "lblWhatAnswer1"
        Me.lblWhatAnswer1.Size = New System.Drawing.Size(351, 60)
        Me.lblWhatAnswer1.TabIndex = 8
        Me.lblWhatAnswer1.Text = resources.GetString("lblWhatAnswer1.Text")
        '
        'lblWhatAnswer2
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.lblWhatAnswer2.Appearance = Appearance2
        Me.lblWhatAnswer2.Location = New System.Drawing.Point(16, 94)
        Me.lblWhatAnswer2.Name = "lblWhatAnswer2"
        Me.lblWhatAnswer2.Size = New System.Drawing.Size(351, 85)
        Me.lblWhatAnswer2.TabIndex = 9
        Me.lblWhatAnswer2.Text = resources.GetString("lblWhatAnswer2.Text")
        '
        'lblWhyAnswer
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.lblWhyAnswer.Appearance = Appearance7
        Me.lblWhyAnswer.Location = New System.Drawing.Point(16, 28)
        Me.lblWhyAnswer.Name = "lblWhyAnswer"
        Me.lblWhyAnswer.Size = New System.Drawing.Size(351, 94)
        Me.lblWhyAnswer.TabIndex = 7
        Me.lblWhyAnswer.Text = resources.GetString("lblWhyAnswer.Text")
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Controls.Add(Me.lblHow)
        Me.UltraGroupBox2.Controls.Add(Me.lblWhy)
        Me.UltraGroupBox2.Controls.Add(Me.lblWhatIs)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(14, 18)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(120, 179)
        Me.UltraGroupBox2.TabIndex = 0
        Me.UltraGroupBox2.Text = "Guide Topics"
        Me.UltraGroupBox2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'lblHow
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.TextHAlignAsString = "Center"
        Me.lblHow.Appearance = Appearance8
        Me.lblHow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblHow.HotTrackAppearance = Appearance3
        Me.lblHow.Location = New System.Drawing.Point(6, 128)
        Me.lblHow.Name = "lblHow"
        Me.lblHow.Size = New System.Drawing.Size(100, 29)
        Me.lblHow.TabIndex = 2
        Me.lblHow.Text = "How can I get off the BlackList?"
        Me.lblHow.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblWhy
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.TextHAlignAsString = "Center"
        Me.lblWhy.Appearance = Appearance5
        Me.lblWhy.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblWhy.HotTrackAppearance = Appearance6
        Me.lblWhy.Location = New System.Drawing.Point(6, 78)
        Me.lblWhy.Name = "lblWhy"
        Me.lblWhy.Size = New System.Drawing.Size(100, 29)
        Me.lblWhy.TabIndex = 1
        Me.lblWhy.Text = "Why am I on the BlackList?"
        Me.lblWhy.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'lblWhatIs
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Appearance10.TextHAlignAsString = "Center"
        Me.lblWhatIs.Appearance = Appearance10
        Me.lblWhatIs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblWhatIs.HotTrackAppearance = Appearance9
        Me.lblWhatIs.Location = New System.Drawing.Point(6, 28)
        Me.lblWhatIs.Name = "lblWhatIs"
        Me.lblWhatIs.Size = New System.Drawing.Size(100, 29)
        Me.lblWhatIs.TabIndex = 0
        Me.lblWhatIs.Text = "What is a BlackList?"
        Me.lblWhatIs.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'BlackList_guide
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(533, 196)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "BlackList_guide"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DNS BlackList Assistance"
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.MainGroupBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroupBox.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblWhatIs As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblWhy As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MainGroupBox As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblWhatAnswer1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblWhatAnswer2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblWhyAnswer As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblHowAnswer1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblHow As Infragistics.Win.Misc.UltraLabel
End Class
