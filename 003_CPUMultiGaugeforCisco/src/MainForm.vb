' Builds and manages a panel of CPU gauge controls, one per monitored router address, each tagged
' with an integer id into the shared arrays ThreadPauseState, ThreadRun and IPtoId. btnAdd_Click
' checks the entered address and the credential choice, then either resolves a hostname through
' Ipinfo1 (whose completion handler adds the gauge) or calls AddGauge directly. AddGauge fills a
' ThreadInfo, claims the next id and hands the new UserControl1 to AddControl, which moves the
' insertion onto the form's thread. RowIndex and CredentialName carry the current credential
' choice between the credential dialog, the address box and AddGauge. On load the addresses saved
' in My.Settings.IpRemem are re-added with Loading set, and on closing or exit the live addresses
' are written back as a comma-separated list.
Imports System.Windows.Forms
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports System.Net.Mail
Imports System.Collections.Generic
Imports System.Threading

Public Class MainForm
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Passed to each gauge's constructor. MaxCPU and CurrentCPU start at 0, and Name is filled
	''' only when name resolution is off, so it stays Nothing otherwise.
	''' </summary>
	Public Structure ThreadInfo
		Dim IPAdd As String
		Dim Name As String
		Dim MaxCPU As Integer
		Dim CurrentCPU As Integer
		Dim Resolve As Boolean
		''' <summary>
		''' Holds the Integer id taken from ThreadCount. Indexing the arrays with this Object value
		''' relies on implicit conversion.
		''' </summary>
		Dim IdIndex As Object
		Dim CredRowIndex As Integer
		Dim CredName As String
		Dim TimeToWait As Integer
		Dim IPv As String
	End Structure

	''' <summary>
	''' Per-id flags and addresses, indexed by the id AddGauge assigns. Ids start at 1 because
	''' ThreadCount is incremented before use, so AddGauge never fills slot 0.
	''' </summary>
	Public ThreadPauseState(1000000) As Boolean
	Public ThreadRun(1000000) As Boolean
	Public IPtoId(1000000) As String
	''' <summary>
	''' Highest id handed out so far. Removing a single gauge does not lower it; only the clear-all
	''' paths reset it to 0. This is why the loops over 0 To ThreadCount reach every id in use.
	''' </summary>
	Public ThreadCount As Integer

	Delegate Sub AddControlCallBack(ByVal Control As Control)
	Delegate Sub DesktopAlertCallBack(ByVal DeskAlert As UltraDesktopAlert, ByVal Info As UltraDesktopAlertShowWindowInfo)

	''' <summary>
	''' -1 means no credential set is chosen, and btnAdd_Click refuses to add a gauge in that state.
	''' It is set by the credential dialog, by the saved default on load, and by the per-address
	''' lookup in txtRouterAdd_ValueChanged.
	''' </summary>
	Public RowIndex As Integer = -1
	Public CredentialName As String
	Private Alerted As Boolean = False

	Public Sub SendWarn(ByVal Caption As String, ByVal Text As String)
		Try
			' The gauges' polling threads call this: the balloon (a window) is shown on the form's thread.
			If InvokeRequired Then
				BeginInvoke(New Action(Of String, String)(AddressOf SendWarn), Caption, Text)
				Return
			End If
			' The balloon is shown for 2000 ms, and only while the desktop-alert box is unchecked.
			If Not (ChkShowDsktpAlrt.Checked) Then
				NotifyIcon1.ShowBalloonTip(2000, Caption, Text, ToolTipIcon.Warning)
			End If
		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try


	End Sub
	Private Sub chkResolve_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkResolve.CheckedChanged
		Try
			' With resolution on, the manual name box is hidden and emptied, matching AddGauge,
			' which then leaves ThreadInfo.Name unset.
			If chkResolve.Checked Then
				lblroutername.Visible = False
				txtRouterName.Visible = False
				txtRouterName.Text = ""

			ElseIf chkResolve.Checked = False Then
				lblroutername.Visible = True
				txtRouterName.Visible = True
			End If
		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try
	End Sub

	Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click

        ' The checks run in this order: empty text, no credential set, unparseable address,
        ' duplicate. Each one returns before any id or control is created.
        If txtRouterAdd.Text = "" Then
            MessageBox.Show("Please input a router IP Address to monitor.", "No IP Address", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If RowIndex = -1 Then
            MessageBox.Show("Please select a credential set to use with the current router node.", "No Credential Set selected.", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        If detectIPversion(txtRouterAdd.Text) = AddressType.Invalid Then
            MessageBox.Show("The router IP Address you enter seems to be invalid. Please verify the router IP Address and try again.", "Invalid IP Address", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

		' Compares the text against every id slot, including 0. Removed gauges have their slot set
		' to Nothing, so their address can be added again.
		For i = 0 To ThreadCount
			If IPtoId(i) = txtRouterAdd.Text Then
                MessageBox.Show("The IP Address " & txtRouterAdd.Text.ToString & " is already being monitored.", "Node IP Address already being monitored", MessageBoxButtons.OK, MessageBoxIcon.Error)
				Exit Sub
			End If
		Next

		' Index 2 is hostname mode. The text is given to Ipinfo1 as a host name, and
		' Ipinfo1_OnRequestComplete adds the gauge with the resolved address.
		If optsetipv.CheckedIndex = 2 Then
			Ipinfo1.InvokeThrough = Me
			Ipinfo1.HostName = txtRouterAdd.Text
		Else
			AddGauge(txtRouterAdd.Text)
		End If


    End Sub

	Public Sub SNMPVerify()

		' Configures a manager for the entered address through SNMPModule.SetSNMP and sends a
		' GetNext for the MIB-II sysName OID with a 2-second timeout. Any exception returns
		' silently, and the reply is not read here.
		Dim zsnmpmgr As New nsoftware.IPWorksSSNMP.Snmpmgr
		Dim zvalue As String = ""

		SNMPModule.SetSNMP(zsnmpmgr, txtRouterAdd.Text)

		zsnmpmgr.Objects.Clear()
		zsnmpmgr.Objects.Add(New nsoftware.IPWorksSSNMP.SNMPObject("1.3.6.1.2.1.1.5"))
		zsnmpmgr.Timeout = 2

		Try
			zsnmpmgr.SendGetNextRequest()
		Catch ex As Exception
			Exit Sub
		End Try
	End Sub

	''' <summary>
	''' Loading=True marks a restore at startup. In that case the credential comes from the
	''' address's own association, or from the saved default when there is none, and the gauge is
	''' skipped if that still gives row -1. When Loading is False, the form's current RowIndex and
	''' CredentialName are used, and the lookup result is ignored.
	''' </summary>
	Public Sub AddGauge(ByVal Ipadd As String, Optional ByVal Loading As Boolean = False)
		Try
			If Ipadd = "" And Loading = False Then
				MessageBox.Show("Please input a router node IP Address to monitor.", "No Node IP Address", MessageBoxButtons.OK, MessageBoxIcon.Error)
				Exit Sub
			End If


			Dim zInfo As New ThreadInfo

			zInfo.IPAdd = Ipadd

			If chkResolve.Checked = False Then
				zInfo.Name = Ipadd
			End If

			Dim zUsercontrol As UserControl1
            Dim Credinfo As New SNMPLoadSaveModule.AssociatedCred

            Credinfo = SNMPLoadSaveModule.getassocCredential(Ipadd)

            If Loading Then
                ' Example: a restored address with no association while the default's Rowindex is
                ' 3 gets CredRowIndex 3 and the default's name. If the default's Rowindex is -1 as
                ' well, the address is only logged.
                If Credinfo.Found = False Then
                    LoggingForm.LogData(Ipadd.ToString & " doesn not have an associated credential set, Loading Default")
                    Dim DefaultSNMP = SNMPLoadSaveModule.LoadDefaultSNMP
                    Credinfo.CredentialName = DefaultSNMP.CredentialName
                    Credinfo.Rowindex = DefaultSNMP.Rowindex
                    Credinfo.ztype = DefaultSNMP.ztype
                End If

                If Credinfo.Rowindex = -1 Then
                    LoggingForm.LogData(Ipadd.ToString & ": Unable to resolve Credential Information")
                    Exit Sub
                End If
            End If

			' The id and its array slots are claimed before the control is built. An exception
			' later in this method therefore leaves them set, and the address stays marked as
			' monitored.
			ThreadCount = ThreadCount + 1 ' add a count so no threads share Resources

            zInfo.IdIndex = ThreadCount 'assigning a specific indea to that 
			IPtoId(zInfo.IdIndex) = zInfo.IPAdd.ToString ' adding specific id to the IP address for that thread
            ' A new id starts with both its pause flag and its run flag set to True.
            ThreadPauseState(zInfo.IdIndex) = True
            ThreadRun(zInfo.IdIndex) = True

            If Loading Then
                zInfo.CredRowIndex = Credinfo.Rowindex
                zInfo.CredName = Credinfo.CredentialName
            Else
                zInfo.CredRowIndex = RowIndex
                zInfo.CredName = CredentialName
            End If
			zInfo.Resolve = chkResolve.Checked
			zInfo.MaxCPU = 0
			zInfo.CurrentCPU = 0

			' Index 0 forces IPv4 and index 1 forces IPv6. Any other index, such as hostname mode,
			' detects the version from the address, so a dotted four-part address gives "IPv4". If
			' detection returns neither type, IPv stays Nothing.
			If optsetipv.CheckedIndex = 0 Then
				zInfo.IPv = "IPv4"
			ElseIf optsetipv.CheckedIndex = 1 Then
				zInfo.IPv = "IPv6"
			Else
				Select Case detectIPversion(Ipadd)
					Case AddressType.IPv4
						zInfo.IPv = "IPv4"
					Case AddressType.IPv6
						zInfo.IPv = "IPv6"
                End Select
			End If

            ' Restored gauges are always created with the verify argument False. Newly added ones
            ' follow chkVerify.
            If Loading = True Then
                zUsercontrol = New UserControl1(zInfo, False)
            Else
                zUsercontrol = New UserControl1(zInfo, chkVerify.Checked)
            End If
			' The name embeds the address, and the duplicate check above keeps the names of the
			' gauges it guards distinct.
			zUsercontrol.Name = "Cntrl_" & zInfo.IPAdd

			AddControl(zUsercontrol)

		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try

	End Sub


	''' <summary>
	''' On OK with an active row, the row index, its Type text and its Credential value become the
	''' current choice, and the credential is saved as the default. An exception, such as having no
	''' active row, is logged.
	''' </summary>
	Private Sub btnSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSet.Click

		Try
			If SNMPCredForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
				If SNMPCredForm.UltraGrid22.ActiveRow.Index <> -1 Then
					RowIndex = SNMPCredForm.UltraGrid22.ActiveRow.Index
					txtCredSet.Text = SNMPCredForm.UltraGrid22.Rows(RowIndex).Cells("Type").Value.ToString
					CredentialName = SNMPCredForm.UltraGrid22.Rows(RowIndex).Cells("Credential").Value.ToString

                    SNMPLoadSaveModule.SaveDefaultSNMP(SNMPCredForm.UltraGrid22.Rows(RowIndex).Cells("Credential").Value.ToString)
				End If
			End If
		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try
    End Sub

	''' <summary>
	''' Removes only the control. The id arrays are left untouched, and any exception is ignored.
	''' </summary>
	Public Sub Remove_Me(ByVal control As Control)
		Try
			FlowLayoutPanel1.Controls.Remove(control)
		Catch
		End Try
	End Sub

	''' <summary>
	''' Clears the panel and resets every id slot and ThreadCount, so the next gauge gets id 1.
	''' </summary>
	Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Try
			FlowLayoutPanel1.Controls.Clear()
			For i = 0 To ThreadCount
				ThreadRun(i) = False
				IPtoId(i) = Nothing
			Next
			ThreadCount = 0
		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try
    End Sub

	''' <summary>
	''' Called off the UI thread, it re-invokes itself through the synchronous Invoke, so the caller
	''' waits until the control is in the panel.
	''' </summary>
	Private Sub AddControl(ByVal Control As Control)
		Try
			If Me.FlowLayoutPanel1.InvokeRequired Then
				Dim d As New AddControlCallBack(AddressOf AddControl)
				Me.Invoke(d, New Object() {Control})
			Else
				FlowLayoutPanel1.Controls.Add(Control)
			End If
		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try
	End Sub

	Public Delegate Sub setcontorltextCallBack(ByVal Control As Control, ByVal text As String, ByVal value As Integer)

	''' <summary>
	''' value selects the header style: 0 turns it red and sets the text, 1 changes only the text
	''' and keeps the color, and 2 turns it green. Other values change nothing. Control must be an
	''' UltraGroupBox, or the cast exception is logged.
	''' </summary>
	Private Sub setgrpbxcontorltext(ByVal Control As Control, ByVal text As String, ByVal value As Integer)
		Try

			If Me.FlowLayoutPanel1.InvokeRequired Then
				Dim d As New setcontorltextCallBack(AddressOf setgrpbxcontorltext)
				Me.Invoke(d, New Object() {Control, text, value})
			Else
				Dim zlbl As New UltraLabel
				Dim zgrpbx = CType(Control, UltraGroupBox)

				If value = 0 Then
					zgrpbx.HeaderAppearance.ForeColor = Color.Red
					zgrpbx.Text = text
				ElseIf value = 1 Then
					zgrpbx.Text = text
                ElseIf value = 2 Then
                    zgrpbx.HeaderAppearance.ForeColor = Color.Green
                    zgrpbx.Text = text
                End If

            End If
		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try
	End Sub

	Private Sub btnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Try
			RouterCPUSettingsForm.ShowDialog()
		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try
	End Sub

	''' <summary>
	''' Dispatches on the tool's key. Keys not listed fall through and do nothing.
	''' </summary>
	Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
		Try
			Select Case e.Tool.Key
				Case "File"
					Exit Sub

				Case "Help"
					Exit Sub

				Case "Exit"
					' Closing the main form runs MainForm_FormClosing (stops the gauges, saves the
					' addresses, FormClosingCode) and ends the program.
					Me.Close()
				Case "About"
					About.ShowDialog()
				Case "Settings"
					RouterCPUSettingsForm.ShowDialog()

				Case "SNMP Settings"
					Try
						If SNMPCredForm.ShowDialog() = Windows.Forms.DialogResult.OK Then
							If SNMPCredForm.UltraGrid22.ActiveRow.Index <> -1 Then
								RowIndex = SNMPCredForm.UltraGrid22.ActiveRow.Index
								' The ampersand is doubled so the text box shows it literally
								' rather than as an access-key marker.
								txtCredSet.Text = Replace(SNMPCredForm.UltraGrid22.Rows(RowIndex).Cells("Type").Value.ToString, "&", "&&")
								CredentialName = SNMPCredForm.UltraGrid22.Rows(RowIndex).Cells("Credential").Value.ToString
								SNMPLoadSaveModule.SaveDefaultSNMP(SNMPCredForm.UltraGrid22.Rows(RowIndex).Cells("Credential").Value.ToString)

							End If
						End If
					Catch ex As Exception
						Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
					End Try
				Case "Delete All Monitors"
					Try
						If FlowLayoutPanel1.Controls.Count = 0 Then
							MessageBox.Show("There are no monitors to remove", "Remove Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
							Exit Sub
						End If
						If MessageBox.Show("Are you sure you want to remove all of the monitors?", "Remove All Monitors?", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
							My.Settings.resettimer = True
							' OfType skips any panel child that is not a gauge. Kill runs on every
							' gauge before the panel is cleared.
							For Each c As UserControl1 In FlowLayoutPanel1.Controls.OfType(Of UserControl1)()
								c.Kill()
							Next
							FlowLayoutPanel1.Controls.Clear()
							' Kill above stops each gauge's worker. Resetting ThreadCount makes the
							' next gauge get id 1 again.
							For i = 0 To ThreadCount
								ThreadRun(i) = False
								IPtoId(i) = Nothing
							Next
							ThreadCount = 0
						End If
					Catch ex As Exception
						Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
					End Try

				Case "Troubleshooting"
					Troubleshooting.Show()
				Case "NotfiyIcon_CntxtMenu"
					Exit Sub
				Case "ntfyShow"
					Me.WindowState = FormWindowState.Normal
					Me.BringToFront()
					Me.Activate()

				Case "ntfyHide"
					Me.WindowState = FormWindowState.Minimized

				Case "ntfyExit"
					' Application.Exit raises FormClosing on open forms, so MainForm_FormClosing
					' still saves the addresses.
					Application.Exit()

				Case "Submit Feedback"
					SubmitFeedback()

			End Select
		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try
	End Sub

	Private Sub MainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		Try

			' ToList takes a snapshot, because each gauge is removed from the same Controls
			' collection while the loop walks it. Each gauge is removed, then killed, then
			' disposed.
			For Each c As UserControl1 In FlowLayoutPanel1.Controls.OfType(Of UserControl1)().ToList()
				FlowLayoutPanel1.Controls.Remove(c)
				c.Kill()
                c.Dispose()
			Next

			My.Settings.SSTD = False
			My.Settings.STOPSSTD = False

			PicShrink.Visible = True
			PicRestore.Visible = False

			Dim zIpRemem As String = ""

			' Starts at 1, since ids start there. A removed slot holds Nothing, so its ToString
			' throws and the empty Catch skips it. Example: ids 1 to 3 with id 2 removed give
			' "first,third," with a trailing comma, and MainForm_Load ignores the empty piece
			' after it.
			For i = 1 To ThreadCount
				Try
					zIpRemem = zIpRemem + IPtoId(i).ToString + ","
                Catch
                End Try
			Next
			My.Settings.IpRemem = zIpRemem

			My.Settings.Save()

			FormClosingCode()

		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try

	End Sub

	Private Sub txtCredSet_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
		Try
			If e.KeyChar = vbCr Then
				e.Handled = True
				' Enter in the credential box acts like the Set button. Handled keeps the carriage
				' return out of the box.
				btnSet_Click(sender, e)
			End If
		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try

	End Sub

	Private Sub txtRouterAdd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
		Try
			If e.KeyChar = vbCr Then
				e.Handled = True
				btnAdd_Click(sender, e)
			End If
		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try

	End Sub

	Private Sub txtRouterName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRouterName.KeyPress
		Try
			If e.KeyChar = vbCr Then
				e.Handled = True
				btnAdd_Click(sender, e)
			End If
		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try
	End Sub

	Private Sub UltraOptionSet1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optsetipv.ValueChanged
		Try
            ' The mask handler is called at the end, as setting the text of an empty box raises no
            ' txtRouterAdd.ValueChanged; it swaps the input mask for the newly chosen address type.
            txtRouterAdd.Text = ""
            ' Index 1 (IPv6) is kept only if DetectIPv6.detect() returns True, and otherwise falls
            ' back to 0. Hostname mode (index 2) is never written to optset, so the saved choice
            ' stays at its previous value.
            If optsetipv.CheckedIndex = 0 Then
				My.Settings.optset = optsetipv.CheckedIndex
            ElseIf optsetipv.CheckedIndex = 1 Then
                If DetectIPv6.detect() Then
                    My.Settings.optset = optsetipv.CheckedIndex
                Else
                    optsetipv.CheckedIndex = 0
                End If
			End If

			My.Settings.Save()

            txtRouterAdd.Text = " "
            txtRouterAdd_ValueChanged(txtRouterAdd, EventArgs.Empty)
		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try
	End Sub

    ''' <summary>
    ''' Maps the ThreadInfo.IPv strings onto the manager's USEIPv6 setting. Any other value,
    ''' including Nothing, leaves the manager's setting as it was.
    ''' </summary>
    Public Sub setipv(ByVal snmpmgr As nsoftware.IPWorksSSNMP.Snmpmgr, ByVal type As String)
        Try
            If type = "IPv4" Then
                snmpmgr.Config("USEIPv6=False")
            ElseIf type = "IPv6" Then
                snmpmgr.Config("USEIPv6=True")
            End If

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

	Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Try
			My.Settings.SSTD = False
			My.Settings.STOPSSTD = False
			PicShrink.Visible = True
			PicRestore.Visible = False

			' This is restored first, so if setting it raises optsetipv.ValueChanged, that
			' handler's clearing of the address box happens before the saved gauges are re-added.
			optsetipv.CheckedIndex = My.Settings.optset
			Dim zLoadDefaults = SNMPLoadSaveModule.LoadDefaultSNMP

			RowIndex = zLoadDefaults.Rowindex
			CredentialName = zLoadDefaults.CredentialName
			txtCredSet.Text = Replace(zLoadDefaults.ztype, "&", "&&")

			If My.Settings.CheckRemem = True Then
				' The saved list ends with a comma, so Split yields an empty last piece, which the
				' check below skips. Each remaining address goes through AddGauge's Loading path,
				' which finds its own credential.
				Dim ip As Array = Split(My.Settings.IpRemem, ",")

				For i = 0 To ip.Length - 1 Step 1
					If ip(i).ToString = "" Then
					Else
						AddGauge(ip(i).ToString, True)
					End If
				Next
			End If

            UltraDesktopAlert1.AnimationStyleShow = AnimationStyle.None
            UltraDesktopAlert1.AnimationSpeed = AnimationSpeed.VerySlow

			UltraDesktopAlert1.AnimationStyleShow = AnimationStyle.None

			' Desktop alerts close after 8000 ms and stack downward from the top right.
			UltraDesktopAlert1.AutoCloseDelay = 8000
			UltraDesktopAlert1.Style = DesktopAlertStyle.Plain

			UltraDesktopAlert1.MultipleWindowDisplayStyle = MultipleWindowDisplayStyle.StackFromTopRightToBottom

		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try
	End Sub

	Private Sub txtRouterAdd_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRouterAdd.KeyPress
		Try
			' Enter adds the gauge but is not marked handled here. In IPv6 mode the filter below
			' then suppresses it, since a carriage return is not in the list.
			If e.KeyChar = vbCr Then
				btnAdd_Click(sender, e)
			End If

			' In IPv6 mode only hex digits, ':', '.', '%' and Backspace reach the box. Any other
			' key is marked handled and dropped.
			If optsetipv.CheckedIndex = 1 Then
				Select Case e.KeyChar
					Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "A", "B", "C", "D", "E", "F", vbBack, "a", "b", "c", "d", "e", "f", ":", ".", "%"

					Case Else : e.Handled = True
				End Select
			End If
		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try
	End Sub

	Private Sub txtRouterAdd_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRouterAdd.ValueChanged
		Try

			' For any non-empty text, including the single space set by the option-set handler,
			' the address's associated credential is shown if one is found, otherwise the saved
			' default. CredentialName is not changed by either branch.
			If txtRouterAdd.Text <> "" Then
				Dim assoccred As New SNMPLoadSaveModule.AssociatedCred

				assoccred = SNMPLoadSaveModule.getassocCredential(txtRouterAdd.Text)
				If assoccred.Found Then
					txtCredSet.Text = Replace(assoccred.ztype, "&", "&&")
					RowIndex = assoccred.Rowindex
				Else
					Dim DefaultSNMP = SNMPLoadSaveModule.LoadDefaultSNMP
					RowIndex = DefaultSNMP.Rowindex
					txtCredSet.Text = Replace(DefaultSNMP.ztype, "&", "&&")
				End If
			End If

			' Index 0 applies a four-part dotted mask with each section limited to 0 to 255. Other
			' modes get a free-text editor with no mask.
			If optsetipv.CheckedIndex = 0 Then

				txtRouterAdd.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.IPv4
				txtRouterAdd.InputMask = "nnn\.nnn\.nnn\.nnn"
				For Each section As Infragistics.Win.UltraWinMaskedEdit.SectionBase In txtRouterAdd.Sections
					Dim numberSection As Infragistics.Win.UltraWinMaskedEdit.NumberSection = TryCast(section, Infragistics.Win.UltraWinMaskedEdit.NumberSection)
					If numberSection IsNot Nothing Then
						numberSection.MaxValue = 255
						numberSection.MinValue = 0
					End If
				Next section

			Else
				txtRouterAdd.EditAs = Infragistics.Win.UltraWinMaskedEdit.EditAsType.Custom
				txtRouterAdd.InputMask = ""

			End If
		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try


	End Sub

	Private Sub btnMonitorAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMonitorAll.Click
		' Casts every panel child to UserControl1 and calls Starty on it. There is no handler, so
		' a failed cast ends the click with an exception.
		For i = 0 To FlowLayoutPanel1.Controls.Count - 1 Step 1
			Dim cntl = CType(FlowLayoutPanel1.Controls(i), UserControl1)
            cntl.Starty()
        Next

	End Sub

	Private Sub btnStopallMonitors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopallMonitors.Click
        Try
            For i = 0 To FlowLayoutPanel1.Controls.Count - 1 Step 1
                Dim cntl = CType(FlowLayoutPanel1.Controls(i), UserControl1)
                cntl.Stopy()
            Next
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    Private Sub btnSelectedMon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Try
			For x = 0 To FlowLayoutPanel1.Controls.Count - 1 Step 1

				Try
					Dim zcheckedit As UltraCheckEditor
					' Treats the first child of each panel entry as its check editor. An entry
					' that does not match throws, and the empty Catch moves on to the next entry.
					zcheckedit = CType(FlowLayoutPanel1.Controls(x).Controls(0), UltraCheckEditor)


					If zcheckedit.Checked = True Then
						For ii = 0 To ThreadCount Step 1
							' Mid from position 5 drops the first four characters of the editor's
							' name and keeps the rest as the address matched against IPtoId.
							' Example: a name made of a four-character prefix followed by an
							' address yields that address.
							Dim ipadress As String = Mid(zcheckedit.Name, 5)

							If IPtoId(ii) = ipadress Then
								' Clearing the pause flag is the only change made for the matching
								' id.
								ThreadPauseState(ii) = False
							End If
						Next
					End If
				Catch
				End Try

			Next
		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try

	End Sub

	Private Sub btnStopSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Try

			For x = 0 To FlowLayoutPanel1.Controls.Count - 1 Step 1

				Try
					Dim zcheckedit As UltraCheckEditor
					zcheckedit = CType(FlowLayoutPanel1.Controls(x).Controls(0), UltraCheckEditor)


					If zcheckedit.Checked = True Then
						For ii = 0 To ThreadCount Step 1
							Dim ipadress As String = Mid(zcheckedit.Name, 5)

							If IPtoId(ii) = ipadress Then

								' Sets the pause flag back to True for each id whose address
								' matches the checked entry.
								ThreadPauseState(ii) = True
							End If
						Next
					End If
				Catch
				End Try

			Next
		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try

	End Sub

	Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Try
			For x = 0 To FlowLayoutPanel1.Controls.Count - 1 Step 1
				Try
					Dim zcheckedit As UltraCheckEditor
					zcheckedit = CType(FlowLayoutPanel1.Controls(x).Controls(0), UltraCheckEditor)

					If zcheckedit.Checked = True Then
						For ii = 0 To ThreadCount Step 1
							Dim ipadress As String = Mid(zcheckedit.Name, 5)

							' The run flag is cleared and the address slot set to Nothing, which
							' frees the address for a later add and keeps it out of the saved
							' list.
							If IPtoId(ii) = ipadress Then
								ThreadRun(ii) = False
								IPtoId(ii) = Nothing
							End If
						Next
						FlowLayoutPanel1.Controls.RemoveAt(x)
					End If
				Catch
				End Try
			Next
		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try
	End Sub

	Private Sub UltraPictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicShrink.Click
		' Hides the top group box and lets grpbxCurrent fill the form. PicRestore then reverses
		' this.
		PicShrink.Visible = False
		PicRestore.Visible = True
		UltraGroupBox2.Visible = False
		grpbxCurrent.Dock = DockStyle.Fill
	End Sub

	Private Sub UltraPictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicRestore.Click
		PicRestore.Visible = False
        PicShrink.Visible = True
		UltraGroupBox2.Visible = True
		UltraGroupBox2.Dock = DockStyle.Top
	End Sub

	''' <summary>
	''' Saves the address list the same way as MainForm_FormClosing, then runs FormClosingCode. The
	''' End statement then stops the process at once, without raising FormClosing.
	''' </summary>
	Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
		Try
			Dim zIpRemem As String = ""
			For i = 1 To ThreadCount
				Try
					zIpRemem = zIpRemem + IPtoId(i).ToString + ","
				Catch
				End Try
			Next
			My.Settings.IpRemem = zIpRemem
			My.Settings.Save()

			FormClosingCode()
			End
		Catch ex As Exception
			Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
		End Try
	End Sub

    Private Sub chkVerify_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkVerify.CheckStateChanged
        ' Unchecking writes verify=False to the settings. Checking the box changes nothing here.
        If chkVerify.Checked = False Then
            My.Settings.verify = False
            Exit Sub
        End If
    End Sub



	Private Sub NotifyIcon1_BalloonTipClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon1.BalloonTipClicked
		' A minimized window is restored before it is brought to the front and activated. The two
		' double-click handlers below do the same.
		If Me.WindowState = FormWindowState.Minimized Then
			Me.WindowState = FormWindowState.Normal
		End If
		Me.BringToFront()
		Me.Activate()
	End Sub

	Private Sub NotifyIcon1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon1.DoubleClick
		If Me.WindowState = FormWindowState.Minimized Then
			Me.WindowState = FormWindowState.Normal
		End If
		Me.BringToFront()
		Me.Activate()
	End Sub

	Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
		If Me.WindowState = FormWindowState.Minimized Then
			Me.WindowState = FormWindowState.Normal
		End If
		Me.BringToFront()
		Me.Activate()
	End Sub

   Private Sub Ipinfo1_OnRequestComplete(ByVal sender As Object, ByVal e As nsoftware.IPWorks.IpinfoRequestCompleteEventArgs) Handles Ipinfo1.OnRequestComplete
		' An empty HostAddress means the lookup failed, and only a message is shown. Otherwise the
		' gauge is added with Loading False, so it uses the form's current credential choice.
		If CType(sender, nsoftware.IPWorks.Ipinfo).HostAddress <> "" Then
			AddGauge(CType(sender, nsoftware.IPWorks.Ipinfo).HostAddress.ToString)
        Else
            MessageBox.Show("Please verify the hostname and try again.", "Unable to resolver Hostname to IP Address", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End If

    End Sub

End Class
