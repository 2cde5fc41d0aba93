' Shows the credential sets stored in the SQLite "credentials" table in a grid and lets the user
' add, edit, remove and choose a default set. Load and every add, edit and remove button end in
' RefreshDeflt. RefreshDeflt reloads the grid, hides the detail and secret columns, then activates
' the row whose Credential matches the saved default. Activating a row copies its Credential into
' lblSNMP, and btnexit saves that text as the default. Edits go column by column through
' editrecord, keyed by the row's Key cell, and deletes go through Delete_A_Row.
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SQLite

Public Class SNMPCredForm

    Private Sub SNMPCredentialSetWizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call RefreshDeflt()
    End Sub

    ''' <summary>
    ''' Runs SELECT * on credentials and binds the grid straight to the filled DataTable, so the
    ''' grid columns are the table columns. The adapter opens and closes the connection itself. On
    ''' any error the failure is logged and the grid keeps its previous data source.
    ''' </summary>
    Public Sub FillTableAdapter()

        Dim SQLConnect As SQLiteConnection
        Dim SQLAdapter As SQLiteDataAdapter
        Dim SQLDs As DataSet
        Dim sqliteSt As String
        Try

            SQLConnect = New SQLiteConnection(My.Settings.ConnectionString)
            SQLDs = New DataSet
            sqliteSt = ""
            sqliteSt = sqliteSt & "SELECT *" & vbCrLf
            sqliteSt = sqliteSt & "FROM credentials" & vbCrLf
            SQLAdapter = New SQLiteDataAdapter(sqliteSt, SQLConnect)
            SQLAdapter.Fill(SQLDs, "credentials")
            UltraGrid22.DataSource = SQLDs.Tables("credentials")


        Catch ex As Exception
            Errors.WriteToErrorLog(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' Columns can be hidden only after FillTableAdapter has bound the table, because the grid
    ''' takes its columns from it. If any named column is missing, the exception goes to the outer
    ''' Catch, and the default row is then not selected.
    ''' </summary>
    Sub RefreshDeflt()
        Try
            Icon = MainForm.Icon
            ' load the table adapters
            LoggingForm.LogData("SNMP Credential Form : Connecting to Database")
            FillTableAdapter()
            UltraGrid22.DisplayLayout.Bands(0).Columns("Context").Hidden = True
            UltraGrid22.DisplayLayout.Bands(0).Columns("Key").Hidden = True
            UltraGrid22.DisplayLayout.Bands(0).Columns("Username").Hidden = True
            UltraGrid22.DisplayLayout.Bands(0).Columns("authentication type").Hidden = True
            UltraGrid22.DisplayLayout.Bands(0).Columns("encryption type").Hidden = True
            UltraGrid22.DisplayLayout.Bands(0).Columns("authentication key").Hidden = True
            UltraGrid22.DisplayLayout.Bands(0).Columns("encryption key").Hidden = True
            UltraGrid22.DisplayLayout.Bands(0).Columns("AssociatedIPAdress").Hidden = True


            ' The new instance is replaced at once by the value that LoadDefaultSNMP returns.
            Dim tmp As SNMPLoadSaveModule.loadsnmpinfo
            tmp = New SNMPLoadSaveModule.loadsnmpinfo()
            tmp = SNMPLoadSaveModule.LoadDefaultSNMP()
            ' lblSNMP takes the saved default name even if no row matches it; the loop below only
            ' changes the active row.
            lblSNMP.Text = tmp.CredentialName
            ' With no saved default, no row is activated and the label stays empty.
            If lblSNMP.Text = "" Then Exit Sub
            Try
                ' Every matching row is activated in turn, so with duplicate names the last match
                ' stays active. An error while comparing cells is swallowed here and does not
                ' reach the outer log.
                For i = 0 To UltraGrid22.Rows.Count - 1
                    If UltraGrid22.Rows(i).Cells("Credential").Value = tmp.CredentialName Then
                        ' Activation raises AfterRowActivate, which writes this row's Credential
                        ' into lblSNMP again.
                        UltraGrid22.Rows(i).Activate()
                    End If
                Next
            Catch
            End Try

        Catch ex As Exception
            Errors.WriteToErrorLog(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' The dialog's result is not used here; the grid is reloaded whatever the user chose.
    ''' </summary>
    Private Sub btnCommunString_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCommunString.Click
        Dim frm As New Add_Cred(False)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then

        End If
        Call RefreshDeflt()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Dim selectedrow As Integer
        ' With no active row, ActiveRow is Nothing and reading Index throws. The Catch then tells
        ' an empty grid apart from a grid with no selection.
        Try
            selectedrow = UltraGrid22.ActiveRow.Index
        Catch ex As Exception
            If UltraGrid22.Rows.Count = 0 Then
                MessageBox.Show("There are currently no SNMP Credential Sets to edit, Please first add a SNMP Credential Set and try again.", "No SNMP Credential Sets", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            selectedrow = -1
        End Try
        If selectedrow = -1 Then
            MessageBox.Show("Please select a SNMP Credential Set to edit.", "No SNMP Credential Set Selected", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim IPS As String = ""
        ' A DBNull cell cannot be converted to String and throws; the exception is swallowed and
        ' IPS stays "".
        Try
            IPS = UltraGrid22.Rows(selectedrow).Cells("AssociatedIPAdress").Value
        Catch
        End Try
        Dim IPS2 As Array = Split(IPS, ",")
        ' The stored Type text picks the dialog layout. "SNMP Version 3" and the scripted telnet
        ' text are matched exactly, and any other value is treated as a v1/2 community string.
        If UltraGrid22.Rows(selectedrow).Cells("Type").Value = "SNMP Version 3" Then
            Dim frm As New Add_Cred(True)
            frm.RadioButton2.Checked = True
            frm.Text = "Edit SNMP Security (Credential Set) Entry"
            frm.txtCred.Text = UltraGrid22.Rows(selectedrow).Cells("Credential").Value.ToString
            frm.txtUsername.Text = UltraGrid22.Rows(selectedrow).Cells("Username").Value.ToString
            ' Each combo is set by matching item text to the stored type; if no item matches, the
            ' dialog's own selection is kept.
            For i = 0 To frm.cmbAuth.Items.Count - 1
                If frm.cmbAuth.Items.Item(i).ToString = UltraGrid22.Rows(selectedrow).Cells("authentication type").Value.ToString Then
                    frm.cmbAuth.SelectedIndex = i
                End If
            Next
            For i = 0 To frm.cmbEncrypt.Items.Count - 1
                If frm.cmbEncrypt.Items.Item(i).ToString = UltraGrid22.Rows(selectedrow).Cells("encryption type").Value.ToString Then
                    frm.cmbEncrypt.SelectedIndex = i
                End If
            Next
            frm.txtAuthPass.Text = UltraGrid22.Rows(selectedrow).Cells("authentication key").Value.ToString
            frm.txtEncryptPass.Text = UltraGrid22.Rows(selectedrow).Cells("encryption key").Value.ToString
            For i = 0 To IPS2.Length - 1
                If Not IPS2(i).ToString = "" Then frm.lsbxIpAddresses.Items.Add(IPS2(i).ToString)
            Next
            ' The dialog's controls are still readable after ShowDialog returns, so
            ' updateCredentialSet reads the edited values from them.
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                updateCredentialSet(frm, selectedrow)
            End If
        ElseIf UltraGrid22.Rows(selectedrow).Cells("Type").Value = "Scripted Telnet (For Cisco devices only)" Then
            Dim frm As New Add_Cred(True)
            frm.scripted_telnet_RadioButton3.Checked = True
            frm.Text = "Edit SNMP Security (Credential Set) Entry"
            frm.txtScriptedTelnetIdent.Text = UltraGrid22.Rows(selectedrow).Cells("Credential").Value.ToString
            frm.txt_scripted_telnet_username.Text = UltraGrid22.Rows(selectedrow).Cells("Username").Value.ToString
            ' Scripted telnet sets keep their password in the "encryption key" column;
            ' updateCredentialSet writes it back there.
            frm.txt_scripted_telnet_password.Text = UltraGrid22.Rows(selectedrow).Cells("encryption key").Value.ToString
            For i = 0 To IPS2.Length - 1
                If Not IPS2(i).ToString = "" Then frm.lsbxIpAddresses.Items.Add(IPS2(i).ToString)
            Next
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                updateCredentialSet(frm, selectedrow)
            End If
        Else
            Dim frm As New Add_Cred(True)
            frm.RadioButton1.Checked = True
            frm.Text = "Edit SNMP Security (Credential Set) Entry"
            frm.txtCommunity.Text = UltraGrid22.Rows(selectedrow).Cells("Credential").Value.ToString
            For i = 0 To IPS2.Length - 1
                If Not IPS2(i).ToString = "" Then frm.lsbxIpAddresses.Items.Add(IPS2(i).ToString)
            Next
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                updateCredentialSet(frm, selectedrow)
            End If
        End If

        ' Reloads the grid whether or not the edit was confirmed, so it shows what is now in the
        ' database.
        Call RefreshDeflt()
    End Sub
    ''' <summary>
    ''' Each column is written by its own UPDATE on its own connection, with no transaction around
    ''' them. A failed UPDATE is logged and the rest still run, so some columns may be changed and others not.
    ''' </summary>
    Sub updateCredentialSet(ByVal tmp As Add_Cred, ByVal t As Integer)
        ' Rebuilds the same comma list, with a trailing comma, that btnEdit_Click splits. An empty
        ' list box gives "".
        Dim tmpipaddress As String = ""
        For i = 0 To tmp.lsbxIpAddresses.Items.Count - 1
            tmpipaddress = tmpipaddress & tmp.lsbxIpAddresses.Items.Item(i).ToString & ","
        Next
        ' The checked radio button decides the stored Type. The v1/2 and telnet branches blank the
        ' fields they do not use, so values left over from an earlier v3 set are cleared.
        If tmp.RadioButton1.Checked = True Then
            editrecord("Credential", tmp.txtCommunity.Text.ToString, UltraGrid22.Rows(t).Cells("Key").Value.ToString)
            editrecord("Type", "SNMP v1&2 (Community String)", UltraGrid22.Rows(t).Cells("Key").Value.ToString)
            editrecord("Username", "", UltraGrid22.Rows(t).Cells("Key").Value.ToString)
            editrecord("authentication type", "No Authentication".ToString, UltraGrid22.Rows(t).Cells("Key").Value.ToString)
            editrecord("encryption type", "No Encryption", UltraGrid22.Rows(t).Cells("Key").Value.ToString)
            editrecord("authentication key", "", UltraGrid22.Rows(t).Cells("Key").Value.ToString)
            editrecord("encryption key", "", UltraGrid22.Rows(t).Cells("Key").Value.ToString)
            editrecord("AssociatedIPAdress", tmpipaddress, UltraGrid22.Rows(t).Cells("Key").Value.ToString)
        ElseIf tmp.scripted_telnet_RadioButton3.Checked Then
            editrecord("Credential", tmp.txtScriptedTelnetIdent.Text.ToString, UltraGrid22.Rows(t).Cells("Key").Value.ToString)
            editrecord("Type", "Scripted Telnet (For Cisco devices only)", UltraGrid22.Rows(t).Cells("Key").Value.ToString)
            editrecord("Username", tmp.txt_scripted_telnet_username.Text.ToString, UltraGrid22.Rows(t).Cells("Key").Value.ToString)
            editrecord("authentication type", "No Authentication".ToString, UltraGrid22.Rows(t).Cells("Key").Value.ToString)
            editrecord("encryption type", "No Encryption", UltraGrid22.Rows(t).Cells("Key").Value.ToString)
            editrecord("authentication key", "", UltraGrid22.Rows(t).Cells("Key").Value.ToString)
            editrecord("encryption key", tmp.txt_scripted_telnet_password.Text, UltraGrid22.Rows(t).Cells("Key").Value.ToString)
            editrecord("AssociatedIPAdress", tmpipaddress, UltraGrid22.Rows(t).Cells("Key").Value.ToString)
        Else
            ' This branch needs an item selected in both cmbAuth and cmbEncrypt, because
            ' SelectedItem.ToString is called on each.
            editrecord("Type", "SNMP Version 3", UltraGrid22.Rows(t).Cells("Key").Value.ToString)
            editrecord("Credential", tmp.txtCred.Text, UltraGrid22.Rows(t).Cells("Key").Value.ToString)
            editrecord("Username", tmp.txtUsername.Text, UltraGrid22.Rows(t).Cells("Key").Value.ToString)
            editrecord("authentication type", tmp.cmbAuth.SelectedItem.ToString, UltraGrid22.Rows(t).Cells("Key").Value.ToString)
            editrecord("encryption type", tmp.cmbEncrypt.SelectedItem.ToString, UltraGrid22.Rows(t).Cells("Key").Value.ToString)
            editrecord("authentication key", tmp.txtAuthPass.Text, UltraGrid22.Rows(t).Cells("Key").Value.ToString)
            editrecord("encryption key", tmp.txtEncryptPass.Text, UltraGrid22.Rows(t).Cells("Key").Value.ToString)
            editrecord("AssociatedIPAdress", tmpipaddress, UltraGrid22.Rows(t).Cells("Key").Value.ToString)
        End If
    End Sub

    ''' <summary>
    ''' The confirm box offers Yes, No and Cancel, and only Yes deletes.
    ''' </summary>
    Private Sub btnRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveAll.Click
        If MessageBox.Show("Are you sure you want to permantley delete all SNMP Security Entries (All Credential Sets)?", "Delete All", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' Each row is deleted from the database by its Key; the grid itself is reloaded only
            ' once, after the loop.
            For tmprows As Integer = UltraGrid22.Rows.Count - 1 To 0 Step -1
                Delete_A_Row(UltraGrid22.Rows(tmprows).Cells("Key").Value.ToString)
            Next
        End If
        Call RefreshDeflt()
        ' RefreshDeflt puts the saved default name back into lblSNMP even when no rows remain, so
        ' the label is cleared here when the grid is empty.
        If UltraGrid22.Rows.Count = 0 Then lblSNMP.Text = ""
    End Sub

    Private Sub btnRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        ' With no active row, or if the delete fails, the exception is swallowed silently and only
        ' the refresh below runs.
        Try
            Dim selectedrow As Integer = UltraGrid22.ActiveRow.Index
            If MessageBox.Show("Are you sure you want to permantley delete """ & UltraGrid22.Rows(selectedrow).Cells("Credential").Value.ToString & """ SNMP Security Entry (Credential Set).", "Delete SNMP Security Entry (Credential Set)", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Delete_A_Row(UltraGrid22.Rows(selectedrow).Cells("Key").Value.ToString)
            End If
        Catch ex As Exception

        End Try
        Call RefreshDeflt()
    End Sub

    Sub editrecord(ByVal CellToChange As String, ByVal CellValue As String, ByVal key As String)
        Dim cmd As SQLiteCommand = Nothing
        Dim myConnection As New SQLiteConnection
        Try
            myConnection.ConnectionString = My.Settings.ConnectionString ' connect to the database
            myConnection.Open() 'open the connection to the database
            cmd = myConnection.CreateCommand 'Create a command to go through the database
            Dim tablename As String = "credentials"
            Dim TextString As String = ""
            TextString = """"
            Dim countt As Object
            ' update the database where the key is a specific value
            Dim strSQL As String = "UPDATE " & tablename & " SET " & TextString & CellToChange & TextString & " = @CellValue WHERE Key = @Key"
            cmd.CommandText = strSQL 'create command with sql in it
            cmd.Parameters.AddWithValue("@CellValue", CellValue)
            cmd.Parameters.AddWithValue("@Key", key)
            countt = cmd.ExecuteNonQuery() 'Execute command
            cmd.Dispose() 'dispose of the sqlitecommand
            myConnection.Close() 'close connection to database
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True) 'write the error to the error log
        Finally
            If cmd IsNot Nothing Then cmd.Dispose()
            myConnection.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Deletes the rows where Column_Name equals Column_Value; by default these are rows of
    ''' credentials matched on Key. There is no Catch, so after the Finally disposes the command and
    ''' connection, any failure passes to the caller.
    ''' </summary>
    Sub Delete_A_Row(ByVal Column_Value As String, Optional ByVal Column_Name As String = "Key", Optional ByVal tablename As String = "credentials")
        Dim cmd As SQLiteCommand = Nothing

        Dim myConnection As New SQLiteConnection
        Try
            myConnection.ConnectionString = My.Settings.ConnectionString ' connect to the database
            myConnection.Open() 'open database connection
            cmd = myConnection.CreateCommand 'create a new command

            'delete from table   where column name = column value

            Dim strSQL As String = "DELETE FROM " & tablename & " where " & Column_Name & "=@value"
            cmd.CommandText = strSQL 'add sql to command
            Dim numericValue As Long
            ' A numeric text such as "12" is bound as the integer 12 and anything else is bound as
            ' text, so both numeric and text keys can be matched.
            If Long.TryParse(Column_Value, numericValue) Then
                cmd.Parameters.AddWithValue("@value", numericValue)
            Else
                cmd.Parameters.AddWithValue("@value", Column_Value)
            End If
            cmd.ExecuteNonQuery() 'execute command
            cmd.Dispose() 'dispose of command
            myConnection.Close() 'close database connection
        Finally
            If cmd IsNot Nothing Then cmd.Dispose()
            myConnection.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' DataToSend becomes the whole VALUES list word for word. The caller must pass every column,
    ''' in table order, already quoted and comma-separated. Exceptions pass to the caller.
    ''' </summary>
    Sub addrecord(ByVal tablename As String, ByVal DataToSend As String)
        Dim cmd As SQLiteCommand = Nothing
        Dim myConnection As New SQLiteConnection
        Dim value As Object
        Try
            myConnection.ConnectionString = My.Settings.ConnectionString ' connect to the database
            myConnection.Open() 'open database 
            cmd = myConnection.CreateCommand ' create command
            Dim TextString As String = """"
            Dim strSQL As String = "Insert into " & tablename & " values (" & DataToSend & ")"
            cmd.CommandText = strSQL 'add sql to it 
            value = cmd.ExecuteNonQuery() ' execute command
            cmd.Dispose() ' dispose command
            myConnection.Close() 'close database connection
        Finally
            If cmd IsNot Nothing Then cmd.Dispose()
            myConnection.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Same insert, fixed to the credentials table. Unlike the overload above, it logs errors
    ''' instead of throwing them.
    ''' </summary>
    Sub addrecord(ByVal DataToSend As String)
        Dim cmd As SQLiteCommand = Nothing
        Dim myConnection As SQLiteConnection = Nothing
        Dim value As Object
        Try
            myConnection = New SQLiteConnection
            myConnection.ConnectionString = My.Settings.ConnectionString ' connect to the database
            myConnection.Open() 'open database 
            cmd = myConnection.CreateCommand ' create command
            Dim tablename As String = "credentials"
            Dim TextString As String = """"
            Dim strSQL As String = "Insert into " & tablename & " values (" & DataToSend & ")"
            cmd.CommandText = strSQL 'add sql to it 
            value = cmd.ExecuteNonQuery() ' execute command
            cmd.Dispose() ' dispose command
            myConnection.Close() 'close database connection
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True) 'write the error to the error log
        Finally
            If cmd IsNot Nothing Then cmd.Dispose()
            If myConnection IsNot Nothing Then myConnection.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The check uses the active row's Type. When lblSNMP is empty the check is skipped and the
    ''' empty text is saved. If there is no active row, the exception is swallowed and the save goes
    ''' ahead.
    ''' </summary>
    Private Sub btnexit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnexit.Click
        If lblSNMP.Text <> "" Then
            Try
                If UltraGrid22.Rows(UltraGrid22.ActiveRow.Index).Cells("Type").Value = "Scripted Telnet (For Cisco devices only)" Then
                    MessageBox.Show("Please select another default Credential Set, Scripted Telnet credential set's can not be used as default credential set's because the are only used for scripted telnet. Please select another Credential Set and try again.", "Invalid Default Credential Set", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Catch
            End Try
        End If
        ' The dialog result is set to OK only after the default has been saved.
        SNMPLoadSaveModule.SaveDefaultSNMP(lblSNMP.Text)
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    ''' <summary>
    ''' This runs on every activation, whether by the user or by RefreshDeflt, so lblSNMP always
    ''' follows the active row. It is the value btnexit saves.
    ''' </summary>
    Private Sub UltraGrid22_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid22.AfterRowActivate
        lblSNMP.Text = UltraGrid22.ActiveRow.Cells("Credential").Value.ToString
    End Sub
End Class
