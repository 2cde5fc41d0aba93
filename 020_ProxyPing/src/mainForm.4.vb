' Handles the main form's toolbar commands and the controls for the proxy address and its IP
' version. Exit, printing and export all work from the same grid and address box. The option set
' picks the address format, saves that choice in My.Settings.ipv, and switches the address box
' between a dotted four-octet mask and free text. Address changes look up an SNMP credential for
' that address. CredRowIndex and txtsnmpcred are shared with the SNMP settings dialog path. Each
' handler catches its own exceptions and passes them to WriteToErrorLog instead of letting them
' reach the UI thread.
Imports System.Net.Mail
Imports System.Net
Imports System.IO
Imports nsoftware.IPWorks
Imports System.Net.Sockets
Imports Microsoft.Win32
Imports System.Data.DataTable
Imports System.Data.SQLite
Imports System.Math


Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dispatches on the clicked tool's Key string, so a tool whose key matches no Case does
    ''' nothing. Any exception not caught inside a Case is logged here.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case Is = "Exit"
                    ' Settings must be saved before End, because End stops the process at once and
                    ' no later code or closing event runs.
                    My.Settings.ProxyIP = txtproxyIP.Text
                    My.Settings.DestIP = txtdesthost.Text
                    My.Settings.Save()
                    FormClosingCode()
                    End
                Case Is = "About"
                    About.ShowDialog()
                Case Is = "Print"
                    ' The preview uses the grid's current contents, with the proxy address in the
                    ' bold, underlined 14-point header, on a landscape page.
                    UltraGridPrintDocument1.Grid = UltraGrid1
                    UltraGridPrintDocument1.Header.TextCenter = "Proxy Ping - " & txtproxyIP.Text
                    UltraGridPrintDocument1.Header.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    UltraGridPrintDocument1.Header.Appearance.FontData.Underline = Infragistics.Win.DefaultableBoolean.True
                    UltraGridPrintDocument1.Header.Appearance.FontData.SizeInPoints = 14
                    UltraGridPrintDocument1.DefaultPageSettings.Landscape = True
                    UltraPrintPreviewDialog1.Document = UltraGridPrintDocument1
                    UltraPrintPreviewDialog1.ShowDialog()
                Case Is = "Excel File"
                    Dim dialog As New SaveFileDialog()
                    dialog.Filter = "Excel File | *.xls"
                    dialog.FilterIndex = 1
                    dialog.DefaultExt = ".xls"
                    dialog.AddExtension = True
                    If dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' The exporter writes to whatever path the dialog returns; AddExtension
                        ' appends ".xls" when the user types a name without one.
                        UltraGridExcelExporter1.Export(UltraGrid1, dialog.FileName)
                    End If
                Case Is = "Text File"
                    Dim dialog As New SaveFileDialog()
                    ' Despite the tool key, this dialog offers PDF (the default, FilterIndex 1)
                    ' and XPS.
                    dialog.Filter = "PDF File | *.pdf| XPS File | *.xps"
                    dialog.FilterIndex = 1
                    dialog.DefaultExt = ".pdf"
                    dialog.AddExtension = True
                    If dialog.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Dim zstring As String
                        ' Mid is 1-based, so starting at Length - 3 yields the last four
                        ' characters, e.g. "C:\r.pdf" (8 chars) gives ".pdf". They are lowercased
                        ' before the Contains checks, and a name ending in anything else exports nothing.
                        zstring = Mid(dialog.FileName, dialog.FileName.Length - 3).ToLowerInvariant()
                        ' XPS is tested first, so a name ending ".xps" never reaches the PDF
                        ' branch.
                        If zstring.Contains("xps") Then
                            UltraGridDocumentExporter1.Export(UltraGrid1, dialog.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.XPS)
                        ElseIf zstring.Contains("pdf") Then
                            UltraGridDocumentExporter1.Export(UltraGrid1, dialog.FileName, Infragistics.Win.UltraWinGrid.DocumentExport.GridExportFileFormat.PDF)
                        End If
                    End If
                Case Is = "SNMP Settings"
                    Try
                        Dim myresult As DialogResult = SNMPCredForm.ShowDialog()
                        ' 1 is the numeric value of DialogResult.OK, so the credential is taken
                        ' only when the dialog was accepted.
                        If myresult = 1 Then
                            Try
                                ' If the grid has no active row, ActiveRow is Nothing and this
                                ' line throws, which the inner Catch turns into a cleared
                                ' selection.
                                CredRowIndex = SNMPCredForm.UltraGrid22.ActiveRow.Index
                                ' Each ampersand is doubled, the Windows Forms escape that shows a
                                ' literal "&" where a single one would be read as a mnemonic
                                ' prefix.
                                txtsnmpcred.Text = Replace(SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Type").Value, "&", "&&")
                                ' The chosen row's Credential value is also saved as the default
                                ' that later address changes fall back to.
                                SNMPLoadSaveModule.SaveDefaultSNMP(SNMPCredForm.UltraGrid22.Rows(CredRowIndex).Cells("Credential").Value.ToString)
                            Catch ex As Exception
                                ' -1 marks that no credential row is selected.
                                CredRowIndex = -1
                                txtsnmpcred.Text = ""
                            End Try
                        End If
                    Catch ex As Exception
                        WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
                    End Try
                Case Is = "Contents"
                    LoadHelpFile()
                Case Is = "Submit Feedback"
                    SubmitFeedback()
             End Select
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub UltraOptionSet1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraOptionSet1.ValueChanged
        Try

            ' The box is set to a single space, which is non-empty, so the address ValueChanged
            ' handler's credential lookup still runs with that value.
            txtproxyIP.Text = " "

            If UltraOptionSet1.CheckedIndex = 0 Then
                My.Settings.ipv = UltraOptionSet1.CheckedIndex
            ElseIf UltraOptionSet1.CheckedIndex = 1 Then
                ' Index 1 is stored only when DetectIPv6.detect returns True. Otherwise the option
                ' is moved back to 0, this call stores nothing, and the saved setting keeps its
                ' earlier value.
                If DetectIPv6.detect = True Then
                    My.Settings.ipv = UltraOptionSet1.CheckedIndex
                Else
                    UltraOptionSet1.CheckedIndex = 0
                End If
            ElseIf UltraOptionSet1.CheckedIndex = 2 Then
                My.Settings.ipv = UltraOptionSet1.CheckedIndex
            End If
            My.Settings.Save()

            If UltraOptionSet1.CheckedIndex = 0 Then

                txtproxyIP.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.IpAddress
                txtproxyIP.InputMask = "nnn\.nnn\.nnn\.nnn"
                ' Only NumberSection entries get limits. With these bounds, an octet such as 300
                ' cannot be entered, and each octet stays between 0 and 255.
                For Each numSection As Infragistics.Win.UltraWinMaskedEdit.SectionBase In txtproxyIP.Sections
                    Dim Sec As Infragistics.Win.UltraWinMaskedEdit.NumberSection = TryCast(numSection, Infragistics.Win.UltraWinMaskedEdit.NumberSection)
                    If Not (Sec Is Nothing) Then
                        Sec.MaxValue = 255
                        Sec.MinValue = 0
                    End If
                Next numSection
            ElseIf UltraOptionSet1.CheckedIndex = 1 Then
                txtproxyIP.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.String
                txtproxyIP.InputMask = ""


            ElseIf UltraOptionSet1.CheckedIndex = 2 Then
                txtproxyIP.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.String
                txtproxyIP.InputMask = ""
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub txtproxyIP_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtproxyIP.KeyPress
        Try
            If UltraOptionSet1.CheckedIndex = 1 Then
                Select Case e.KeyChar
                    Case "0"c To "9"c, "A"c To "F"c, Chr(8), "a"c To "f"c, ":"c, "."c, "%"c
                    Case Else
                        e.Handled = True
                End Select
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub txtproxyIP_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtproxyIP.ValueChanged
        Try
            If txtproxyIP.Text <> "" Then
                Dim cred As SNMPLoadSaveModule.AssociatedCred = New SNMPLoadSaveModule.AssociatedCred
                ' A credential tied to this exact address text takes priority over the saved
                ' default.
                cred = getassocCredential(txtproxyIP.Text)
                If cred.Found = True Then
                    txtsnmpcred.Text = Replace(cred.ztype, "&", "&&")
                Else
                    ' If no credential is tied to the address, the saved default is loaded. Its
                    ' row index replaces CredRowIndex, so later code sees the default row as
                    ' selected.
                    Dim loadsnmp As SNMPLoadSaveModule.loadsnmpinfo = LoadDefaultSNMP()
                    CredRowIndex = loadsnmp.Rowindex
                    txtsnmpcred.Text = Replace(loadsnmp.ztype, "&", "&&")
                End If
            End If

            ' The mask is applied again on every value change, with the same per-index rules as
            ' the option set handler. This keeps the box's format matched to the selected option
            ' even when its text is set from code.
            If UltraOptionSet1.CheckedIndex = 0 Then

                txtproxyIP.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.IpAddress
                txtproxyIP.InputMask = "nnn\.nnn\.nnn\.nnn"
                For Each numSection As Infragistics.Win.UltraWinMaskedEdit.SectionBase In txtproxyIP.Sections
                    Dim Sec As Infragistics.Win.UltraWinMaskedEdit.NumberSection = TryCast(numSection, Infragistics.Win.UltraWinMaskedEdit.NumberSection)
                    If Not (Sec Is Nothing) Then
                        Sec.MaxValue = 255
                        Sec.MinValue = 0
                    End If
                Next numSection
            ElseIf UltraOptionSet1.CheckedIndex = 1 Then
                txtproxyIP.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.String
                txtproxyIP.InputMask = ""
            ElseIf UltraOptionSet1.CheckedIndex = 2 Then
                txtproxyIP.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.String
                txtproxyIP.InputMask = ""
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
     Private Sub UltraGroupBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraGroupBox1.Click

    End Sub


End Class
