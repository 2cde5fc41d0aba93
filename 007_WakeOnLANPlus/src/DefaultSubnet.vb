''' <summary>
''' A dialog for editing the default subnet setting. On load it fills its masked box from settings.
''' OK stores the box's text, copies it to the main form's subnet field, saves and closes. Cancel
''' just closes. All four handlers log exceptions instead of letting them propagate.
''' </summary>
Public Class DefaultSubnet


    Private Sub btnOk2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk2.Click
        Try

            My.Settings.defaultSubnet = txbxDefaultSub.Text
            MainForm.txtSubnet.Text = My.Settings.defaultSubnet
            ' If Save throws, the catch logs it and Close is skipped, so the dialog stays open.
            My.Settings.Save()
            Me.Close()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub btnCancel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel2.Click
        Try
            Me.Close()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub DefaultSubnet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = MainForm.Icon
            txbxDefaultSub.Text = My.Settings.defaultSubnet
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
        
    End Sub


    Private Sub txbxDefaultSub_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txbxDefaultSub.TextChanged
        Try
            txbxDefaultSub.EditAs = CType(6, Infragistics.Win.UltraWinMaskedEdit.EditAsType)
            ' The backslashes make the dots literal separators, giving four numeric sections.
            txbxDefaultSub.InputMask = "nnn\.nnn\.nnn\.nnn"
            'for each number section in txbxDefaultSub, set max and min value
            Dim sectionBase As Infragistics.Win.UltraWinMaskedEdit.SectionBase
            For Each sectionBase In txbxDefaultSub.Sections
                ' Literal separator sections fail the TryCast and are skipped, so only numeric
                ' sections get limits.
                Dim numberSection As Infragistics.Win.UltraWinMaskedEdit.NumberSection = TryCast(sectionBase, Infragistics.Win.UltraWinMaskedEdit.NumberSection)
                If numberSection IsNot Nothing Then
                    ' Limits each octet to the 0–255 range of a byte.
                    numberSection.MaxValue = 255
                    numberSection.MinValue = 0


                End If
            Next

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub
End Class
