Public Class ScanSubnet

    Public Sub New()
        InitializeComponent()
        ' Wired here, not with Handles; using both would run it twice.
        AddHandler btnScan.Click, AddressOf btnScan_Click
    End Sub

    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        ' Closes the form when shown with ShowDialog, returning Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
