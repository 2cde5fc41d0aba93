' Builds plain-text network reports from the form's labels, saves each one to Current.txt under
' the user's app-data folder, and draws it on the printed page. document prints the IPv4 fields,
' document2 the IPv6 fields, and document3 both. The rest of the code switches the IPv4 tab
' between a compact layout and an expanded one that shows the ethernet, external and host group
' boxes, swapping the More and Less buttons. Moreclick and lessclick record the choice in
' My.Settings.MoreLess and the IPV4MoreInfo field, which Resethide reads to reapply a layout.
' Every method catches its exceptions and hands them to WriteToErrorLog instead of rethrowing.
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.IO
Imports System.IO.Ports
Imports System.Security.Cryptography
Imports System.Net.NetworkInformation
Imports System.Drawing.Printing
Imports System.Diagnostics
Imports Microsoft.Win32
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTabControl
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Builds the IPv4 report one "label - value" line at a time, writes it to disk, then draws it
    ''' with a bold title and a corner tag. HasMorePages is never set, so the job is always one
    ''' page.
    ''' </summary>
    Private Sub document_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles document.PrintPage
        Try

            ' The folder has to exist before the FileStream below opens a file inside it, because
            ' opening a file in a missing directory throws.
            If Not Directory.Exists(System.Windows.Forms.Application.UserAppDataPath & "\print\") Then
                Directory.CreateDirectory(System.Windows.Forms.Application.UserAppDataPath & "\print\")
            End If

            ' FileMode.Create truncates Current.txt, and all three reports write this same file,
            ' so it only ever holds the last report printed.
            Dim fs As New FileStream(System.Windows.Forms.Application.UserAppDataPath & "\print\Current.txt", FileMode.Create, FileAccess.ReadWrite)
            Dim sw As New StreamWriter(fs)

            ' Each line pairs a caption label's text with the matching value label, so the report
            ' uses whatever captions the form currently shows.
            Dim C As String = ""
            C = C & "NIC Card  - " & Me.cmbNIC.Text & vbCrLf

            C = C + UltraLabel1.Text & " - " & lblAdapter.Text & vbCrLf
            C = C + UltraLabel2.Text & " - " & lblIP.Text & vbCrLf
            C = C + UltraLabel3.Text & " - " & lblSubnet.Text & vbCrLf
            C = C + UltraLabel4.Text & " - " & lblGateway.Text & vbCrLf
            C = C + UltraLabel5.Text & " - " & lblExternalIP.Text & vbCrLf
            C = C + UltraLabel6.Text & " - " & lblReverseDNS.Text & vbCrLf
            C = C + UltraLabel9.Text & " - " & lblDHCP.Text & vbCrLf
            C = C + UltraLabel10.Text & " - " & lblPWINS.Text & vbCrLf
            C = C + UltraLabel11.Text & " - " & lblSWINS.Text & vbCrLf
            C = C + UltraLabel12.Text & " - " & lblLObtained.Text & vbCrLf
            C = C + UltraLabel13.Text & " - " & lblLExpires.Text & vbCrLf
            C = C + UltraLabel19.Text & " - " & lblHost.Text & vbCrLf
            C = C + UltraLabel20.Text & " - " & String.Join(" ", cmbDNS.Items) & vbCrLf
            C = C + UltraLabel21.Text & " - " & lblNode.Text & vbCrLf
            C = C + UltraLabel22.Text & " - " & lblScopeID.Text & vbCrLf
            ' CheckedValue is turned into text, so these lines show the check box's value, not a
            ' drawn box; the second ToString on a String returns the same text.
            C = C + UltraLabel24.Text & " - " & chkRouting.CheckedValue.ToString.ToString & vbCrLf
            C = C + UltraLabel23.Text & " - " & chkBIOS.CheckedValue.ToString.ToString & vbCrLf
            C = C + UltraLabel25.Text & " - " & chkWINS.CheckedValue.ToString.ToString & vbCrLf

            ' The report is fully built and flushed to the file before anything is drawn, so the
            ' saved copy matches the printed text.
            sw.Write(C)
            sw.Close()
            fs.Close()

            ' PE is the body, PT the title and PC the tag printed in the top-left corner.
            Dim PE As String = C.ToString
            Dim PT As String = "IPv4 Configuration Info"
            Dim PC As String = "GARLAVO"
            'Create new font for the text.

            Dim f As Font = New Font("Arial", 12, FontStyle.Regular)
            Dim fw As Font = New Font("Arial", 16, FontStyle.Bold)

            'Draw the text on the document
            e.Graphics.DrawString(PT, fw, Brushes.Black, 300, 0)
            ' vbCrLf breaks in the body become separate printed lines, starting 100 units down and
            ' 150 across. Text that runs past the page bottom is not carried to another page.
            e.Graphics.DrawString(PE, f, Brushes.Black, 150, 100)
            e.Graphics.DrawString(PC, f, Brushes.Black, 0, 0)
            f.Dispose()
            fw.Dispose()


        Catch ex As Exception
            ' Any failure is only logged, and the page prints with whatever was drawn before the
            ' exception.
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub


    ''' <summary>
    ''' Follows the same steps as document_PrintPage but reports the adapter picked in cmbNICv6 and
    ''' its IPv6-side fields.
    ''' </summary>
    Private Sub document2_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles document2.PrintPage
        Try

            If Not Directory.Exists(System.Windows.Forms.Application.UserAppDataPath & "\print\") Then
                Directory.CreateDirectory(System.Windows.Forms.Application.UserAppDataPath & "\print\")
            End If

            ' Same file as the IPv4 report, so whichever report printed last replaces the other.
            Dim fs As New FileStream(System.Windows.Forms.Application.UserAppDataPath & "\print\Current.txt", FileMode.Create, FileAccess.ReadWrite)
            Dim sw As New StreamWriter(fs)

            Dim C As String = ""
            C = C & "NIC Name  - " & Me.cmbNICv6.Text & vbCrLf


            C = C + UltraLabel26.Text & " - " & Me.lblNICDescription.Text & vbCrLf
            C = C + UltraLabel18.Text & " - " & Me.lblNICtype.Text & vbCrLf
            C = C + UltraLabel30.Text & " - " & Me.lblMTU4.Text & vbCrLf
            C = C + UltraLabel29.Text & " - " & Me.lblMTU6.Text & vbCrLf
            ' The address text box's contents are copied as they are, so several addresses on
            ' separate lines print as several lines.
            C = C + UltraLabel7.Text & " - " & Me.txtIPAddINFo.Text & vbCrLf


            sw.Write(C)
            sw.Close()
            fs.Close()

            Dim PE As String = C.ToString
            Dim PT As String = "IPv6 Configuration Info"
            Dim PC As String = "GARLAVO"
            'Create new font for the text.

            Dim f As Font = New Font("Arial", 12, FontStyle.Regular)
            Dim fw As Font = New Font("Arial", 16, FontStyle.Bold)

            'Draw the text on the document
            e.Graphics.DrawString(PT, fw, Brushes.Black, 300, 0)
            e.Graphics.DrawString(PE, f, Brushes.Black, 150, 100)
            e.Graphics.DrawString(PC, f, Brushes.Black, 0, 0)
            f.Dispose()
            fw.Dispose()


        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the IPv4 section, a blank line, then the IPv6 section in one body string, using the
    ''' same file, fonts and positions as the single reports.
    ''' </summary>
    Private Sub document3_PrintPage(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles document3.PrintPage
        Try

            If Not Directory.Exists(System.Windows.Forms.Application.UserAppDataPath & "\print\") Then
                Directory.CreateDirectory(System.Windows.Forms.Application.UserAppDataPath & "\print\")
            End If

            Dim fs As New FileStream(System.Windows.Forms.Application.UserAppDataPath & "\print\Current.txt", FileMode.Create, FileAccess.ReadWrite)
            Dim sw As New StreamWriter(fs)

            Dim C As String = ""
            ' Plain assignment, not append, so the section header starts the report and the empty
            ' initial value is dropped.
            C = "-----Internet Protocol Version 4-----" & vbCrLf
            C = C & "NIC Card  - " & Me.cmbNIC.Text & vbCrLf

            C = C + UltraLabel1.Text & " - " & lblAdapter.Text & vbCrLf
            C = C + UltraLabel2.Text & " - " & lblIP.Text & vbCrLf
            C = C + UltraLabel3.Text & " - " & lblSubnet.Text & vbCrLf
            C = C + UltraLabel4.Text & " - " & lblGateway.Text & vbCrLf
            C = C + UltraLabel5.Text & " - " & lblExternalIP.Text & vbCrLf
            C = C + UltraLabel6.Text & " - " & lblReverseDNS.Text & vbCrLf
            C = C + UltraLabel9.Text & " - " & lblDHCP.Text & vbCrLf
            C = C + UltraLabel10.Text & " - " & lblPWINS.Text & vbCrLf
            C = C + UltraLabel11.Text & " - " & lblSWINS.Text & vbCrLf
            C = C + UltraLabel12.Text & " - " & lblLObtained.Text & vbCrLf
            C = C + UltraLabel13.Text & " - " & lblLExpires.Text & vbCrLf
            C = C + UltraLabel19.Text & " - " & lblHost.Text & vbCrLf
            C = C + UltraLabel20.Text & " - " & String.Join(" ", cmbDNS.Items) & vbCrLf
            C = C + UltraLabel21.Text & " - " & lblNode.Text & vbCrLf
            C = C + UltraLabel22.Text & " - " & lblScopeID.Text & vbCrLf
            ' A single ToString here gives the same text as the doubled call in
            ' document_PrintPage.
            C = C + UltraLabel24.Text & " - " & chkRouting.CheckedValue.ToString & vbCrLf
            C = C + UltraLabel23.Text & " - " & chkBIOS.CheckedValue.ToString & vbCrLf
            C = C + UltraLabel25.Text & " - " & chkWINS.CheckedValue.ToString & vbCrLf

            ' The extra line break leaves a blank line between the IPv4 and IPv6 sections.
            C = C + vbCrLf

            C = C & "-----Internet Protocol Version 6-----" & vbCrLf
            C = C & "NIC Name  - " & Me.cmbNICv6.Text & vbCrLf

            C = C + UltraLabel26.Text & " - " & Me.lblNICDescription.Text & vbCrLf
            C = C + UltraLabel18.Text & " - " & Me.lblNICtype.Text & vbCrLf
            C = C + UltraLabel30.Text & " - " & Me.lblMTU4.Text & vbCrLf
            C = C + UltraLabel29.Text & " - " & Me.lblMTU6.Text & vbCrLf
            C = C + UltraLabel7.Text & " - " & Me.txtIPAddINFo.Text & vbCrLf
            sw.Write(C)
            sw.Close()
            fs.Close()

            Dim PE As String = C.ToString
            Dim PT As String = "IPv6 & IPv4 Configuration Info"
            Dim PC As String = "GARLAVO"
            'Create new font for the text.

            Dim f As Font = New Font("Arial", 12, FontStyle.Regular)
            Dim fw As Font = New Font("Arial", 16, FontStyle.Bold)

            'Draw the text on the document
            e.Graphics.DrawString(PT, fw, Brushes.Black, 300, 0)
            e.Graphics.DrawString(PE, f, Brushes.Black, 150, 100)
            e.Graphics.DrawString(PC, f, Brushes.Black, 0, 0)
            f.Dispose()
            fw.Dispose()


        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Wraps lessclick so a failure there is logged a second time under this caller.
    ''' </summary>
    Private Sub LessInfoTool()
        Try

            lessclick()

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)

        End Try

    End Sub

    ''' <summary>
    ''' Wraps Moreclick in the same way as LessInfoTool wraps lessclick.
    ''' </summary>
    Private Sub MoreInfoTool()
        Try
            Moreclick()

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)

        End Try

    End Sub

    ''' <summary>
    ''' Applies the expanded layout: group 677, tabs 660, form 722, with the button strip moved down
    ''' to y=590. It changes neither IPV4MoreInfo nor the saved setting, so callers must set those
    ''' themselves.
    ''' </summary>
    Public Sub MoreInfo()
        Try

            UltraGroupBox1.Height = 677
            Tabs.Height = 660
            Me.Height = 722
            gpbxButtons.SetBounds(11, 590, 428, 43)
            gpbxEthernet.Show()
            gpbxExternal.Show()
            gpbxHost.Show()

            btnMInfo.Hide()
            btnLInfo.Show()

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)

        End Try

    End Sub

    ''' <summary>
    ''' Stores 1 in the setting and sets the flag first. The layout changes only while the first tab
    ''' (index 0) is selected; on other tabs the choice just waits in the flag for Resethide.
    ''' </summary>
    Public Sub Moreclick()
        Try

            My.Settings.MoreLess = 1

            IPV4MoreInfo = True

            If Tabs.SelectedTab.Index = 0 Then
                MoreInfo()
            End If

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)

        End Try

    End Sub

    ''' <summary>
    ''' Mirror of Moreclick: stores 0, clears the flag, and resizes through Resethide only when the
    ''' first tab is selected.
    ''' </summary>
    Public Sub lessclick()
        Try

            My.Settings.MoreLess = 0
            IPV4MoreInfo = False

            If Tabs.SelectedTab.Index = 0 Then
                Resethide()
            End If


        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)

        End Try

    End Sub

    ''' <summary>
    ''' Reapplies the layout that matches IPV4MoreInfo. The compact layout uses group 266, tabs 250,
    ''' form 312 and buttons at y=175, and swaps the Less button for More.
    ''' </summary>
    Public Sub Resethide()
        Try


            If IPV4MoreInfo = True Then
                MoreInfo()
            ElseIf IPV4MoreInfo = False Then
                UltraGroupBox1.Height = 266
                Tabs.Height = 250
                Me.Height = 312
                gpbxButtons.SetBounds(10, 175, 428, 43)
                gpbxExternal.Hide()
                gpbxEthernet.Hide()
                gpbxHost.Hide()
                btnLInfo.Hide()
                btnMInfo.Show()
            Else
                ' Reached only when IPV4MoreInfo equals neither True nor False. The saved MoreLess
                ' value then picks the layout, with 1 meaning expanded and anything else compact.
                If My.Settings.MoreLess = 1 Then
                    MoreInfo()
                Else
                    UltraGroupBox1.Height = 266
                    Tabs.Height = 250
                    Me.Height = 312
                    gpbxButtons.SetBounds(10, 175, 428, 43)
                    gpbxExternal.Hide()
                    gpbxEthernet.Hide()
                    gpbxHost.Hide()
                    btnLInfo.Hide()
                    btnMInfo.Show()
                End If
            End If


        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)

        End Try

    End Sub

    ''' <summary>
    ''' Applies the same compact layout as Resethide directly. Unlike lessclick, it leaves
    ''' My.Settings.MoreLess unchanged and does not check which tab is selected.
    ''' </summary>
    Private Sub btnLInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLInfo.Click
        Try


            IPV4MoreInfo = False
            Tabs.Height = 250
            UltraGroupBox1.Height = 266
            Me.Height = 312
            gpbxButtons.SetBounds(10, 175, 428, 43)
            gpbxExternal.Hide()
            gpbxEthernet.Hide()
            gpbxHost.Hide()

            btnLInfo.Hide()
            btnMInfo.Show()

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)

        End Try

    End Sub

    ''' <summary>
    ''' Handles btnMInfo despite its name. It sets the flag and repeats MoreInfo's sizes inline, but
    ''' does not update My.Settings.MoreLess, so the saved preference can differ from what is shown.
    ''' </summary>
    Private Sub btnMLInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMInfo.Click
        Try
            IPV4MoreInfo = True
            UltraGroupBox1.Height = 677
            Tabs.Height = 660
            Me.Height = 722
            gpbxButtons.SetBounds(11, 590, 428, 43)
            gpbxEthernet.Show()
            gpbxExternal.Show()
            gpbxHost.Show()

            btnMInfo.Hide()
            btnLInfo.Show()

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)

        End Try

    End Sub
End Class
