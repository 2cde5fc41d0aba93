''' <summary>
''' About dialog: on load it shows the product name and assembly version, one button opens a web
''' page through the shell, and the other closes the form.
''' </summary>
Public Class About

    Private Sub btnWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWeb.Click
        ' The quoted start command hands the page to the default browser, and with Wait set to
        ' False the click returns without waiting for it.
        Shell("cmd /c " & Chr(34) & "start http://www.GARLAVO.example" & Chr(34), AppWinStyle.MinimizedFocus, False, -1)
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.Close()
    End Sub

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Version.ToString gives all four parts, for example 1.0.0.0.
        Me.UltraLabel7.Text = My.Application.Info.ProductName & " Assembly (Build) Version " & My.Application.Info.Version.ToString
    End Sub

End Class
