' Restores earlier scan addresses from application settings into the address combo boxes, keeps
' three SNMP checkboxes in step with one saved setting, and routes toolbar clicks and Enter keys
' to scan, credential, help and clipboard actions. It also runs "net view" against a host, parses
' the disk and print shares it reports, and hangs them under that host's tree node. That node is
' keyed by the IPToLong form of the address. Double-clicking a share node rebuilds a UNC path from
' the node key and opens it. Masked IPv4 editors limit each octet to 0–255 and copy their text
' into the matching combo boxes.
Imports nsoftware.IPWorksSSNMP
Imports nsoftware.IPWorks
Imports System.Data.SQLite
Imports System.Windows
Imports System.IO

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' setipv reads this flag to decide whether the single-address box decides the IPv6 choice or
    ''' IPv4 is forced.
    ''' </summary>
    Private SingleScan As Boolean
    ''' <summary>
    ''' Created new in MainForm_Load, so anything that adds threads to it must run after the form
    ''' has loaded.
    ''' </summary>
    Dim MasterThreadList As ArrayList

    ''' <summary>
    ''' chk1, chk2 and chk3 are kept in the same checked state by their CheckedChanged handlers, and
    ''' that shared state is saved as chkSNMPstate.
    ''' </summary>
    Friend WithEvents chk1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk3 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The two masked editors feed cmbEndIPAdd and cmbBeginIPAdd through their ValueChanged
    ''' handlers.
    ''' </summary>
    Friend WithEvents txtendipad As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit
    Friend WithEvents txtbeginipad As Infragistics.Win.UltraWinMaskedEdit.UltraMaskedEdit

#Region "Settings Serialization"

    Public Sub LoadScanInfo()
        Try
            Dim SingleIpAdd As String = My.Settings.SingleIpAdd
            Dim ScanRangeBegin As String = My.Settings.ScanRangeS
            Dim ScanRangeEnd As String = My.Settings.ScanRangeF
            Dim ScanSubnetAdd As String = My.Settings.ScanSubnetAdd
            Dim ScanSubnetMAsk As String = My.Settings.ScanSubnetMAsk

            Dim ScanRangeBS As Array
            Dim ScanRangeEndS As Array
            Dim SingleIpAddS As Array
            Dim ScanRangeSubnetAddS As Array
            Dim ScanRangeSubnetMaskS As Array

            Dim x As Integer
            Dim r As Integer
            Dim t As Integer
            Dim d As Integer
            Dim h As Integer

            ' An empty setting skips Split entirely, so an unused history adds nothing to its box.
            If SingleIpAdd <> "" Then
                SingleIpAddS = Split(SingleIpAdd, ",")
                For x = 0 To SingleIpAddS.Length - 1
                    If SingleIpAddS(x).ToString <> "" Then
                        AddtoCMB(cmbSingIPAdd, Trim(SingleIpAddS(x).ToString))
                    End If
                Next
            End If


            If ScanRangeBegin <> "" Then
                ScanRangeBS = Split(ScanRangeBegin, ",")
                For r = 0 To ScanRangeBS.Length - 1
                    If ScanRangeBS(r).ToString <> "" Then
                        AddtoCMB(cmbBeginIPAdd, Trim(ScanRangeBS(r).ToString))
                    End If
                Next
            End If

            If ScanRangeEnd <> "" Then
                ScanRangeEndS = Split(ScanRangeEnd, ",")
                For t = 0 To ScanRangeEndS.Length - 1
                    If ScanRangeEndS(t).ToString <> "" Then
                        AddtoCMB(cmbEndIPAdd, Trim(ScanRangeEndS(t).ToString))
                    End If
                Next
            End If

            If ScanSubnetAdd <> "" Then
                ScanRangeSubnetAddS = Split(ScanSubnetAdd, ",")
                For d = 0 To ScanRangeSubnetAddS.Length - 1
                    If ScanRangeSubnetAddS(d).ToString <> "" Then
                        AddtoCMB(cmbSubnetAdd, Trim(ScanRangeSubnetAddS(d).ToString))
                    End If
                Next
            End If

            If ScanSubnetMAsk <> "" Then
                ScanRangeSubnetMaskS = Split(ScanSubnetMAsk, ",")
                For h = 0 To ScanRangeSubnetMaskS.Length - 1
                    If ScanRangeSubnetMaskS(h).ToString <> "" Then
                        AddtoCMB(cmbSubnetMask, Trim(ScanRangeSubnetMaskS(h).ToString))
                    End If
                Next
            End If

        Catch ex As Exception
            ' One exception stops the remaining lists from loading, because all five share this
            ' single Try block.
            WriteToErrorLog(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Compares each existing item's ToString with the given text, exactly and case-sensitively.
    ''' The text is added only if no match is found, and the newly added item becomes the selection.
    ''' When the text is already present, the current selection is left unchanged.
    ''' </summary>
    Public Sub AddtoCMB(ByVal cmbDefault As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal StringCheck As String)
        Try
            Dim bFlag As Boolean = False
            Dim bCount As Integer

            ' The loop runs to the end even after a match. This changes only the time taken, not
            ' the result.
            For bCount = 0 To cmbDefault.Items.Count - 1
                If cmbDefault.Items(bCount).ToString = StringCheck Then
                    bFlag = True
                End If
            Next

            If bFlag = False Then
                cmbDefault.SelectedItem = cmbDefault.Items.Add(StringCheck)
            End If
        Catch ex As Exception
            WriteToErrorLog(ex, False)
        End Try
    End Sub

#End Region
    
    ''' <summary>
    ''' The order matters here: the thread list is created, the current log name is cleared and
    ''' saved, the address histories are loaded, and only then is chk1 set from the saved SNMP
    ''' state. Setting chk1 fires its handler, which carries the state over to chk2 and chk3.
    ''' </summary>
    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            MasterThreadList = New System.Collections.ArrayList
            My.Settings.CurLog = ""
            My.Settings.Save()

            LoadScanInfo()
            ' Trace with a saved True and all boxes unchecked: chk1 becomes True, and its handler
            ' sees chk3 still False. It sets chk3, whose handler now finds chk3 equal to chk1 and
            ' does nothing. It does the same for chk2, then saves True. If the saved value equals
            ' chk1's current state, no event fires.
            chk1.Checked = My.Settings.chkSNMPstate
        Catch ex As Exception
            WriteToErrorLog(ex, True)
        End Try
    End Sub

    Private Sub chk1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk1.CheckedChanged
        Try
            ' This inequality is what stops endless re-entry. Once a partner box has been updated,
            ' the nested handlers find equal values and return without doing anything.
            If chk1.Checked <> chk3.Checked Then
                chk3.Checked = chk1.Checked
                chk2.Checked = chk1.Checked

                My.Settings.chkSNMPstate = chk1.Checked
                My.Settings.Save()
            End If
        Catch ex As Exception
            WriteToErrorLog(ex, True)
        End Try
    End Sub
    Private Sub chk2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk2.CheckedChanged
        Try
            ' Setting chk1 first re-enters chk1's handler, which sees chk3 still differing and
            ' updates chk3 and the setting itself. The rest of this block then finds the values
            ' already set and saves a second time. chk3's handler follows the same pattern.
            If chk2.Checked <> chk1.Checked Then
                chk1.Checked = chk2.Checked
                chk3.Checked = chk2.Checked

                My.Settings.chkSNMPstate = chk2.Checked
                My.Settings.Save()
            End If
        Catch ex As Exception
            ' Uses the four-argument WriteToErrorLog overload with the exception's parts, not the
            ' exception object.
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    Private Sub chk3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk3.CheckedChanged
        Try
            If chk3.Checked <> chk1.Checked Then
                chk1.Checked = chk3.Checked
                chk2.Checked = chk3.Checked

                My.Settings.chkSNMPstate = chk3.Checked
                My.Settings.Save()
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatch goes by the tool's Key string, so these literals must match the toolbar's keys
    ''' exactly. "File" is matched so that it does nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Submit Feedback"
                    SubmitFeedback()
                Case "File"
                Case "Help"
                    mainModule.LoadHelpFile()
                Case "Exit"
                    ' End stops the process immediately without running normal form-closing code,
                    ' so FormClosingCode has to be called explicitly first.
                    FormClosingCode()
                    End
                Case "About"
                    About.ShowDialog()
                Case "Settings"
                    Dim f As New SNMPCredForm()
                    f.ShowDialog()
                Case "Contents"
                    ' The help file is started by a name relative to the working directory, and
                    ' any failure to open it is silently ignored.
                    Try
                        System.Diagnostics.Process.Start("garlavo.chm")
                    Catch msg As Exception
                    End Try
                Case "Log Window"
                    LoggingForm.Show()
                Case "Copy"
                    Try
                        Dim txt As String = ""
                        ' One selected node gives its text plus a newline. Several nodes give
                        ' their texts joined, each followed by a newline. With nothing selected,
                        ' the text stays empty, and any clipboard failure is swallowed by the
                        ' inner catch.
                        If trvMain.SelectedNodes.Count = 1 Then
                            txt = trvMain.SelectedNodes(0).Text.ToString & vbNewLine
                        Else
                            For q = 0 To trvMain.SelectedNodes.Count - 1
                                txt &= CStr(trvMain.SelectedNodes(q).Text.ToString & vbNewLine)
                            Next
                        End If
                        Clipboard.Clear()
                        Clipboard.SetText(txt)
                    Catch ex As Exception
                    End Try
            End Select
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    Sub setipv(ByVal snmpmgr As Snmpmgr)
        Try
            If SingleScan = True Then
                If cmbSingIPAdd.Text.ToString.Contains(":") Then 'we will use ipv6
                    snmpmgr.Config("USEIPv6=True")
                Else
                    snmpmgr.Config("USEIPv6=False")
                End If

            ElseIf SingleScan = False Then
                snmpmgr.Config("USEIPv6=False")
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Sub setipinfov(ByVal ipinfo As Ipinfo)

    End Sub

#Region "Toolbar Button Clicks"

    ''' <summary>
    ''' Pressing Enter in the begin-address box starts a range scan as if the button had been
    ''' clicked. Setting Handled stops the control from processing the key any further.
    ''' </summary>
    Private Sub cmbBeginIPAdd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbBeginIPAdd.KeyPress
        Try
            If e.KeyChar = ControlChars.Cr Then
                e.Handled = True

                Call btnScanRange_Click(sender, e)
            End If

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' The end-address box behaves in the same way and starts the same range scan.
    ''' </summary>
    Private Sub cmbEndIPAdd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbEndIPAdd.KeyPress
        Try
            If e.KeyChar = ControlChars.Cr Then
                e.Handled = True

                Call btnScanRange_Click(sender, e)
            End If

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the single-address box runs the single-device scan.
    ''' </summary>
    Private Sub cmbSingIPAdd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbSingIPAdd.KeyPress
        Try
            If e.KeyChar = ControlChars.Cr Then
                e.Handled = True

                Call btnScanDevice_Click(sender, e)
            End If

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Both subnet boxes, this one and the mask box below, start a subnet scan on Enter.
    ''' </summary>
    Private Sub cmbSubnetAdd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbSubnetAdd.KeyPress
        Try
            If e.KeyChar = ControlChars.Cr Then
                e.Handled = True

                Call btnScanSubnet_Click(sender, e)
            End If

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    Private Sub cmbSubnetMask_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmbSubnetMask.KeyPress
        Try
            If e.KeyChar = ControlChars.Cr Then
                e.Handled = True

                Call btnScanSubnet_Click(sender, e)
            End If

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' This button shows a newly created credentials form. UltraButton2 and UltraButton3 instead
    ''' show the form's default instance, which is reused between calls for as long as it has not
    ''' been disposed.
    ''' </summary>
    Private Sub UltraButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        Try
            Dim f As New SNMPCredForm()
            f.ShowDialog()

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub UltraButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton2.Click
        Try
            SNMPCredForm.ShowDialog()

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Private Sub UltraButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton3.Click
        Try
            SNMPCredForm.ShowDialog()

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Runs "net view &lt;address&gt;" hidden, with standard output redirected, and reads it line
    ''' by line. Each line is split at the first "Disk" or "Print": the text before it is the share
    ''' name and the text after it is the description, both trimmed. For example, "Public    Disk
    ''' Team files" has "Disk" at position 11, so the name is Mid(line,1,10) trimmed to "Public" and
    ''' the description is Mid(line,15) trimmed to "Team files".
    ''' </summary>
    Public Sub GetSharedInfo(ByVal Ipadd As String)
        Try
            Dim objproc As New Process
            objproc.StartInfo.FileName = "net"
            objproc.StartInfo.Arguments = "view " & Ipadd.ToString
            objproc.StartInfo.RedirectStandardOutput = True
            objproc.StartInfo.UseShellExecute = False
            objproc.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
            objproc.StartInfo.CreateNoWindow = True

            objproc.Start()
            Dim SharedFiles As SharedInfo
            Dim line As String

            ' The four lists are parallel: index i of Folders matches index i of FoldersDescrip,
            ' and the same holds for Printers and PrintersDescrip.
            SharedFiles.Folders = New ArrayList
            SharedFiles.Printers = New ArrayList
            SharedFiles.FoldersDescrip = New ArrayList
            SharedFiles.PrintersDescrip = New ArrayList

            Do
                line = objproc.StandardOutput.ReadLine
                ' In VB a string compared with Nothing is compared as "", so both blank lines and
                ' the Nothing returned at end of stream are skipped here.
                If line <> CType(Nothing, String) Then
                    ' "Disk" is tested first, so a line containing both words is treated as a
                    ' folder share.
                    If line.Contains("Disk") Then
                        Dim fol As String = ""
                        Dim folpath As String = ""
                        Dim num As Integer
                        num = InStr(line, "Disk")
                        fol = Trim(Mid(line, 1, num - 1))
                        folpath = Trim(Mid(line, num + 4))

                        SharedFiles.Folders.Add(fol)
                        SharedFiles.FoldersDescrip.Add(folpath)

                    ElseIf line.Contains("Print") Then
                        Dim print As String = ""
                        Dim printpath As String = ""
                        Dim num As Integer
                        num = InStr(line, "Print")
                        print = Trim(Mid(line, 1, num - 1))
                        printpath = Trim(Mid(line, num + 5))

                        SharedFiles.Printers.Add(print)
                        SharedFiles.PrintersDescrip.Add(printpath)

                    End If
                End If
            Loop Until objproc.StandardOutput.EndOfStream
            ' Output is read to the end before waiting, so the child process cannot stall on a
            ' full output pipe while this waits for it to exit.
            objproc.WaitForExit()
            objproc.Dispose()

            Dim m As String
            ' The numeric address, stored as text, is the key of the host's top-level node in
            ' trvMain, and that node must already exist. All child keys below are built by
            ' prefixing this value.
            m = IPToLong(Ipadd)

            ' A "Shared" node is created only if at least one share was found, and each category
            ' node only if that list is non-empty. Entries with empty names are skipped, and a
            ' description is appended after " - " when one exists. The image indexes are 2 for
            ' Shared, 1 for printers and 0 for folders.
            If SharedFiles.Folders.Count <> 0 Or SharedFiles.Printers.Count <> 0 Then
                trvMain.Nodes(m).Nodes.Add(m & "Shared", "Shared")
                trvMain.Nodes(m).Nodes(m & "Shared").LeftImages.Add(trvMain.ImageList.Images(2))
                If SharedFiles.Printers.Count <> 0 Then
                    trvMain.Nodes(m).Nodes(m & "Shared").Nodes.Add(m & "SharedPrinters", "Shared Printers")
                    For p = 0 To SharedFiles.Printers.Count - 1
                        If SharedFiles.Printers(p).ToString <> "" Then
                            If SharedFiles.PrintersDescrip(p).ToString <> "" Then
                                ' Child keys take the form m_sharename. trvMain_MouseDoubleClick
                                ' splits a key at its first underscore to get back the address and
                                ' the share name, and it relies on the parent keys containing
                                ' "Shared", "Printers" and "Folders".
                                trvMain.Nodes(m).Nodes(m & "Shared").Nodes(m & "SharedPrinters").Nodes.Add(m & "_" & SharedFiles.Printers(p).ToString, SharedFiles.Printers(p).ToString & " - " & SharedFiles.PrintersDescrip(p).ToString)
                                ' The node just added is looked up again by the same key so its
                                ' printer icon can be attached.
                                trvMain.Nodes(m).Nodes(m & "Shared").Nodes(m & "SharedPrinters").Nodes(m & "_" & SharedFiles.Printers(p).ToString).LeftImages.Add(trvMain.ImageList.Images(1))
                            Else
                                trvMain.Nodes(m).Nodes(m & "Shared").Nodes(m & "SharedPrinters").Nodes.Add(m & "_" & SharedFiles.Printers(p).ToString, SharedFiles.Printers(p).ToString)
                                trvMain.Nodes(m).Nodes(m & "Shared").Nodes(m & "SharedPrinters").Nodes(m & "_" & SharedFiles.Printers(p).ToString).LeftImages.Add(trvMain.ImageList.Images(1))
                            End If
                        End If
                    Next
                End If
                ' The folder branch mirrors the printer branch, with the "SharedFolders" parent
                ' key that the double-click handler tests for "Folder".
                If SharedFiles.Folders.Count <> 0 Then
                    trvMain.Nodes(m).Nodes(m & "Shared").Nodes.Add(m & "SharedFolders", "Shared Folders")
                    For r = 0 To SharedFiles.Folders.Count - 1
                        If SharedFiles.Folders(r).ToString <> "" Then
                            If SharedFiles.FoldersDescrip(r).ToString <> "" Then
                                trvMain.Nodes(m).Nodes(m & "Shared").Nodes(m & "SharedFolders").Nodes.Add(m & "_" & SharedFiles.Folders(r).ToString, SharedFiles.Folders(r).ToString & " - " & SharedFiles.FoldersDescrip(r).ToString)
                                trvMain.Nodes(m).Nodes(m & "Shared").Nodes(m & "SharedFolders").Nodes(m & "_" & SharedFiles.Folders(r).ToString).LeftImages.Add(trvMain.ImageList.Images(0))
                            Else
                                trvMain.Nodes(m).Nodes(m & "Shared").Nodes(m & "SharedFolders").Nodes.Add(m & "_" & SharedFiles.Folders(r).ToString, SharedFiles.Folders(r).ToString)
                                trvMain.Nodes(m).Nodes(m & "Shared").Nodes(m & "SharedFolders").Nodes(m & "_" & SharedFiles.Folders(r).ToString).LeftImages.Add(trvMain.ImageList.Images(0))
                            End If
                        End If
                    Next
                End If
            End If

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, False)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only when the active node's parent key contains "Shared", which means a share leaf or a
    ''' category node. A category key such as m &amp; "SharedPrinters" has no underscore, so InStr
    ''' returns 0 and Mid with a length of -1 throws. Root nodes have no parent and also throw. The
    ''' inner catch swallows both cases without logging them.
    ''' </summary>
    Private Sub trvMain_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles trvMain.MouseDoubleClick
        Try
            Try
                Dim par As String
                par = trvMain.ActiveNode.Parent.Key
                If par.Contains("Shared") Then
                    Dim KeyItem As String = trvMain.ActiveNode.Key.ToString()
                    Dim locof As Integer
                    locof = InStr(KeyItem, "_")

                    ' For example, the key "3232235777_Public" gives locof 11, so Ip is
                    ' "3232235777" and update is "Public". LongToIP turns the numeric part back
                    ' into address text for the path \\address\Public.
                    Dim Ip As String = Mid(KeyItem, 1, locof - 1)
                    Dim update As String = Mid(KeyItem, locof + 1)

                    Dim IPs As String = LongToIP(Ip)

                    ' Folder and printer nodes are told apart by their parent key, m &
                    ' "SharedFolders" or m & "SharedPrinters". Both lead to the same shell launch
                    ' of the UNC path after a Yes.
                    If par.Contains("Folder") Then
                        If MessageBox.Show("Would you like to navigate to " & "\\" & IPs.ToString & "\" & update.ToString & "\?", "Navigate to Selected folder", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            System.Diagnostics.Process.Start("\\" & IPs.ToString & "\" & update.ToString)
                        End If
                    End If
                    If par.Contains("Print") Then
                        If MessageBox.Show("Would you like to connect to " & "\\" & IPs.ToString & "\" & update.ToString & "\?", "Connect to Selected printer", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            System.Diagnostics.Process.Start("\\" & IPs.ToString & "\" & update.ToString)
                        End If
                    End If
                End If
            Catch ex As Exception
            End Try
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' On every value change, the mask is reapplied as four three-digit sections separated by
    ''' literal dots, and each numeric section is limited to 0–255. The text is then copied into
    ''' cmbBeginIPAdd, which the range scan reads through its Enter handler.
    ''' </summary>
    Private Sub txtbeginipad_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtbeginipad.ValueChanged
        txtbeginipad.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.UseSpecifiedMask
        txtbeginipad.InputMask = "nnn\.nnn\.nnn\.nnn"
        Dim numSection As Infragistics.Win.UltraWinMaskedEdit.NumberSection
        For Each section As Infragistics.Win.UltraWinMaskedEdit.SectionBase In txtbeginipad.Sections
            numSection = TryCast(section, Infragistics.Win.UltraWinMaskedEdit.NumberSection)
            If numSection IsNot Nothing Then
                numSection.MaxValue = 255
                numSection.MinValue = 0
            End If
        Next

        'Keep combox in sync
        cmbBeginIPAdd.Text = txtbeginipad.Text
    End Sub
    ''' <summary>
    ''' Same as the begin editor, but this one feeds cmbEndIPAdd.
    ''' </summary>
    Private Sub txtendipad_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtendipad.ValueChanged
        txtendipad.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.UseSpecifiedMask
        txtendipad.InputMask = "nnn\.nnn\.nnn\.nnn"
        Dim numSection As Infragistics.Win.UltraWinMaskedEdit.NumberSection
        For Each section As Infragistics.Win.UltraWinMaskedEdit.SectionBase In txtendipad.Sections
            numSection = TryCast(section, Infragistics.Win.UltraWinMaskedEdit.NumberSection)
            If numSection IsNot Nothing Then
                numSection.MaxValue = 255
                numSection.MinValue = 0
            End If
        Next

        'Keep combox in sync
        cmbEndIPAdd.Text = txtendipad.Text
    End Sub


End Class
