''' <summary>
''' Dialog that saves a subnet address and mask to application settings and reports OK or Cancel
''' through DialogResult, so the caller can tell whether new values were saved.
''' </summary>
Public Class ScanSubnet

    Public Sub New()
        InitializeComponent()
        ' Wired by hand because btnScan_Click has no Handles clause, unlike btncancel_Click.
        AddHandler btnScan.Click, AddressOf btnScan_Click
    End Sub

    ''' <summary>Keeps the subnet to scan (My.Settings.SubnetAdd, SubnetMask) and closes with OK.</summary>
    Private Sub btnScan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        My.Settings.SubnetAdd = txtSubnetAdd.Text
        My.Settings.SubnetMask = txtsubnetmask.Text
        My.Settings.Save()
        ' Setting DialogResult closes the form when it was opened with ShowDialog.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

End Class
