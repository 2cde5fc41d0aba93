' Dialog that either adds a blacklist server with its response entries or edits an existing one,
' writing the changes to a SQLite database over short-lived connections. The add constructor
' leaves zzEditing False, so the Add button routes to addipv4 or addipv6. Those routines stage
' each grid row in a Settings array slot and insert it with addrecord or addrecord2. The edit
' constructor loads every database row for the chosen server into EditingTmpBlackList and the
' response grid. On Save, btnAdd_Click compares the labels and grid against that cache and issues
' per-row UPDATE, DELETE and INSERT statements keyed on the Empty7 column; IsIpv4 picks the table
' (dnsblfile or dnsblfileIpv6) and the Settings grid that mirrors it.
Imports System.Data.SQLite
Imports Infragistics.Win.UltraWinGrid

Public Class AddServerForm
    ''' <summary>
    ''' Cache of the rows loaded for editing, one row per response entry with nine columns as read
    ''' from the table. Columns 0, 2, 3, 5, 6 and 7 hold the Server, URL, Name, response address,
    ''' Reason and Empty7 values used by the save logic. Save updates it in place after each rename,
    ''' so later passes compare against the new values.
    ''' </summary>
    Dim EditingTmpBlackList(0, 0) As String
    ''' <summary>
    ''' Highest row index in EditingTmpBlackList, that is the row count minus one; with three loaded
    ''' rows it is 2, and every cache loop runs from 0 to 2.
    ''' </summary>
    Dim Editingcnt As Integer
    ''' <summary>
    ''' Set from the Editing argument of the edit constructor; the add constructor leaves it False,
    ''' which sends btnAdd_Click to the add routines instead of the save logic.
    ''' </summary>
    Dim zzEditing As Boolean
    Dim IsIpv4 As Boolean
    ''' <summary>
    ''' Row index into the Settings grid (UltraGrid1 for IPv4, UltraGrid2 for IPv6) whose Server
    ''' Name and Server URL cells are refreshed on save; the same value is mapped through
    ''' mainForm.indexes or indexesipv6 to find the server to load.
    ''' </summary>
    Dim Edit_Index As Integer
    ''' <summary>
    ''' Read in the Load handler to show or hide the Add/Save button; only the edit constructor can
    ''' set it False.
    ''' </summary>
    Dim zzallowSave As Boolean = True

    ''' <summary>
    ''' Add mode: only the address family is recorded, and the labels and grid start as the designer
    ''' left them.
    ''' </summary>
    Sub New(ByVal zIsIPv4 As Boolean)

        LoggingForm.LogData("Initializing Add Server Form")
        Me.Text = "Add Server"

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        IsIpv4 = zIsIPv4
    End Sub

    ''' <summary>
    ''' Edit mode: Index selects the server in mainForm's blacklist arrays, and passing AllowSave
    ''' False hides the Save button so the dialog only displays the entry.
    ''' </summary>
    Sub New(ByVal Editing As Boolean, ByVal Index As Integer, ByVal zIsIPv4 As Boolean, Optional ByVal AllowSave As Boolean = True)

        ' Stored before InitializeComponent and read later, when the Load handler runs.
        zzallowSave = AllowSave
        LoggingForm.LogData("Initializing Edit Server Form")
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        IsIpv4 = zIsIPv4
        ' The same button serves both modes; only its caption changes here, and btnAdd_Click
        ' decides what to do by zzEditing.
        btnAdd.Text = "Save"
        If IsIpv4 Then
            LoggingForm.LogData("Editing IPv4 Server Info")
            Me.Text = "Edit IPv4 Server"
            Try
                Edit_Index = Index
                Dim sqlcmd As String = ""
                sqlcmd = sqlcmd & "Select * From dnsblfile" & vbCrLf
                sqlcmd = sqlcmd & "Where Server = @p0"
                Dim resultsEditing As ArrayList
                ' Finds every row whose Server column equals column 0 of the selected
                ' mainForm.blacklist entry; mainForm.indexes maps Index to that array row.
                resultsEditing = sqlGetCommand(sqlcmd, mainForm.blacklist(mainForm.indexes(Index), 0))
                ' With no matching rows this becomes -1, the arrays get an empty first dimension,
                ' and reading row 0 for the labels throws into the empty Catch, so the labels and
                ' grid are left unfilled.
                Editingcnt = resultsEditing.Count - 1
                Dim tempblacklistEditing(Editingcnt, 8) As String
                ReDim EditingTmpBlackList(Editingcnt, 8)
                For i As Integer = 0 To Editingcnt
                    For j As Integer = 0 To 8
                        ' Each row comes back as an ArrayList of raw field values. The function's
                        ' return type is Object, so (i)(j) is resolved by late binding, and
                        ' ToString turns a DBNull field into an empty string.
                        tempblacklistEditing(i, j) = resultsEditing.Item(i)(j).ToString
                    Next
                Next
                LoggingForm.LogData("Loading Server Information")
                zzEditing = Editing
                EditingTmpBlackList = tempblacklistEditing
                ' The labels are filled from row 0 alone, and the save logic compares the labels
                ' against row 0 as well.
                lblservername.Text = EditingTmpBlackList(0, 3)
                lblserveraddress.Text = EditingTmpBlackList(0, 2)
                lblserverdomain.Text = EditingTmpBlackList(0, 0)
                ' One grid row per loaded database row, showing its response address (column 5)
                ' and definition (column 6).
                For i As Integer = 0 To Editingcnt
                    Dim x As UltraGridRow = UltraGrid1.DisplayLayout.Bands(0).AddNew
                    x.Cells("Response Address").Value = EditingTmpBlackList(i, 5)
                    x.Cells("Response Definition").Value = EditingTmpBlackList(i, 6)
                Next
                ' The extra blank row gives the user a place to type a new response; on save, a
                ' row with an empty address is not inserted as long as at least one row was
                ' loaded.
                Dim xx As UltraGridRow = UltraGrid1.DisplayLayout.Bands(0).AddNew
                xx.Cells("Response Address").Value = ""
                xx.Cells("Response Definition").Value = ""
            Catch ex As Exception

            End Try

        Else

            Me.Text = "Edit IPv6 Server"
            LoggingForm.LogData("Editing IPv6 Server Info")
            Try
                Edit_Index = Index
                Dim sqlcmd As String = ""
                sqlcmd = sqlcmd & "Select * From dnsblfileIpv6" & vbCrLf
                sqlcmd = sqlcmd & "Where Server = @p0"
                Dim resultsEditing As ArrayList
                ' Same load as the IPv4 branch, but against dnsblfileIpv6, with the server taken
                ' from mainForm.blacklistipv6 through indexesipv6.
                resultsEditing = sqlGetCommand(sqlcmd, mainForm.blacklistipv6(mainForm.indexesipv6(Index), 0))
                Editingcnt = resultsEditing.Count - 1
                Dim tempblacklistEditing(Editingcnt, 8) As String
                ReDim EditingTmpBlackList(Editingcnt, 8)
                For i As Integer = 0 To Editingcnt
                    For j As Integer = 0 To 8
                        tempblacklistEditing(i, j) = resultsEditing.Item(i)(j).ToString
                    Next
                Next
                LoggingForm.LogData("Loading Server Information")
                zzEditing = Editing
                EditingTmpBlackList = tempblacklistEditing
                lblservername.Text = EditingTmpBlackList(0, 3)
                lblserveraddress.Text = EditingTmpBlackList(0, 2)
                lblserverdomain.Text = EditingTmpBlackList(0, 0)
                For i As Integer = 0 To Editingcnt
                    Dim x As UltraGridRow = UltraGrid1.DisplayLayout.Bands(0).AddNew
                    x.Cells("Response Address").Value = EditingTmpBlackList(i, 5)
                    x.Cells("Response Definition").Value = EditingTmpBlackList(i, 6)
                Next
                Dim xx As UltraGridRow = UltraGrid1.DisplayLayout.Bands(0).AddNew
                xx.Cells("Response Address").Value = ""
                xx.Cells("Response Definition").Value = ""
            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs a query without parameters on its own connection and returns every row as an ArrayList
    ''' of field values in column order, collected into an outer ArrayList.
    ''' </summary>
    Function sqlGetCommand(ByVal sqlcmd As String)
        Dim connection As New SQLiteConnection
        connection.ConnectionString = My.Settings.ConnectionString
        connection.Open()

        '---
        Dim command1 As SQLiteCommand = connection.CreateCommand
        command1.CommandText = sqlcmd
        Dim reader1 As SQLiteDataReader = command1.ExecuteReader(CommandBehavior.Default)
        Dim results As New ArrayList
        '---
        While reader1.Read
            Dim x1 As New ArrayList
            For i As Integer = 0 To reader1.FieldCount - 1
                x1.Add(reader1.Item(i))
            Next
            results.Add(x1)
        End While
        ' The reader and connection are closed only on the success path; an exception from the
        ' query propagates to the caller.
        reader1.Close()
        connection.Close()
        Return results
    End Function

    Function sqlGetCommand(ByVal sqlcmd As String, ByVal ParamArray values() As Object)
        Dim connection As New SQLiteConnection
        connection.ConnectionString = My.Settings.ConnectionString
        connection.Open()

        '---
        Dim command1 As SQLiteCommand = connection.CreateCommand
        command1.CommandText = sqlcmd
        For p As Integer = 0 To values.Length - 1
            command1.Parameters.AddWithValue("@p" & p, values(p))
        Next
        Dim reader1 As SQLiteDataReader = command1.ExecuteReader(CommandBehavior.Default)
        Dim results As New ArrayList
        '---
        While reader1.Read
            Dim x1 As New ArrayList
            For i As Integer = 0 To reader1.FieldCount - 1
                x1.Add(reader1.Item(i))
            Next
            results.Add(x1)
        End While
        reader1.Close()
        connection.Close()
        Return results
    End Function

    ''' <summary>
    ''' Applies the save permission chosen by the edit constructor and reuses the main form's icon.
    ''' </summary>
    Private Sub AddServerForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            btnAdd.Visible = zzallowSave
            Me.Icon = mainForm.Icon
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Add mode hands off to addipv4 or addipv6, which close the form themselves. Edit mode runs a
    ''' fixed sequence for the chosen family: optional removal, server-field renames, deletion of
    ''' dropped responses, insertion of new ones, then definition updates.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            If zzEditing = False Then
                If IsIpv4 = True Then
                    addipv4()
                ElseIf IsIpv4 = False Then
                    addipv6()
                End If
            Else
                If IsIpv4 = True Then

                    ' Clearing all three labels is the removal gesture. After a Yes, the rows with
                    ' the cached Name are deleted and execution continues into the steps below; a
                    ' No leaves the dialog open with nothing written.
                    If lblserveraddress.Text = "" And _
                        lblserverdomain.Text = "" And lblservername.Text = "" Then
                        If MessageBox.Show("Are you sure you wish to remove this entry from the database?", "Remove Entry", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            Dim sqlcmdUpdate As String = ""
                            sqlcmdUpdate = sqlcmdUpdate & "Delete From dnsblfile" & vbCrLf
                            sqlcmdUpdate = sqlcmdUpdate & "Where Name = @p0"
                            sqlDoCommand(sqlcmdUpdate, EditingTmpBlackList(0, 3))
                        Else
                            Exit Sub
                        End If

                    End If

                    Dim sqlcmd As String = ""
                    Dim sqlcmd1 As String = ""
                    ' A name change is pushed to every loaded row, one at a time, by its Empty7
                    ' value, and the cache is updated so the later passes see the new name. The
                    ' Settings grid row is then brought in line, so the list shows the new name
                    ' without a reload.
                    If Trim(lblservername.Text) <> Trim(EditingTmpBlackList(0, 3)) Then
                        LoggingForm.LogData("Updating Database File with Server Name")
                        sqlcmd = "UPDATE dnsblfile" & vbCrLf
                        sqlcmd = sqlcmd & "Set NAme = @p0"
                        For i As Integer = 0 To Editingcnt
                            ' The WHERE clause is rebuilt on each iteration from the same base
                            ' text; only the @p1 value changes from row to row.
                            sqlcmd1 = sqlcmd & vbCrLf & "Where Empty7 = @p1"
                            sqlDoCommand(sqlcmd1, Trim(lblservername.Text.ToString), EditingTmpBlackList(i, 7))
                            EditingTmpBlackList(i, 3) = Trim(lblservername.Text.ToString)
                        Next
                        ' The cell Value is an Object, so <> here is a late-bound comparison
                        ' against the trimmed text.
                        If Settings.UltraGrid1.Rows(Edit_Index).Cells("Server Name").Value <> Trim(lblservername.Text.ToString) Then
                            Settings.UltraGrid1.Rows(Edit_Index).Cells("Server Name").Value = Trim(lblservername.Text.ToString)
                        End If
                    End If

                    ' Same per-row pattern for the URL column, kept in cache column 2.
                    If Trim(lblserveraddress.Text) <> Trim(EditingTmpBlackList(0, 2)) Then
                        LoggingForm.LogData("Updating Database File with Server Address")
                        sqlcmd = "UPDATE dnsblfile" & vbCrLf
                        sqlcmd = sqlcmd & "Set URL = @p0"
                        For i As Integer = 0 To Editingcnt
                            sqlcmd1 = sqlcmd & vbCrLf & "Where Empty7 = @p1"
                            sqlDoCommand(sqlcmd1, Trim(lblserveraddress.Text.ToString), EditingTmpBlackList(i, 7))
                            EditingTmpBlackList(i, 2) = Trim(lblserveraddress.Text.ToString)
                        Next
                        ' Guard on the Settings row. After a rename, the Server Name cell was just
                        ' set to the new name, so the URL cell is updated; with no rename, it is
                        ' updated only if that row already shows the current name.
                        If Settings.UltraGrid1.Rows(Edit_Index).Cells("Server Name").Value = Trim(lblservername.Text.ToString) Then
                            Settings.UltraGrid1.Rows(Edit_Index).Cells("Server URL").Value = Trim(lblserveraddress.Text.ToString)
                        End If
                    End If

                    ' Domain changes go to the Server column and the cache only; no Settings grid
                    ' cell is touched.
                    If Trim(lblserverdomain.Text) <> Trim(EditingTmpBlackList(0, 0)) Then
                        LoggingForm.LogData("Updating Database File with Server Domain")
                        sqlcmd = "UPDATE dnsblfile" & vbCrLf
                        sqlcmd = sqlcmd & "Set server = @p0"
                        For i As Integer = 0 To Editingcnt
                            sqlcmd1 = sqlcmd & vbCrLf & "Where Empty7 = @p1"
                            sqlDoCommand(sqlcmd1, Trim(lblserverdomain.Text.ToString), EditingTmpBlackList(i, 7))
                            EditingTmpBlackList(i, 0) = Trim(lblserverdomain.Text.ToString)
                        Next
                    End If

                    For i As Integer = 0 To Editingcnt

                        Dim found As Boolean = False
                        For j As Integer = 0 To UltraGrid1.Rows.Count - 1
                            If UltraGrid1.Rows(j).Cells("Response Address").Value = EditingTmpBlackList(i, 5) Then
                                found = True
                            End If
                        Next
                        If Not found Then
                            LoggingForm.LogData("Removing Response Information From Database")
                            sqlcmd = "Delete From dnsblfile" & vbCrLf
                            sqlcmd = sqlcmd & "Where Empty7 = @p0"
                            sqlDoCommand(sqlcmd, EditingTmpBlackList(i, 7))
                        End If
                    Next

                    ' Insert pass: a grid row whose address matches no cached row is added using
                    ' the current label text. A blank address counts as found, but only inside the
                    ' inner loop, so the trailing empty row is skipped whenever Editingcnt is at
                    ' least 0.
                    For i As Integer = 0 To UltraGrid1.Rows.Count - 1
                        Dim found As Boolean = False
                        For j As Integer = 0 To Editingcnt
                            If UltraGrid1.Rows(i).Cells("Response Address").Value = EditingTmpBlackList(j, 5) Then
                                found = True
                            ElseIf UltraGrid1.Rows(i).Cells("Response Address").Value = "" Then
                                found = True
                            End If
                        Next
                        If Not found Then
                            LoggingForm.LogData("Inserting new Response Information into Database")
                            sqlcmd = "INSERT INTO dnsblfile" & vbCrLf
                            ' Positional VALUES: @p0 domain, @p1 URL, @p2 name, @p3 response
                            ' address and @p4 definition fill columns 0, 2, 3, 5 and 6, with fixed
                            ' 'True'/'False' flags, a null eighth column and 'False' in the ninth.
                            sqlcmd &= "VALUES (@p0,'True',@p1,@p2,'False',@p3,@p4,null,'False')"
                            sqlDoCommand(sqlcmd, lblserverdomain.Text.ToString, lblserveraddress.Text.ToString, lblservername.Text.ToString, _
                                                UltraGrid1.Rows(i).Cells("Response Address").Value.ToString, _
                                                UltraGrid1.Rows(i).Cells("Response Definition").Value.ToString)
                        End If
                    Next

                    ' Update pass: for a grid row that matches a cached address, only a changed
                    ' definition produces an UPDATE of Reason. Convert.ToString turns a null cell
                    ' into an empty string.
                    For i As Integer = 0 To UltraGrid1.Rows.Count - 1
                        With UltraGrid1.Rows(i)
                            For j As Integer = 0 To Editingcnt
                                If .Cells("Response Address").Value = EditingTmpBlackList(j, 5) Then
                                    If .Cells("Response Definition").Value <> EditingTmpBlackList(j, 6) Then
                                        LoggingForm.LogData("Updating Databse Response Definitions")
                                        sqlcmd = "UPDATE dnsblfile" & vbCrLf
                                        sqlcmd = sqlcmd & "SET Reason = @p0" & vbCrLf
                                        sqlcmd = sqlcmd & "Where Empty7 = @p1"
                                        sqlDoCommand(sqlcmd, Convert.ToString(.Cells("Response Definition").Value), EditingTmpBlackList(j, 7))
                                    End If
                                End If

                            Next
                        End With
                    Next
                ElseIf IsIpv4 = False Then
                    ' IPv6 version of the IPv4 save sequence. It runs the same steps against
                    ' dnsblfileIpv6 and refreshes Settings.UltraGrid2, while the responses still
                    ' come from this form's UltraGrid1.
                    If lblserveraddress.Text = "" And _
                       lblserverdomain.Text = "" And lblservername.Text = "" Then
                        If MessageBox.Show("Are you sure you wish to remove this entry from the database?", "Remove Entry", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            Dim sqlcmdUpdate As String = ""
                            sqlcmdUpdate = sqlcmdUpdate & "Delete From dnsblfileIpv6" & vbCrLf
                            sqlcmdUpdate = sqlcmdUpdate & "Where Name = @p0"
                            sqlDoCommand(sqlcmdUpdate, EditingTmpBlackList(0, 3))
                        Else
                            Exit Sub
                        End If

                    End If

                    Dim sqlcmd As String = ""
                    Dim sqlcmd1 As String = ""
                    If Trim(lblservername.Text) <> Trim(EditingTmpBlackList(0, 3)) Then
                        LoggingForm.LogData("Updating Database File with Server Name")
                        sqlcmd = "UPDATE dnsblfileIpv6" & vbCrLf
                        sqlcmd = sqlcmd & "Set NAme = @p0"
                        For i As Integer = 0 To Editingcnt
                            sqlcmd1 = sqlcmd & vbCrLf & "Where Empty7 = @p1"
                            sqlDoCommand(sqlcmd1, Trim(lblservername.Text.ToString), EditingTmpBlackList(i, 7))
                            EditingTmpBlackList(i, 3) = Trim(lblservername.Text.ToString)
                        Next
                        ' Settings.UltraGrid2 holds the IPv6 list, so the refreshed row is taken
                        ' from there using Edit_Index.
                        If Settings.UltraGrid2.Rows(Edit_Index).Cells("Server Name").Value <> Trim(lblservername.Text.ToString) Then
                            Settings.UltraGrid2.Rows(Edit_Index).Cells("Server Name").Value = Trim(lblservername.Text.ToString)
                        End If
                    End If

                    If Trim(lblserveraddress.Text) <> Trim(EditingTmpBlackList(0, 2)) Then
                        LoggingForm.LogData("Updating Database File with Server Address")
                        sqlcmd = "UPDATE dnsblfileIpv6" & vbCrLf
                        sqlcmd = sqlcmd & "Set URL = @p0"
                        For i As Integer = 0 To Editingcnt
                            sqlcmd1 = sqlcmd & vbCrLf & "Where Empty7 = @p1"
                            sqlDoCommand(sqlcmd1, Trim(lblserveraddress.Text.ToString), EditingTmpBlackList(i, 7))
                            EditingTmpBlackList(i, 2) = Trim(lblserveraddress.Text.ToString)
                        Next

                        ' Same guard as the IPv4 branch: the URL cell follows only when the row's
                        ' Server Name already equals the current name.
                        If Settings.UltraGrid2.Rows(Edit_Index).Cells("Server Name").Value = Trim(lblservername.Text.ToString) Then
                            Settings.UltraGrid2.Rows(Edit_Index).Cells("Server URL").Value = Trim(lblserveraddress.Text.ToString)
                        End If
                    End If

                    If Trim(lblserverdomain.Text) <> Trim(EditingTmpBlackList(0, 0)) Then
                        LoggingForm.LogData("Updating Database File with Server Domain")
                        sqlcmd = "UPDATE dnsblfileIpv6" & vbCrLf
                        sqlcmd = sqlcmd & "Set server = @p0"
                        For i As Integer = 0 To Editingcnt
                            sqlcmd1 = sqlcmd & vbCrLf & "Where Empty7 = @p1"
                            sqlDoCommand(sqlcmd1, Trim(lblserverdomain.Text.ToString), EditingTmpBlackList(i, 7))
                            EditingTmpBlackList(i, 0) = Trim(lblserverdomain.Text.ToString)
                        Next
                    End If

                    For i As Integer = 0 To Editingcnt

                        Dim found As Boolean = False
                        For j As Integer = 0 To UltraGrid1.Rows.Count - 1
                            If UltraGrid1.Rows(j).Cells("Response Address").Value = EditingTmpBlackList(i, 5) Then
                                found = True
                            End If
                        Next
                        If Not found Then
                            LoggingForm.LogData("Deleting Response Address Information from Database")
                            sqlcmd = "Delete From dnsblfileIpv6" & vbCrLf
                            sqlcmd = sqlcmd & "Where Empty7 = @p0"
                            sqlDoCommand(sqlcmd, EditingTmpBlackList(i, 7))
                        End If
                    Next

                    For i As Integer = 0 To UltraGrid1.Rows.Count - 1
                        Dim found As Boolean = False
                        For j As Integer = 0 To Editingcnt
                            If UltraGrid1.Rows(i).Cells("Response Address").Value = EditingTmpBlackList(j, 5) Then
                                found = True
                            ElseIf UltraGrid1.Rows(i).Cells("Response Address").Value = "" Then
                                found = True
                            End If
                        Next
                        ' This log line runs for every grid row, before the found test.
                        LoggingForm.LogData("Inserting Response Information into Database")
                        If Not found Then
                            sqlcmd = "INSERT INTO dnsblfileIpv6" & vbCrLf
                            sqlcmd &= "VALUES (@p0,'True',@p1,@p2,'False',@p3,@p4,null,'False')"
                            sqlDoCommand(sqlcmd, lblserverdomain.Text.ToString, lblserveraddress.Text.ToString, lblservername.Text.ToString, _
                                                UltraGrid1.Rows(i).Cells("Response Address").Value.ToString, _
                                                UltraGrid1.Rows(i).Cells("Response Definition").Value.ToString)
                        End If
                    Next

                    For i As Integer = 0 To UltraGrid1.Rows.Count - 1
                        With UltraGrid1.Rows(i)
                            For j As Integer = 0 To Editingcnt
                                If .Cells("Response Address").Value = EditingTmpBlackList(j, 5) Then
                                    If .Cells("Response Definition").Value <> EditingTmpBlackList(j, 6) Then
                                        LoggingForm.LogData("Updating Databse Response Definitions")
                                        sqlcmd = "UPDATE dnsblfileIpv6" & vbCrLf
                                        sqlcmd = sqlcmd & "SET Reason = @p0" & vbCrLf
                                        sqlcmd = sqlcmd & "Where Empty7 = @p1"
                                        sqlDoCommand(sqlcmd, Convert.ToString(.Cells("Response Definition").Value), EditingTmpBlackList(j, 7))
                                    End If
                                End If
                            Next
                        End With
                    Next
                End If
            End If
            ' Reached only when nothing threw and no removal was declined. Otherwise the dialog
            ' stays open (and an error is logged).
            Me.Close()
        Catch ex As Exception
            ' Each statement commits on its own connection, so any rows written before a failure
            ' stay in the database.
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Executes a statement without parameters. Any failure is logged and swallowed, so callers
    ''' carry on as if it succeeded, and no affected-row count is returned.
    ''' </summary>
    Sub sqlDoCommand(ByVal sqlcmd As String)
        Try
            Dim connection As New SQLiteConnection
            connection.ConnectionString = My.Settings.ConnectionString
            connection.Open()
            '---
            Dim count As Integer
            Dim command As SQLiteCommand = connection.CreateCommand
            command.CommandText = sqlcmd
            count = command.ExecuteNonQuery()
            command.Dispose()
            connection.Close()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Sub sqlDoCommand(ByVal sqlcmd As String, ByVal ParamArray values() As Object)
        Try
            Dim connection As New SQLiteConnection
            connection.ConnectionString = My.Settings.ConnectionString
            connection.Open()
            '---
            Dim count As Integer
            Dim command As SQLiteCommand = connection.CreateCommand
            command.CommandText = sqlcmd
            For p As Integer = 0 To values.Length - 1
                command.Parameters.AddWithValue("@p" & p, values(p))
            Next
            count = command.ExecuteNonQuery()
            command.Dispose()
            connection.Close()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one database record per grid row; each shares the label values and carries that row's
    ''' response address and definition. Validation happens row by row, so an Exit Sub partway
    ''' through leaves earlier rows already inserted and keeps the dialog open.
    ''' </summary>
    Sub addipv4()
        Try

            LoggingForm.LogData("Adding IPv4 Server to Database")
            Dim first As Boolean = True
            If UltraGrid1.Rows.Count > 0 Then
                For i As Integer = 0 To UltraGrid1.Rows.Count - 1
                    ' Nine slots are allocated but only 0 to 6 are copied into
                    ' Settings.blacklist2; column 1 is fixed at "True" and column 4 is left empty.
                    Dim templist(8) As String
                    templist(0) = lblserverdomain.Text
                    templist(1) = "True"
                    templist(2) = lblserveraddress.Text
                    templist(3) = lblservername.Text
                    templist(4) = ""
                    templist(5) = UltraGrid1.Rows(i).Cells("Response Address").Value.ToString
                    templist(6) = UltraGrid1.Rows(i).Cells("Response Definition").Value.ToString

                    ' The literal placeholder text is refused as a server.
                    If templist(0) = "xxx.xxx.xxx" Then
                        MessageBox.Show("Valid Server is required", "Invalid Server", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        LoggingForm.LogData("Invalid Server")
                        Exit Sub
                    End If
                    If templist(5).Count > 15 Then
                        MessageBox.Show("Pleas Provide a valid Response Address. (127.0.0.2)", "Invalid Response Address", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        LoggingForm.LogData("Invalid Response Address")
                        Exit Sub
                    End If

                    ' In Visual Basic, a string compared to Nothing with = is equal when it is
                    ' empty, so a blank definition triggers the prompt.
                    If templist(6) = Nothing Then
                        Dim w As Integer = MessageBox.Show("There is No Response Definition for " & templist(5).ToString & ". Do You want to continue?", "No Response Definition", Windows.Forms.MessageBoxButtons.YesNo)
                        LoggingForm.LogData("No Response Definitions")
                        ' 7 is the numeric value of DialogResult.No, so answering No stops the
                        ' add.
                        If w = 7 Then
                            Exit Sub
                        End If
                    End If

                    ' The slot is the current row count of mainForm's dnsblfile table, one past
                    ' its last row; with 12 rows the record is staged at index 12. The ii loop
                    ' runs exactly once.
                    Dim index As Integer = mainForm.DNSBLFileDataSet.dnsblfile.Rows.Count
                    For ii As Integer = index To index
                        For j As Integer = 0 To 6
                            Settings.blacklist2(ii, j) = templist(j)
                        Next
                    Next
                    LoggingForm.LogData("Connection To Database")
                    addrecord(index)
                    LoggingForm.LogData("Record Added Successfully")
                    ' first is True for the first grid row only and False on every later call.
                    Settings.addblackserverlistv4(index, first)
                    first = False

                Next
            Else
                ' With no grid rows, a single record is written with an empty response address and
                ' definition.
                Dim templist(8) As String
                templist(0) = lblserverdomain.Text
                templist(1) = "True"
                templist(2) = lblserveraddress.Text
                templist(3) = lblservername.Text
                templist(4) = ""
                templist(5) = ""
                templist(6) = ""
                If templist(0) = "xxx.xxx.xxx" Then
                    MessageBox.Show("Valid Server is required", "Invalid Server", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    LoggingForm.LogData("Invalid Server")
                    Exit Sub
                End If
                If templist(5).Count > 15 Then
                    MessageBox.Show("Pleas Provide a valid Response Address. (127.0.0.2)", "Invalid Response Address", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    LoggingForm.LogData("Invalid Response Address")
                    Exit Sub
                End If

                Dim index As Integer = mainForm.DNSBLFileDataSet.dnsblfile.Rows.Count
                For ii As Integer = index To index
                    For j As Integer = 0 To 6
                        Settings.blacklist2(ii, j) = templist(j)
                    Next
                Next
                LoggingForm.LogData("Connection To Database")
                addrecord(index)
                LoggingForm.LogData("Record Added Successfully")
                Settings.addblackserverlistv4(index, first)
                first = False

            End If
            Me.Close()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    Sub addrecord(ByVal index As Integer)
        Try
            '---

            Dim connection As New SQLiteConnection
            connection.ConnectionString = My.Settings.ConnectionString
            connection.Open()

            '--
            Dim addapplication As SQLiteCommand = connection.CreateCommand
            Dim insert As String
            Dim tablename As String = "dnsblfile"
            insert = "Insert into " & tablename & " values (@p0,@p1,@p2,@p3,@p4,@p5,@p6,null,'False')"
            For p As Integer = 0 To 6
                addapplication.Parameters.AddWithValue("@p" & p, Settings.blacklist2(index, p))
            Next

            addapplication.CommandText = insert
            Dim count1 As Integer = addapplication.ExecuteNonQuery()
            addapplication.Dispose()
            connection.Close()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' IPv6 counterpart of addipv4, with the same per-row staging and validation but no response
    ''' address length check. Rows are staged in Settings.blacklist6 and written by addrecord2.
    ''' </summary>
    Sub addipv6()
        Try

            Dim first As Boolean = True
            If UltraGrid1.Rows.Count > 0 Then
                For i As Integer = 0 To UltraGrid1.Rows.Count - 1
                    Dim templist(8) As String
                    templist(0) = lblserverdomain.Text
                    templist(1) = "True"
                    templist(2) = lblserveraddress.Text
                    templist(3) = lblservername.Text
                    templist(4) = ""
                    templist(5) = UltraGrid1.Rows(i).Cells("Response Address").Value.ToString
                    templist(6) = UltraGrid1.Rows(i).Cells("Response Definition").Value.ToString

                    If templist(0) = "xxx.xxx.xxx" Then
                        MessageBox.Show("Valid Server is required", "Invalid Server", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        LoggingForm.LogData("Invalid Server")
                        Exit Sub
                    End If

                    If templist(6) = Nothing Then
                        Dim w As Integer = MessageBox.Show("There is No Response Definition for " & templist(5).ToString & ". Do You want to continue?", "No Response Definition", Windows.Forms.MessageBoxButtons.YesNo)
                        LoggingForm.LogData("No Response Definitions")
                        If w = 7 Then
                            Exit Sub
                        End If
                    End If

                    ' The slot is the row count of mainForm's dnsblfileIPV6 table, one past its
                    ' last row.
                    Dim index As Integer = mainForm.DNSblFileIPV6DataSet.dnsblfileIPV6.Rows.Count
                    For ii As Integer = index To index
                        For j As Integer = 0 To 6
                            Settings.blacklist6(ii, j) = templist(j)
                        Next
                    Next
                    LoggingForm.LogData("Connection To Database")
                    addrecord2(index)
                    LoggingForm.LogData("Record Added Successfully")
                    Settings.addblackserverlistv6(index, first)
                    first = False

                Next
            Else
                Dim templist(8) As String
                templist(0) = lblserverdomain.Text
                templist(1) = "True"
                templist(2) = lblserveraddress.Text
                templist(3) = lblservername.Text
                templist(4) = ""
                templist(5) = ""
                templist(6) = ""
                If templist(0) = "xxx.xxx.xxx" Then
                    MessageBox.Show("Valid Server is required", "Invalid Server", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    LoggingForm.LogData("Invalid Server")
                    Exit Sub
                End If


                Dim index As Integer = mainForm.DNSblFileIPV6DataSet.dnsblfileIPV6.Rows.Count
                For ii As Integer = index To index
                    For j As Integer = 0 To 6
                        Settings.blacklist6(ii, j) = templist(j)
                    Next
                Next
                LoggingForm.LogData("Connectint to Database")
                addrecord2(index)
                LoggingForm.LogData("Server Added Successfully")
                Settings.addblackserverlistv6(index, first)
                first = False

            End If
            Me.Close()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Same insert as addrecord, but into dnsblfileIPV6, reading the staged row from
    ''' Settings.blacklist6.
    ''' </summary>
    Sub addrecord2(ByVal index As Integer)
        Try

            '---

            Dim connection As New SQLiteConnection
            connection.ConnectionString = My.Settings.ConnectionString
            connection.Open()

            '--
            Dim addapplication As SQLiteCommand = connection.CreateCommand
            Dim insert As String
            Dim tablename As String = "dnsblfileIPV6"
            insert = "Insert into " & tablename & " values (@p0,@p1,@p2,@p3,@p4,@p5,@p6,null,'False')"
            For p As Integer = 0 To 6
                addapplication.Parameters.AddWithValue("@p" & p, Settings.blacklist6(index, p))
            Next

            addapplication.CommandText = insert
            Dim count1 As Integer = addapplication.ExecuteNonQuery()
            addapplication.Dispose()
            connection.Close()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub

    ''' <summary>
    ''' Closes without writing anything; in edit mode the cached rows are simply discarded with the
    ''' form.
    ''' </summary>
    Private Sub btncancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btncancel.Click
        Try
            Me.Close()
        Catch ex As Exception
            Errors.WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try
    End Sub
End Class
