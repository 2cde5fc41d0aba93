' Routes each toolbar and main-menu click on the form to an action chosen by the clicked tool's
' key. The actions are quitting, the about box, feedback, print preview, help, the more/less info
' tools, and exporting the adapter details the form shows. The exports read straight from the
' form's caption labels, value labels, combo boxes, text box and check editors, so a saved file
' always matches what the IPv4 and IPv6 panels display at the moment of the click. The Text, HTML
' and CSV formats each own one save dialog, and the IPv4, IPv6 and combined variants of that
' format all share it. Print preview puts one of three print documents into a single preview
' dialog. Any exception in a print or export branch is caught and passed to Errors.WriteToErrorLog
' with its message, stack trace and source.
#Region " Imports "

Imports System.IO
Imports System.Windows.Forms
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Microsoft.Win32


#End Region

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Toolbar Tool Handling "

    'handles the main menu and toobar tools
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, _
      ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) _
      Handles UltraToolbarsManager1.ToolClick

        ' The key is matched against string literals, so a new tool only does something once its
        ' exact key is added as a Case here. A key that matches no Case falls through the Select
        ' and the click is ignored.
        Select Case e.Tool.Key


            ' FormClosingCode has to run before End, because End stops the program at once and any
            ' shutdown work not already done is skipped.
            Case "Exit" 'Quits the program
                ' Moving any step after End would mean it never runs; End is what finishes the
                ' process on this path.
                FormClosingCode()
                End

            ' Show opens the about form modelessly through its default instance, so the main form
            ' stays usable while the about box is open.
            Case "About" 'Shows the about box
                About.Show()

            ' This key is accepted but has no effect: Exit Select leaves the block without running
            ' anything.
            Case "Set Default"
                Exit Select

            ' All feedback handling lives in SubmitFeedback; this branch only forwards the click.
            Case "Submit Feedback"
                SubmitFeedback()

            ' The three print keys share PrintPreviewDialog1 and differ only in the document they
            ' assign: document for IPv4, document2 for IPv6 and document3 for both. The document
            ' must be set before ShowDialog, since the preview renders whatever Document holds
            ' when it opens.
            Case "IPv4_Print"

                Try
                    PrintPreviewDialog1.Document = document
                    PrintPreviewDialog1.ShowDialog()
                Catch ex As Exception
                    ' A failure while opening or rendering the preview is logged here instead of
                    ' escaping the click handler.
                    Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
                End Try


            ' Same flow as IPv4 printing, but the preview shows document2.
            Case "IPv6_Print"

                Try
                    PrintPreviewDialog1.Document = document2
                    PrintPreviewDialog1.ShowDialog()
                Catch ex As Exception
                    Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
                End Try

            ' Same flow again, with document3 as the document being previewed.
            Case "Both_Print"

                Try
                    PrintPreviewDialog1.Document = document3
                    PrintPreviewDialog1.ShowDialog()
                Catch ex As Exception
                    Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
                End Try

#Region " IPv4 "
            Case "Text File"
                Try
                    Dim strWriteToTextFile As String
                    strWriteToTextFile = ""

                    ' The first row's caption is a literal rather than a label's text, and its
                    ' value is the NIC currently shown in cmbNIC. Every later row pairs an
                    ' UltraLabel caption with the control beside it on the form.
                    strWriteToTextFile = strWriteToTextFile & "NIC Card  - " & cmbNIC.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel1.Text & " - " & lblAdapter.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel2.Text & " - " & lblIP.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel3.Text & " - " & lblSubnet.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel4.Text & " - " & lblGateway.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel5.Text & " - " & lblExternalIP.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel6.Text & " - " & lblReverseDNS.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel9.Text & " - " & lblDHCP.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel10.Text & " - " & lblPWINS.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel11.Text & " - " & lblSWINS.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel12.Text & " - " & lblLObtained.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel13.Text & " - " & lblLExpires.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel19.Text & " - " & lblHost.Text & vbCrLf
                    ' The DNS row is built from cmbDNS.Items through String.Join with a single
                    ' space, not from the combo's displayed text.
                    strWriteToTextFile = strWriteToTextFile & UltraLabel20.Text & " - " & String.Join(" ", cmbDNS.Items) & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel21.Text & " - " & lblNode.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel22.Text & " - " & lblScopeID.Text & vbCrLf
                    ' The three check editors are written as their CheckedValue converted with
                    ' ToString, not as a caption of their own.
                    strWriteToTextFile = strWriteToTextFile & UltraLabel24.Text & " - " & chkRouting.CheckedValue.ToString.ToString & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel23.Text & " - " & chkBIOS.CheckedValue.ToString.ToString & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel25.Text & " - " & chkWINS.CheckedValue.ToString.ToString & vbCrLf

                    ' Both settings are set again on every export. RestoreDirectory makes the
                    ' dialog put the process's current directory back after it closes, so choosing
                    ' a folder here does not shift relative paths for the rest of the program.
                    SaveFileDialog2.FilterIndex = 0
                    SaveFileDialog2.RestoreDirectory = True

                    ' Only an OK result writes anything. On Cancel the built string is discarded
                    ' and no file is created or changed.
                    If SaveFileDialog2.ShowDialog() = DialogResult.OK Then

                        ' A StreamWriter opened on a path creates the file, or overwrites it if it
                        ' already exists, and writes UTF-8 text.
                        Dim sw As New StreamWriter(SaveFileDialog2.FileName)

                        sw.Write(strWriteToTextFile)

                        ' Close flushes the writer's buffer to disk and releases the file. Without
                        ' it, the text could stay unwritten and the file would stay locked.
                        sw.Close()

                    End If

                Catch ex As Exception
                    Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
                End Try

            Case "HTML File"
                Try
                    Dim strWriteToTextFile As String
                    strWriteToTextFile = "<Body>"

                    strWriteToTextFile = strWriteToTextFile & "NIC Card  - " & cmbNIC.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel1.Text & " - " & lblAdapter.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel2.Text & " - " & lblIP.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel3.Text & " - " & lblSubnet.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel4.Text & " - " & lblGateway.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel5.Text & " - " & lblExternalIP.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel6.Text & " - " & lblReverseDNS.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel9.Text & " - " & lblDHCP.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel10.Text & " - " & lblPWINS.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel11.Text & " - " & lblSWINS.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel12.Text & " - " & lblLObtained.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel13.Text & " - " & lblLExpires.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel19.Text & " - " & lblHost.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel20.Text & " - " & String.Join(" ", cmbDNS.Items) & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel21.Text & " - " & lblNode.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel22.Text & " - " & lblScopeID.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel24.Text & " - " & chkRouting.CheckedValue.ToString & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel23.Text & " - " & chkBIOS.CheckedValue.ToString & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel25.Text & " - " & chkWINS.CheckedValue.ToString & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & "</Body>"

                    ' SaveFileDialog1 is the HTML dialog, used by the IPv4, IPv6 and combined HTML
                    ' keys alike.
                    SaveFileDialog1.FilterIndex = 0
                    SaveFileDialog1.RestoreDirectory = True

                    If SaveFileDialog1.ShowDialog() = DialogResult.OK Then

                        ' The same create-or-overwrite and flush-on-Close rules apply as in the
                        ' text export.
                        Dim sw As New StreamWriter(SaveFileDialog1.FileName)

                        sw.Write(strWriteToTextFile)

                        sw.Close()

                    End If

                Catch ex As Exception
                    Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
                End Try

            Case "Excel (CSV) File"
                Try

                    Dim strWriteToTextFile As String
                    strWriteToTextFile = ""

                    strWriteToTextFile = strWriteToTextFile & "NIC Card  , " & cmbNIC.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel1.Text & " , " & lblAdapter.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel2.Text & " , " & lblIP.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel3.Text & " , " & lblSubnet.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel4.Text & " , " & lblGateway.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel5.Text & " , " & lblExternalIP.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel6.Text & " , " & lblReverseDNS.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel9.Text & " , " & lblDHCP.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel10.Text & " , " & lblPWINS.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel11.Text & " , " & lblSWINS.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel12.Text & " , " & lblLObtained.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel13.Text & " , " & lblLExpires.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel19.Text & " , " & lblHost.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel20.Text & " , " & String.Join(" ", cmbDNS.Items) & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel21.Text & " , " & lblNode.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel22.Text & " , " & lblScopeID.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel24.Text & " , " & chkRouting.CheckedValue.ToString & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel23.Text & " , " & chkBIOS.CheckedValue.ToString & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel25.Text & " , " & chkWINS.CheckedValue.ToString & vbCrLf

                    ' SaveFileDialog3 is the CSV dialog, shared by all three CSV keys, so its
                    ' settings carry from one CSV export to the next.
                    SaveFileDialog3.FilterIndex = 0
                    SaveFileDialog3.RestoreDirectory = True

                    If SaveFileDialog3.ShowDialog() = DialogResult.OK Then

                        ' Writing happens only after OK, and Close is what commits the buffered
                        ' text to the file.
                        Dim sw As New StreamWriter(SaveFileDialog3.FileName)
                        sw.Write(strWriteToTextFile)
                        sw.Close()

                    End If

                Catch ex As Exception
                    Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
                End Try

#End Region

#Region " IPv6 "
            ' The IPv6 text export has six rows from the IPv6 panel: the name in cmbNICv6, its
            ' description and type, the two MTU labels, and the contents of txtIPAddINFo. The text
            ' box is written as a single value, so any line breaks it holds go straight into the
            ' file.
            Case "Text File_IPv6"
                Try
                    Dim strWriteToTextFile As String
                    strWriteToTextFile = ""

                    strWriteToTextFile = strWriteToTextFile & "NIC Name  - " & cmbNICv6.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel26.Text & " - " & lblNICDescription.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel18.Text & " - " & lblNICtype.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel30.Text & " - " & lblMTU4.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel29.Text & " - " & lblMTU6.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel7.Text & " - " & txtIPAddINFo.Text & vbCrLf

                    ' This reuses the IPv4 text dialog, SaveFileDialog2. The dialog instance keeps
                    ' its FileName between showings, so the name picked in one text export is
                    ' offered again in the next.
                    SaveFileDialog2.FilterIndex = 0
                    SaveFileDialog2.RestoreDirectory = True

                    If SaveFileDialog2.ShowDialog() = DialogResult.OK Then

                        ' On OK the file is created or overwritten and then closed to flush it.
                        Dim sw As New StreamWriter(SaveFileDialog2.FileName)

                        sw.Write(strWriteToTextFile)

                        sw.Close()

                    End If
                Catch ex As Exception
                    Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
                End Try

            ' The IPv6 HTML export uses the same six rows as the IPv6 text export, each followed
            ' by CRLF and <br>, all inside a single <Body> element.
            Case "HTML File_IPv6"
                Try

                    Dim strWriteToTextFile As String
                    strWriteToTextFile = "<Body>"

                    strWriteToTextFile = strWriteToTextFile & "NIC Name  - " & cmbNICv6.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel26.Text & " - " & lblNICDescription.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel18.Text & " - " & lblNICtype.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel30.Text & " - " & lblMTU4.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel29.Text & " - " & lblMTU6.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel7.Text & " - " & txtIPAddINFo.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & "</Body>"

                    ' This uses the shared HTML dialog, SaveFileDialog1.
                    SaveFileDialog1.FilterIndex = 0
                    SaveFileDialog1.RestoreDirectory = True

                    If SaveFileDialog1.ShowDialog() = DialogResult.OK Then

                        Dim sw As New StreamWriter(SaveFileDialog1.FileName)

                        sw.Write(strWriteToTextFile)

                        sw.Close()

                    End If
                Catch ex As Exception
                    Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
                End Try

            ' The IPv6 CSV export uses the same six rows with " , " as the separator. If
            ' txtIPAddINFo contains line breaks, its value continues onto extra CSV rows.
            Case "Excel (CSV) File_IPv6"
                Try

                    Dim strWriteToTextFile As String
                    strWriteToTextFile = ""

                    strWriteToTextFile = strWriteToTextFile & "NIC Name  , " & cmbNICv6.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel26.Text & " , " & lblNICDescription.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel18.Text & " , " & lblNICtype.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel30.Text & " , " & lblMTU4.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel29.Text & " , " & lblMTU6.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel7.Text & " , " & txtIPAddINFo.Text & vbCrLf

                    ' This uses the shared CSV dialog, SaveFileDialog3.
                    SaveFileDialog3.FilterIndex = 0
                    SaveFileDialog3.RestoreDirectory = True

                    If SaveFileDialog3.ShowDialog() = DialogResult.OK Then

                        Dim sw As New StreamWriter(SaveFileDialog3.FileName)

                        sw.Write(strWriteToTextFile)

                        sw.Close()

                    End If
                Catch ex As Exception
                    Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
                End Try

#End Region

#Region " Both Saving Methods "

            ' The combined text export writes an IPv4 heading, the 19 IPv4 rows, an empty line, an
            ' IPv6 heading and the six IPv6 rows: 28 lines in all. It uses the same
            ' caption-dash-value layout as the single exports.
            Case "Text File_Both"
                Try
                    Dim strWriteToTextFile As String
                    strWriteToTextFile = ""


                    ' This is an assignment rather than an append, so the file always starts with
                    ' the IPv4 heading.
                    strWriteToTextFile = "Internet Protocol Version 4" & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & "NIC Card  - " & cmbNIC.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel1.Text & " - " & lblAdapter.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel2.Text & " - " & lblIP.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel3.Text & " - " & lblSubnet.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel4.Text & " - " & lblGateway.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel5.Text & " - " & lblExternalIP.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel6.Text & " - " & lblReverseDNS.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel9.Text & " - " & lblDHCP.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel10.Text & " - " & lblPWINS.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel11.Text & " - " & lblSWINS.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel12.Text & " - " & lblLObtained.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel13.Text & " - " & lblLExpires.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel19.Text & " - " & lblHost.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel20.Text & " - " & String.Join(" ", cmbDNS.Items) & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel21.Text & " - " & lblNode.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel22.Text & " - " & lblScopeID.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel24.Text & " - " & chkRouting.CheckedValue.ToString & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel23.Text & " - " & chkBIOS.CheckedValue.ToString & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel25.Text & " - " & chkWINS.CheckedValue.ToString & vbCrLf
                    ' The extra CRLF leaves an empty line between the IPv4 and IPv6 sections.
                    strWriteToTextFile = strWriteToTextFile & vbCrLf

                    ' The IPv6 section repeats the six rows of the IPv6-only text export
                    ' unchanged.
                    strWriteToTextFile = strWriteToTextFile & "Internet Protocol Version 6" & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & "NIC Name  - " & cmbNICv6.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel26.Text & " - " & lblNICDescription.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel18.Text & " - " & lblNICtype.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel30.Text & " - " & lblMTU4.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel29.Text & " - " & lblMTU6.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel7.Text & " - " & txtIPAddINFo.Text & vbCrLf


                    SaveFileDialog2.FilterIndex = 0
                    SaveFileDialog2.RestoreDirectory = True

                    ' ShowDialog without parentheses is the same call; the write again happens
                    ' only on OK.
                    If SaveFileDialog2.ShowDialog = DialogResult.OK Then

                        Dim sw As New StreamWriter(SaveFileDialog2.FileName)

                        sw.Write(strWriteToTextFile)

                        sw.Close()

                    End If
                Catch ex As Exception
                    Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
                End Try

            ' The combined HTML export has one <Body> holding both sections. Each heading and row
            ' ends with CRLF plus <br>.
            Case "HTML File_Both"
                Try

                    Dim strWriteToTextFile As String
                    strWriteToTextFile = "<Body>"

                    strWriteToTextFile = strWriteToTextFile & "Internet Protocol Version 4" & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & "NIC Card  - " & cmbNIC.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel1.Text & " - " & lblAdapter.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel2.Text & " - " & lblIP.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel3.Text & " - " & lblSubnet.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel4.Text & " - " & lblGateway.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel5.Text & " - " & lblExternalIP.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel6.Text & " - " & lblReverseDNS.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel9.Text & " - " & lblDHCP.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel10.Text & " - " & lblPWINS.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel11.Text & " - " & lblSWINS.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel12.Text & " - " & lblLObtained.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel13.Text & " - " & lblLExpires.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel19.Text & " - " & lblHost.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel20.Text & " - " & String.Join(" ", cmbDNS.Items) & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel21.Text & " - " & lblNode.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel22.Text & " - " & lblScopeID.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel24.Text & " - " & chkRouting.CheckedValue.ToString & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel23.Text & " - " & chkBIOS.CheckedValue.ToString & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel25.Text & " - " & chkWINS.CheckedValue.ToString & vbCrLf & "<br>"
                    ' A lone CRLF plus <br> adds an empty rendered line as a gap between the two
                    ' sections.
                    strWriteToTextFile = strWriteToTextFile & vbCrLf & "<br>"

                    strWriteToTextFile = strWriteToTextFile & "Internet Protocol Version 6" & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & "NIC Name  - " & cmbNICv6.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel26.Text & " - " & lblNICDescription.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel18.Text & " - " & lblNICtype.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel30.Text & " - " & lblMTU4.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel29.Text & " - " & lblMTU6.Text & vbCrLf & "<br>"
                    strWriteToTextFile = strWriteToTextFile & UltraLabel7.Text & " - " & txtIPAddINFo.Text & vbCrLf & "<br>"

                    ' The closing tag is appended only once, after the IPv6 rows, so both sections
                    ' sit in the same body.
                    strWriteToTextFile = strWriteToTextFile & "</Body>"

                    SaveFileDialog1.FilterIndex = 0
                    SaveFileDialog1.RestoreDirectory = True

                    If SaveFileDialog1.ShowDialog() = DialogResult.OK Then

                        Dim sw As New StreamWriter(SaveFileDialog1.FileName)

                        sw.Write(strWriteToTextFile)

                        sw.Close()

                    End If
                Catch ex As Exception
                    Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
                End Try

            ' The combined CSV export uses the same layout as the combined text export but with "
            ' , " separators. Each heading line has no comma, so it fills a single cell, and the
            ' empty line becomes an empty row between the sections.
            Case "Excel (CSV) File_Both"
                Try
                    Dim strWriteToTextFile As String
                    strWriteToTextFile = ""


                    ' This assignment replaces the empty string just set, so the file begins with
                    ' the IPv4 heading.
                    strWriteToTextFile = "Internet Protocol Version 4" & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & "NIC Card  , " & cmbNIC.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel1.Text & " , " & lblAdapter.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel2.Text & " , " & lblIP.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel3.Text & " , " & lblSubnet.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel4.Text & " , " & lblGateway.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel5.Text & " , " & lblExternalIP.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel6.Text & " , " & lblReverseDNS.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel9.Text & " , " & lblDHCP.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel10.Text & " , " & lblPWINS.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel11.Text & " , " & lblSWINS.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel12.Text & " , " & lblLObtained.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel13.Text & " , " & lblLExpires.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel19.Text & " , " & lblHost.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel20.Text & " , " & String.Join(" ", cmbDNS.Items) & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel21.Text & " , " & lblNode.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel22.Text & " , " & lblScopeID.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel24.Text & " , " & chkRouting.CheckedValue.ToString & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel23.Text & " , " & chkBIOS.CheckedValue.ToString & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel25.Text & " , " & chkWINS.CheckedValue.ToString & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & vbCrLf

                    strWriteToTextFile = strWriteToTextFile & "Internet Protocol Version 6" & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & "NIC Name  , " & cmbNICv6.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel26.Text & " , " & lblNICDescription.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel18.Text & " , " & lblNICtype.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel30.Text & " , " & lblMTU4.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel29.Text & " , " & lblMTU6.Text & vbCrLf
                    strWriteToTextFile = strWriteToTextFile & UltraLabel7.Text & " , " & txtIPAddINFo.Text & vbCrLf

                    ' This uses the shared CSV dialog, so the name and folder picked last time are
                    ' offered again.
                    SaveFileDialog3.FilterIndex = 0
                    SaveFileDialog3.RestoreDirectory = True

                    If SaveFileDialog3.ShowDialog = DialogResult.OK Then

                        Dim sw As New StreamWriter(SaveFileDialog3.FileName)

                        sw.Write(strWriteToTextFile)

                        sw.Close()

                    End If
                Catch ex As Exception
                    Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
                End Try

#End Region

            ' Expanding the display is left to MoreInfoTool; this branch only forwards the click.
            Case "MoreInfo"

                MoreInfoTool()

            ' Likewise, LessInfoTool handles the reverse action.
            Case "LessInfo"

                LessInfoTool()

            ' The help contents key is handed to LoadHelpFile with no arguments and no error
            ' handling at this level.
            Case "Contents"

                LoadHelpFile()

        End Select
    End Sub
#End Region

End Class
