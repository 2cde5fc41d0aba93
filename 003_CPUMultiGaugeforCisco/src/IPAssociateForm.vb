Public Class IPAssociateForm

#Region "Inputbox Formatting"
    Private Sub optsetipadd_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optsetipadd.ValueChanged
        txtIPaddress.Text = " "
        If optsetipadd.CheckedIndex = 0 Then 'IPv4
            txtIPaddress.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Integer
            txtIPaddress.InputMask = "nnn\.nnn\.nnn\.nnn"
            Dim ipsection As Infragistics.Win.UltraWinMaskedEdit.NumberSection
            ' Sections are rebuilt from the mask just assigned, so the 0 to 255 limits must be set
            ' after InputMask, never before.
            For Each sect As Infragistics.Win.UltraWinMaskedEdit.SectionBase In txtIPaddress.Sections
                ipsection = TryCast(sect, Infragistics.Win.UltraWinMaskedEdit.NumberSection)
                If ipsection IsNot Nothing Then
                    ipsection.MaxValue = New Decimal(255)
                    ipsection.MinValue = New Decimal(0)
                End If
            Next
        ElseIf optsetipadd.CheckedIndex = 1 Then 'IPv6
            txtIPaddress.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.String
            txtIPaddress.InputMask = ""
            Exit Sub
        ElseIf optsetipadd.CheckedIndex = 2 Then 'Hostname
            txtIPaddress.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.String
            txtIPaddress.InputMask = ""
            Exit Sub
        End If
    End Sub

    Private Sub txtIPaddress_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIPaddress.KeyPress
        ' Enter submits directly; outside hostname mode the key then falls to Case Else and is
        ' swallowed.
        If Asc(e.KeyChar) = Keys.Enter Then
            btnOk_Click(sender, e)
        End If


        If optsetipadd.CheckedIndex = 2 Then 'hostnames need the delete key and all upercase and lower case letters enabled
            Exit Sub
        End If

        ' Empty cases let the key through and only Case Else blocks it. The set covers IPv4 digits
        ' and dots plus IPv6 hex, colons and %.
        Select Case e.KeyChar
            Case Chr(3) 'ctrl+c
            Case Chr(22) 'ctrl+v
            Case Chr(1) 'ctrl+A
            Case Chr(48) To Chr(57)  'Numbers
            Case Chr(65) To Chr(70)  'Capitol letters (A - F)
            Case Chr(97) To Chr(102) 'lowercase letters (a - f)
            Case Chr(8) ' backspace
            Case Chr(58) ' colen
            Case Chr(46) 'period / decimal point
            Case Chr(37) ' % (site local address designations for IPv6 addreeses)

            Case Else
                e.Handled = True
        End Select
    End Sub
#End Region

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        'Check if it already exists with another Credential Set.
        Dim anArray As String()
        For i As Integer = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1
            ' Entries are trimmed and matched case-insensitively, so a stored list like "a, b" still
            ' matches "b".
            anArray = Split(SNMPCredForm.UltraGrid22.Rows.Item(i).Cells.Item("AssociatedIPAdress").Value.ToString, ",")
            Dim pos As Integer = Array.FindIndex(anArray, Function(s As String) String.Equals(s.Trim(), txtIPaddress.Text, StringComparison.OrdinalIgnoreCase))
            If pos <> -1 Then
                MessageBox.Show("It appears that " & txtIPaddress.Text & " is in " & Chr(34) & SNMPCredForm.UltraGrid22.Rows.Item(i).Cells.Item("Credential").Value.ToString & Chr(34) & " Credential Set. Please remove " & txtIPaddress.Text & " from " & Chr(34) & SNMPCredForm.UltraGrid22.Rows.Item(i).Cells.Item("Credential").Value.ToString & Chr(34) & " and try again", "IP Address already associated", MessageBoxButtons.OK)
                Exit Sub
            End If
        Next

        ' Setting DialogResult closes the modal dialog; the duplicate branch exits first, leaving
        ' it open.
        Dialogresult = Windows.Forms.Dialogresult.OK
    End Sub
End Class
