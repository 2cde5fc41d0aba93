' Dialog that adds or checks a named credential set of one of three kinds: an SNMP v1/2 community
' string, SNMP v3 user settings, or a scripted Telnet login, each with a list of associated IP
' addresses. The radio-button and combo handlers enable only the inputs the chosen kind uses.
' btnOK_Click validates the inputs and checks the name against the credential column of
' SNMPCredForm.UltraGrid22 through verifyuniqe or zzzverifyuniqe. In add mode it then builds a
' ten-value VALUES list that addrecord inserts into the SQLite credentials table. Edit mode,
' chosen by the constructor argument, only validates, and it compares the name with the one
' captured at load in currentcom.
Imports Microsoft.Win32
Imports System.Security.Permissions
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SQLite
Public Class Add_Cred
    ''' <summary>
    ''' Shared, so every instance reads the value that the most recently constructed dialog set in
    ''' New. btnOK_Click uses it to choose between the insert path and the validate-only path.
    ''' </summary>
    Public Shared editmodebool As Boolean = False
    ''' <summary>
    ''' The set's name as it stood when the form loaded, taken from whichever kind was checked.
    ''' zzzverifyuniqe accepts this value, so an edited set can keep its own name.
    ''' </summary>
    Dim currentcom As String
    ''' <summary>
    ''' Cleared at the start of each OK click and set by addrecord on any exception. When it is set,
    ''' the click ends without closing the dialog.
    ''' </summary>
    Dim addrecordfailed As Boolean
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        Try
            If RadioButton1.Checked = False Then
                txtCommunity.Enabled = False
            End If
            If RadioButton1.Checked = True Then
                txtCommunity.Enabled = True
            End If
          
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
       

    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        Try
            If RadioButton2.Checked = True Then
                txtAuthPass.Enabled = True
                txtCred.Enabled = True
                txtUsername.Enabled = True
                txtEncryptPass.Enabled = True
                cmbAuth.Enabled = True
                cmbEncrypt.Enabled = True
            End If
            If RadioButton2.Checked = False Then
                txtAuthPass.Enabled = False
                txtCred.Enabled = False
                txtUsername.Enabled = False
                txtEncryptPass.Enabled = False
                cmbAuth.Enabled = False
                cmbEncrypt.Enabled = False
            End If
            ' After the group is enabled, a combo left on index 0 disables its matching password
            ' box again, the same rule the SelectionChangeCommitted handlers apply. When the group
            ' is disabled, these lines change nothing.
            If cmbAuth.SelectedIndex = 0 Then
                txtAuthPass.Enabled = False
            End If
            If cmbEncrypt.SelectedIndex = 0 Then
                txtEncryptPass.Enabled = False
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    ''' <summary>
    ''' Enables or disables the four Telnet inputs together with the option's checked state. Unlike
    ''' the SNMP handlers, it has no Try block and no index-0 rule.
    ''' </summary>
    Private Sub scripted_telnet_RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles scripted_telnet_RadioButton3.CheckedChanged
        txtScriptedTelnetIdent.Enabled = scripted_telnet_RadioButton3.Checked
        txt_scripted_telnet_password.Enabled = scripted_telnet_RadioButton3.Checked
        txt_scripted_telnet_username.Enabled = scripted_telnet_RadioButton3.Checked
        telnet_authentication_type.Enabled = scripted_telnet_RadioButton3.Checked
    End Sub
    Private Sub Add_Cred_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            LoggingForm.LogData("Configuring Add/Edit Form")
            Me.Icon = MainForm.Icon
            ' Brings every input's enable state into line with the current radio buttons, whatever
            ' the designer defaults were.
            txtCommunity.Enabled = RadioButton1.Checked
            txtAuthPass.Enabled = RadioButton2.Checked
            txtCred.Enabled = RadioButton2.Checked
            txtUsername.Enabled = RadioButton2.Checked
            cmbAuth.Enabled = RadioButton2.Checked
            cmbEncrypt.Enabled = RadioButton2.Checked
            txtEncryptPass.Enabled = RadioButton2.Checked
            ' A new set starts on index 0; an edited set keeps the choice the caller selected.
            ' SelectionChangeCommitted fires only on a user choice, so these assignments do not
            ' run those handlers. The enable states below are set by hand to match.
            If cmbAuth.SelectedIndex = -1 Then cmbAuth.SelectedIndex = 0
            If cmbEncrypt.SelectedIndex = -1 Then cmbEncrypt.SelectedIndex = 0
            If cmbAuth.SelectedIndex = 0 Then
                txtAuthPass.Enabled = False
            End If
            If cmbEncrypt.SelectedIndex = 0 Then
                txtEncryptPass.Enabled = False
            End If


            txtScriptedTelnetIdent.Enabled = scripted_telnet_RadioButton3.Checked
            txt_scripted_telnet_password.Enabled = scripted_telnet_RadioButton3.Checked
            txt_scripted_telnet_username.Enabled = scripted_telnet_RadioButton3.Checked
            telnet_authentication_type.Enabled = scripted_telnet_RadioButton3.Checked
            ' Captures the name before any editing, from the kind checked now. If neither of the
            ' first two options is checked, it falls to the Telnet identifier, which may be empty.
            If RadioButton1.Checked = True Then
                currentcom = txtCommunity.Text
            ElseIf RadioButton2.Checked = True Then
                currentcom = txtCred.Text
            Else
                currentcom = txtScriptedTelnetIdent.Text
            End If
           


        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    ''' <summary>
    ''' DataToSend is spliced in as the whole VALUES list. Its order must match the credentials
    ''' table's column order. Any failure is logged and sets addrecordfailed, so btnOK_Click keeps
    ''' the dialog open.
    ''' </summary>
    Sub addrecord(ByVal DataToSend As String)
        Dim result As Object
        Dim FirstPredata As String
        Dim PostData As String
        Dim Table As String
        Dim objConn As SQLiteConnection = Nothing
        Dim command As SQLiteCommand = Nothing
        Try
            LoggingForm.LogData("SNMP Credential Form : Adding Record")
            ' The connection string comes from My.Settings. The connection is opened and closed
            ' within this one call.
            objConn = New SQLiteConnection()
            objConn.ConnectionString = My.Settings.ConnectionString
            objConn.Open()
            command = objConn.CreateCommand
            Table = "credentials"
            FirstPredata = """"
            PostData = "Insert into " & (Table) & " values (" & DataToSend & ")"
            command.CommandText = PostData
            result = command.ExecuteNonQuery()
            ' On success the command and connection are closed here and disposed again in Finally.
            ' On an exception, the Finally block alone releases them.
            command.Dispose()
            objConn.Close()


        Catch ex As Exception
            LoggingForm.LogData("SNMP Credential Form : Error adding record  error = " & ex.Message)
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
            ' The exception is not rethrown, so btnOK_Click learns of the failure only through
            ' this flag.
            addrecordfailed = True
        Finally
            If command IsNot Nothing Then
                command.Dispose()
            End If
            If objConn IsNot Nothing Then
                objConn.Dispose()
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Doubles every double quote so that a value stays inside the double-quoted token the INSERT
    ''' builders wrap around it; for example, ab"c becomes ab""c. A Nothing input comes back as
    ''' Nothing, which the callers' &amp; concatenation treats as empty. Single quotes are left
    ''' unchanged.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then
            Return value
        End If
        Return value.Replace("""", """""")
    End Function
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            ' Reset first, so that a failed insert from an earlier click does not block this one.
            addrecordfailed = False
            If editmodebool = False Then
                Dim InsertData As String
                InsertData = ""

                ' The three kind branches are independent Ifs. Each one leaves with a message at
                ' its first failed check, which keeps the dialog open, and reaches addrecord only
                ' after all of its checks pass.
                If RadioButton1.Checked = True Then
                    If txtCommunity.Text = "" Then
                        MessageBox.Show("Please enter a valid community string.", "Community String Required", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    If verifyuniqe(txtCommunity.Text) = False Then
                        MessageBox.Show("Please enter a unique community string. """ & txtCommunity.Text.ToString & """ is alread in use.", "Community string already in use", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    Dim iplist As String = ""
                    Dim t As Integer

                    For t = 0 To lsbxIpAddresses.Items.Count - 1

                        iplist = iplist & lsbxIpAddresses.Items(t).ToString & ","
                    Next
                    ' The ten values are: the name, the kind label, six empty strings in the slots
                    ' SNMP v3 uses, null, and the IP list.
                    InsertData = """" & SqlText(txtCommunity.Text) & """,""SNMP v1&2 (Community String)"",""""" & ",""""" & ",""""" & ",""""" & ",""""" & ",""""" & "," & "null" & ",""" & SqlText(iplist) & """"
                    addrecord(InsertData)
                End If


                If RadioButton2.Checked = True Then
                    If txtCred.Text = "" Then
                        MessageBox.Show("Please enter a unique credential set name to identifie your credential set", "Invalid Credential Set Name", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    If txtUsername.Text = "" Then
                        MessageBox.Show("Please enter a valid username for this credential set.", "Username Required", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    If verifyuniqe(txtCred.Text) = False Then
                        MessageBox.Show("Please enter a unique credential set name. """ & txtCred.Text.ToString & """ is alread in use.", "Credential set name already in use", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If


                    Dim iplist As String = ""
                    Dim t As Integer

                    For t = 0 To lsbxIpAddresses.Items.Count - 1

                        iplist = iplist & lsbxIpAddresses.Items(t).ToString & ","
                    Next
                    ' Same ten slots: the username goes in the fourth, the two combo texts in the
                    ' fifth and sixth, and the authentication and encryption passwords in the
                    ' seventh and eighth. Password text is saved even when its box is disabled.
                    InsertData = """" & SqlText(txtCred.Text) & """,""SNMP Version 3"",""""" & ",""" & SqlText(txtUsername.Text) & """,""" & cmbAuth.SelectedItem.ToString & """,""" & cmbEncrypt.SelectedItem.ToString & """,""" & SqlText(txtAuthPass.Text) & """,""" & SqlText(txtEncryptPass.Text) & """,null,""" & SqlText(iplist.ToString) & """"
                    addrecord(InsertData)
                End If
                If scripted_telnet_RadioButton3.Checked = True Then
                    'check for scripted telnet info
                    If txtScriptedTelnetIdent.Text = "" Then
                        'telnet login identifier is empty
                        If txt_scripted_telnet_username.Text = "" Then
                            ' Both the identifier and the username are empty, so there is nothing
                            ' to fall back on.
                            MessageBox.Show("Please enter a unique Telnet Login indetifier.", "Telnet Login Indentifier Required", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        Else
                            ' Yes returns to the form. No copies the username into the identifier
                            ' box, so both the uniqueness check below and the saved row use it.
                            ' For example, with the identifier empty, username admin and No
                            ' pressed, the set is stored as admin.
                            If MessageBox.Show("Please enter a unique Telnet Login indetifier. Press Yes to cancel and enter a Telnet Login identifier, or Press No to use the Telnet Login Username as the Telnet Identifier.", "Telnet Login Indentifier Required", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = Windows.Forms.DialogResult.No Then
                                txtScriptedTelnetIdent.Text = txt_scripted_telnet_username.Text
                            Else
                                Exit Sub
                            End If
                        End If
                       

                    End If
                    If verifyuniqe(txtScriptedTelnetIdent.Text) = False Then
                        MessageBox.Show("Please enter a unique Telnet Login indetifier. """ & txtScriptedTelnetIdent.Text.ToString & """ is alread in use.", "Telnet Login Indentifier already in use", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    If txt_scripted_telnet_password.Text = "" Then
                        MessageBox.Show("Please enter a valid telnet password (and username if configured).", "Telnet Configuration", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    ' Only the Telnet kind requires at least one associated address.
                    If lsbxIpAddresses.Items.Count = 0 Then
                        MessageBox.Show("Please add atleast one IP Address to the Associated IP Addresses List and try again", "No Associated IP Addresses", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    Dim iplist As String = ""
                    Dim t As Integer

                    For t = 0 To lsbxIpAddresses.Items.Count - 1

                        iplist = iplist & lsbxIpAddresses.Items(t).ToString & ","
                    Next
                    ' The Telnet username goes in the fourth slot and the password in the eighth,
                    ' the same slot as the v3 encryption password. The fifth, sixth and seventh
                    ' slots stay empty strings.
                    InsertData = """" & SqlText(txtScriptedTelnetIdent.Text.ToString) & """,""Scripted Telnet (For Cisco devices only)"",""""" & ",""" & SqlText(txt_scripted_telnet_username.Text) & """,""""" & ",""""" & ",""""" & ",""" & SqlText(txt_scripted_telnet_password.Text.ToString) & """,null,""" & SqlText(iplist.ToString) & """"
                    addrecord(InsertData)

                End If




            Else
                ' Edit mode runs much the same checks but uses zzzverifyuniqe and calls no
                ' addrecord, so this branch writes no row. Passing every check closes the dialog
                ' with OK.
                If RadioButton1.Checked = True Then
                    If txtCommunity.Text = "" Then
                        MessageBox.Show("Please enter a valid community string.", "Community String Required", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    If zzzverifyuniqe(txtCommunity.Text) = False Then
                        MessageBox.Show("Please enter a unique community string. """ & txtCommunity.Text.ToString & """ is alread in use.", "Community string already in use", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                End If

                If RadioButton2.Checked = True Then
                    If txtCred.Text = "" Then
                        MessageBox.Show("Please enter a unique credential set name to identifie your credential set", "Invalid Credential Set Name", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    If txtUsername.Text = "" Then
                        MessageBox.Show("Please enter a valid username for this credential set.", "Username Required", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If

                    If zzzverifyuniqe(txtCred.Text) = False Then
                        MessageBox.Show("Please enter a unique credential set name. """ & txtCred.Text.ToString & """ is alread in use.", "Credential set name already in use", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                End If

                If scripted_telnet_RadioButton3.Checked = True Then
                    ' Unlike add mode, an empty identifier is refused outright here, with no
                    ' fallback to the username.
                    If txtScriptedTelnetIdent.Text = "" Then
                        MessageBox.Show("Please enter a unique Telnet Login indetifier.", "Telnet Login Indentifier Required", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    If txt_scripted_telnet_password.Text = "" Then
                        MessageBox.Show("Please enter a valid telnet password (and username if configured).", "Telnet Configuration", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    If lsbxIpAddresses.Items.Count = 0 Then
                        MessageBox.Show("Please add atleast one IP Address to the Associated IP Addresses List and try again", "No Associated IP Addresses", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                    If zzzverifyuniqe(txtScriptedTelnetIdent.Text) = False Then
                        MessageBox.Show("Please enter a unique Telnet Login indetifier. """ & txtScriptedTelnetIdent.Text.ToString & """ is alread in use.", "Telnet Login Indentifier already in use", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                End If


            End If


            ' Validation failures have already left through Exit Sub, so this check catches only a
            ' failed insert. Closing with DialogResult OK is what ShowDialog returns to the
            ' caller.
            If addrecordfailed Then
                Exit Sub
            End If
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
    ''' <summary>
    ''' Scans every row of SNMPCredForm.UltraGrid22 and returns False at the first row whose
    ''' credential cell text equals value; otherwise it returns True, which includes an empty grid.
    ''' No return type is declared, so the result is an Object holding a Boolean, which the callers
    ''' compare with False.
    ''' </summary>
    Function verifyuniqe(ByVal value As String)

        Dim a As Integer
        For a = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1

            Dim b As Object
            ' If a cell's Value is Nothing, ToString throws. The exception reaches the Catch in
            ' btnOK_Click, which logs it and leaves the dialog open.
            b = SNMPCredForm.UltraGrid22.Rows(a).Cells.Item("credential").Value.ToString
            If value = b.ToString Then
                Return False
            End If

        Next
        Return True

    End Function
    Function zzzverifyuniqe(ByVal value As String)

        Dim a As Integer
        ' The name captured at load is always accepted, so saving an edited set under its
        ' unchanged name does not collide with its own grid row. For example, when editing set
        ' public, the name public passes here, while renaming it to another existing name such as
        ' private fails in the loop.
        If value = currentcom Then
            Return True
        End If
        For a = 0 To SNMPCredForm.UltraGrid22.Rows.Count - 1
            Dim b As Object
            b = SNMPCredForm.UltraGrid22.Rows(a).Cells.Item("credential").Value.ToString
            If value = b.ToString Then
                Return False
            End If

        Next
        Return True


    End Function
    ''' <summary>
    ''' Closing a modal dialog without setting DialogResult gives the caller Cancel, and nothing is
    ''' written.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            Me.Close()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only on a user choice. Index 0 keeps the encryption password box disabled and any other
    ''' index enables it. Text already typed stays in the box, and btnOK_Click still saves it.
    ''' </summary>
    Private Sub cmbEncrypt_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbEncrypt.SelectionChangeCommitted
        Try
            If cmbEncrypt.SelectedIndex = 0 Then
                txtEncryptPass.Enabled = False
            Else
                txtEncryptPass.Enabled = True
            End If
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same index-0 rule to the authentication password box.
    ''' </summary>
    Private Sub cmbAuth_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAuth.SelectionChangeCommitted
        Try
            If cmbAuth.SelectedIndex = 0 Then
                txtAuthPass.Enabled = False
            Else
                txtAuthPass.Enabled = True
            End If

        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Filters keystrokes to hexadecimal digits, colon, period, percent and backspace (ChrW(8)),
    ''' which cover dotted IPv4 and colon-hex IPv6 text. Select Case takes the first matching Case,
    ''' so the empty allow-list Case lets its keys through. Every other key, listed or not, gets
    ''' Handled set to True and is dropped.
    ''' </summary>
    Private Sub txtipadd_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)

        Select Case e.KeyChar
            Case "!", Chr(34), "#", "$", "&", "(", ")", "*", "+", ",", "-", "/", ";", "=", ">", "?", "@", "G", "I", "J", "K", "L", "M", "N", "O", "P", "Q", "R", "S", "T", "U", "V", "W", "X", "Y", "Z", "[", Chr(92), "]", "^", "_", "`", " "
                e.Handled = True
            Case "g", "h", "i", "j", "k", "l", "m", "n", "o", "p", "q", "r", "s", "t", "u", "v", "w", "x", "y", "z"
                e.Handled = True
                'Allow these characters
            Case ":", ".", "a", "b", "c", "d", "e", "f", "A", "B", "C", "D", "E", "F", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "%", ChrW(8)
            Case Else
                e.Handled = True

        End Select



    End Sub

    

    ''' <summary>
    ''' Opens IPAssociateForm modally and appends its address text only on OK. No duplicate or
    ''' format check is done here, so the same address can appear twice in the list.
    ''' </summary>
    Private Sub btnaddip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnaddip.Click
        Dim SNMPipform As New IPAssociateForm()
        If SNMPipform.ShowDialog = Windows.Forms.DialogResult.OK Then
            lsbxIpAddresses.Items.Add(SNMPipform.txtIPaddress.Text)
        End If
    End Sub

    ''' <summary>
    ''' Removes the selected address after the user confirms with Yes; SelectedIndex -1 means
    ''' nothing is selected. Any exception is reported with the same no-selection message.
    ''' </summary>
    Private Sub btndeleteip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndeleteip.Click
        Try
            If lsbxIpAddresses.SelectedIndex <> -1 Then
                If MessageBox.Show("Are you sure you want to delete " & lsbxIpAddresses.SelectedItem.ToString & ".", "Delete IP Address Association", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = Windows.Forms.DialogResult.Yes Then
                    lsbxIpAddresses.Items.RemoveAt(lsbxIpAddresses.SelectedIndex)
                End If
            Else
                MessageBox.Show("Please select an ip address to delete", "No IP Address Selected", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch ex As Exception
            MessageBox.Show("Please select an ip address to delete", "No IP Address Selected", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
       
    End Sub

    Private Sub UltraTextEditor1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_scripted_telnet_username.ValueChanged

    End Sub

    Private Sub txt_noteinsidenote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_noteinsidenote.Click

    End Sub

    ''' <summary>
    ''' Sets the shared mode flag after InitializeComponent. Omitting the argument gives add mode.
    ''' </summary>
    Public Sub New(Optional ByVal editbool As Boolean = False)
        InitializeComponent()
        editmodebool = editbool


    End Sub
End Class
