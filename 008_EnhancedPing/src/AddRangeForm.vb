' Adds a span of IPv4 addresses to the main form's address list. The two masked-edit fields hold
' the start and end addresses, and Enter in either field acts like the OK button. OK converts both
' addresses to 32-bit numbers with IPToLong. It checks that the end is above the start and asks
' for confirmation when more than ten addresses would be added. addrange then converts each number
' back with LongToIP and adds it to the main form's list.
Imports System.Net

Public Class AddRangeForm
    Private Sub AddRangeForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    Function IPToLong(ByVal ipAddress As String) As Long
        Try
            Dim ip As IPAddress = System.Net.IPAddress.Parse(ipAddress)

            Return (CLng(ip.GetAddressBytes()(0)) << 24 Or CLng(ip.GetAddressBytes()(1)) << 16 Or CLng(ip.GetAddressBytes()(2)) << 8 Or ip.GetAddressBytes()(3))
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Reverses IPAddress(Long)'s byte order so the dotted text reads with the high byte first.
    ''' This undoes IPToLong, so 3232235786 gives back 192.168.1.10. On an exception the message
    ''' text is returned in place of an address.
    ''' </summary>
    Function LongToIP(ByVal ipAddress As Long) As String
        Dim longAddress As Long
        Dim ipBytes As Byte()

        Try
            Dim ip As New IPAddress(ipAddress)

            ipBytes = ip.GetAddressBytes()
            Array.Reverse(ipBytes)

            longAddress = BitConverter.ToUInt32(ipBytes, 0)

            Return (New IPAddress(longAddress)).ToString()
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function
    ''' <summary>
    ''' Resets the mask on every value change and limits each octet to 0–255.
    ''' </summary>
    Private Sub StartIp_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartIp.ValueChanged
        StartIp.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Number
        StartIp.InputMask = "nnn\.nnn\.nnn\.nnn"

        Dim section As Infragistics.Win.UltraWinMaskedEdit.NumberSection
        For Each maskedEditSection As Infragistics.Win.UltraWinMaskedEdit.SectionBase In StartIp.Sections
            section = TryCast(maskedEditSection, Infragistics.Win.UltraWinMaskedEdit.NumberSection)
            If section IsNot Nothing Then
                section.MaxValue = 255
                section.MinValue = 0
            End If
        Next
    End Sub
    ''' <summary>
    ''' Chr(13) is Enter, so pressing it submits the form as the OK button does.
    ''' </summary>
    Private Sub StartIp_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles StartIp.KeyPress
        If e.KeyChar = Chr(13) Then
            btnOK_Click(sender, e)
        End If
    End Sub
    Private Sub EndIP_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles EndIP.KeyPress
        If e.KeyChar = Chr(13) Then
            btnOK_Click(sender, e)
        End If
    End Sub
    Private Sub EndIP_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EndIP.ValueChanged
        EndIP.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Number
        EndIP.InputMask = "nnn\.nnn\.nnn\.nnn"

        Dim section As Infragistics.Win.UltraWinMaskedEdit.NumberSection
        For Each maskedEditSection As Infragistics.Win.UltraWinMaskedEdit.SectionBase In EndIP.Sections
            section = TryCast(maskedEditSection, Infragistics.Win.UltraWinMaskedEdit.NumberSection)
            If section IsNot Nothing Then
                section.MaxValue = 255
                section.MinValue = 0
            End If
        Next
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' The text "..." is checked as well as the empty string, since a field with only its mask
        ' dots also counts as empty.
        If (StartIp.Text <> "") And (StartIp.Text <> "...") And (EndIP.Text <> "") And (EndIP.Text <> "...") Then
            Dim starti As Long = IPToLong(StartIp.Text)
            Dim endi As Long = IPToLong(EndIP.Text)
            ' The comparison is strict, so an end equal to the start is rejected along with a
            ' smaller one.
            If endi > starti Then
                Dim itemcount As Integer = CInt(endi - starti + 1)
                If itemcount > 10 Then
                    If MessageBox.Show("Are you sure you wish to add " & itemcount.ToString & " addresses?", "Add Address Range", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        addrange(starti, endi)
                    End If
                Else
                    addrange(starti, endi)
                End If
                ' The dialog closes with OK once the span is valid, whether or not addresses were
                ' added.
                DialogResult = Windows.Forms.DialogResult.OK
            Else
                MessageBox.Show("Please enter a end IPv4 Address that is greater that the start IPv4 Address.", "End IP Address Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Please enter a valid start and end IPv4 Address.", "Invalid Start/End IP Address", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    ''' <summary>
    ''' Walks every number from starti to endi inclusive and skips any address already in the list,
    ''' so repeated ranges add no duplicates.
    ''' </summary>
    Sub addrange(ByVal starti As Long, ByVal endi As Long)
        For Looper As Long = starti To endi
            If MainForm.ListBox_IPorHostname.Items.Contains(LongToIP(Looper).ToString) = False Then MainForm.ListBox_IPorHostname.Items.Add(LongToIP(Looper).ToString)
        Next
    End Sub
    ''' <summary>
    ''' Closes the dialog as cancelled without changing the list.
    ''' </summary>
    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton2.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
