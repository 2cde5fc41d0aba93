''' <summary>
''' Hides itself as soon as it loads and shows SNMPCredForm in its place, so that form is what the
''' user sees first; UltraButton1 ends the whole application.
''' </summary>
Public Class MainForm

    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Me.Hide()
        SNMPCredForm.Show()
    End Sub

    Private Sub UltraButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UltraButton1.Click
        Application.Exit()
    End Sub

    Private Sub UltraCalcManager1_ValueDirtied(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinCalcManager.ValueDirtiedEventArgs) Handles UltraCalcManager1.ValueDirtied

    End Sub
End Class
