Public Class LauncherTests
    <Fact>
    Public Sub TilesAppear()
        Dim f As New _GARLAVO_Application_Launcher.Mainform()
        f.Show()
        Application.DoEvents()
        Assert.True(f.flpCategory.Controls.Count = 6)
        Using d As New Dialogs(DialogResult.No)
            Click(f, "picbxexit_Click")
            Assert.Contains("exit", String.Join("|", d.Seen), StringComparison.OrdinalIgnoreCase)
        End Using
        f.Close()
    End Sub
End Class
