' Keeps the subnet-mask and subnet-address masked editors in step with their combo boxes, and
' copies the begin and end address combo selections into their text boxes. On every editor value
' change the dotted four-number input mask is applied again, its numeric sections are limited to
' 0–255, and the text is pushed to the paired combo. The combos' selection handlers push text back
' the other way. Clicking the log box opens the logging form. The file also declares a structure
' of lists and two callback delegate types.
Imports Infragistics.Win.UltraWinTree
Imports System.Net.Sockets
Imports nsoftware.IPWorksSSNMP
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports System.Net.NetworkInformation
Imports nsoftware.IPWorks

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtsubnetmask As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents txtsubnetadd As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit

#Region "Declarations"
    ''' <summary>
    ''' Groups four untyped ArrayList fields, so any element type can be stored and readers must
    ''' cast what they take out.
    ''' </summary>
    Public Structure SharedInfo
        Public Folders As ArrayList
        Public Printers As ArrayList
        Public FoldersDescrip As ArrayList
        Public PrintersDescrip As ArrayList
    End Structure
#End Region
    ''' <summary>
    ''' Both delegate types return nothing and take plain arguments, so they can be handed to
    ''' Control.Invoke or BeginInvoke along with those arguments.
    ''' </summary>
    Public Delegate Sub ChangeTrvmainTextCallBack(ByVal Key As String, ByVal Text As String)
    Public Delegate Sub SetControlTextCallback(ByVal Text As String, ByVal control As Control)
    ''' <summary>
    ''' The mask and the section limits are set again on every change before the text is copied;
    ''' EditAs Text makes the editor treat its content as text rather than as a number.
    ''' </summary>
    Private Sub txtsubnetmask_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsubnetmask.ValueChanged

        txtsubnetmask.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Text
        txtsubnetmask.InputMask = "nnn\.nnn\.nnn\.nnn"

        ' Only NumberSection entries get the 0–255 range; TryCast returns Nothing for the literal
        ' dot sections, so they are skipped.
        For Each Section As Infragistics.Win.UltraWinMaskedEdit.SectionBase In txtsubnetmask.Sections
            Dim NumSectiom As Infragistics.Win.UltraWinMaskedEdit.NumberSection = TryCast(Section, Infragistics.Win.UltraWinMaskedEdit.NumberSection)
            If Not NumSectiom Is Nothing Then
                NumSectiom.MaxValue = 255
                NumSectiom.MinValue = 0
            End If
        Next

        ' Copies the dotted text to the combo; the combo's selection handler copies in the
        ' opposite direction, so either control can be used to enter the value.
        cmbSubnetMask.Text = txtsubnetmask.Text

    End Sub

    ''' <summary>
    ''' Same steps as the mask handler, applied to the subnet-address editor and its combo.
    ''' </summary>
    Private Sub txtsubnetadd_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtsubnetadd.ValueChanged
        txtsubnetadd.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Text
        txtsubnetadd.InputMask = "nnn\.nnn\.nnn\.nnn"

        For Each Section As Infragistics.Win.UltraWinMaskedEdit.SectionBase In txtsubnetadd.Sections
            Dim NumSectiom As Infragistics.Win.UltraWinMaskedEdit.NumberSection = TryCast(Section, Infragistics.Win.UltraWinMaskedEdit.NumberSection)
            If Not NumSectiom Is Nothing Then
                NumSectiom.MaxValue = 255
                NumSectiom.MinValue = 0
            End If
        Next

        cmbSubnetAdd.Text = txtsubnetadd.Text
    End Sub

    ''' <summary>
    ''' Each selection handler copies the chosen combo text into the matching editor or text box.
    ''' </summary>
    Private Sub cmbSubnetAdd_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSubnetAdd.SelectionChanged
        txtsubnetadd.Text = cmbSubnetAdd.Text
    End Sub

    Private Sub cmbSubnetMask_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSubnetMask.SelectionChanged
        txtsubnetmask.Text = cmbSubnetMask.Text
    End Sub

    Private Sub cmbBeginIPAdd_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBeginIPAdd.SelectionChanged
        txtbeginipad.Text = cmbBeginIPAdd.Text
    End Sub

    Private Sub cmbEndIPAdd_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbEndIPAdd.SelectionChanged
        txtendipad.Text = cmbEndIPAdd.Text
    End Sub

    ''' <summary>
    ''' Any click in the log box opens the separate logging form instead of editing the text in
    ''' place.
    ''' </summary>
    Private Sub txtLog_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtLog.MouseClick
        LoggingForm.Show()
    End Sub

    Private Sub trvMain_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

    End Sub

    Private Sub UltraTabControl1_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs)

    End Sub

End Class
