' A dialog that loads the SelectCred table into a grid. On OK it moves the chosen row into the
' credentials table. It copies the row's cell texts into an INSERT, then deletes the source row by
' its key column. After that, SNMPCredForm refreshes and the dialog closes. Errors are passed to
' WriteToErrorLog rather than shown.
Imports System.Data.SQLite
Imports Infragistics.Win

Public Class Cred_Select


    Private Sub Cred_Select_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = MainForm.Icon

            ' Loads the SelectCred rows into the dataset before the grid is used. A failure here
            ' is only logged, so the dialog still opens.
            Me.SelectCredTableAdapter.Fill(Me.TraceselectDataSet.SelectCred)
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Try
            'Find selected row
            Dim TmpInt As Integer

            'make sure something is selected 
            If UltraGrid111.ActiveRow Is Nothing Then
                Me.Close()
                Exit Sub
            End If

            TmpInt = UltraGrid111.ActiveRow.Index

            If TmpInt = -1 Then
                Me.Close()
                Exit Sub
            End If

            Delete_Add_ROW(TmpInt)

            ' Runs only after the move, so the other form reloads and shows the newly inserted
            ' credential.
            SNMPCredForm.FillTableAdapter()

            Me.Close()

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)

        End Try



    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try

            Me.Close()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub
    Public Sub Delete_Add_ROW(ByVal RowIndex As Integer)
        Dim query As String
        Dim CredColumnIndex As Integer
        Dim active As String
        Dim RI As Integer
        Try
            RI = RowIndex
            ' Builds an SQL value list of eight double-quoted texts plus a trailing null, with
            ' embedded quotes doubled. For example, ab"c becomes "ab""c". The INSERT names no
            ' columns, so this order must match the credentials table's column order.
            query = """" & Replace(UltraGrid111.Rows(RI).Cells("Credential").Text, """", """""") & """,""" & _
Replace(UltraGrid111.Rows(RI).Cells("Type").Text, """", """""") & """,""" & _
Replace(UltraGrid111.Rows(RI).Cells("Context").Text, """", """""") & """,""" & _
Replace(UltraGrid111.Rows(RI).Cells("Username").Text, """", """""") & """,""" & _
Replace(UltraGrid111.Rows(RI).Cells("Authentication type").Text, """", """""") & """,""" & _
Replace(UltraGrid111.Rows(RI).Cells("Encryption Type").Text, """", """""") & """,""" & _
Replace(UltraGrid111.Rows(RI).Cells("Authentication Key").Text, """", """""") & """,""" & _
Replace(UltraGrid111.Rows(RI).Cells("Encryption Key").Text, """", """""") & _
""",null"
            ' The insert runs first. addrecord has no Catch, so a failed insert jumps to this
            ' handler and the delete below is skipped, leaving the source row in place.
            addrecord("credentials", query)

            CredColumnIndex = UltraGrid111.DisplayLayout.Bands(0).Columns("key").Index.ToString
            ' Making the key cell active lets its text be read as the value that identifies the
            ' row to delete.
            UltraGrid111.ActiveCell = UltraGrid111.Rows(RowIndex).Cells(CredColumnIndex)
            active = UltraGrid111.ActiveCell.Text.ToString
            Delete_A_Row("SelectCred", "key", active)

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        End Try

    End Sub
    Public Sub Delete_A_Row(ByVal tablename As String, ByVal Column_Name As String, ByVal Column_Value As String)
        Dim sqlite_conn As SQLiteConnection = Nothing
        Dim sqlite_cmd As SQLiteCommand = Nothing
        Try
            Dim iNumOfRecs As Integer
            Dim query As String

            sqlite_conn = New SQLiteConnection()
            sqlite_conn.ConnectionString = My.Settings.ConnectionString
            sqlite_conn.Open()
            sqlite_cmd = sqlite_conn.CreateCommand


            query = "DELETE FROM " & tablename & " where " & Column_Name & "=@value"
            sqlite_cmd.CommandText = query
            sqlite_cmd.Parameters.AddWithValue("@value", Column_Value)
            iNumOfRecs = sqlite_cmd.ExecuteNonQuery()
            sqlite_cmd.Dispose()
            sqlite_conn.Close()
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, True)
        Finally
            ' Releases the command and connection even when the statement throws. On success they
            ' were already closed here.
            If sqlite_cmd IsNot Nothing Then sqlite_cmd.Dispose()
            If sqlite_conn IsNot Nothing Then sqlite_conn.Close()
        End Try


    End Sub

    ''' <summary>
    ''' Inserts one row using DataToSend as the complete value list. Without a Catch, any failure
    ''' reaches the caller.
    ''' </summary>
    Public Sub addrecord(ByVal tablename As String, ByVal DataToSend As String)
        Dim sqlite_conn As SQLiteConnection = Nothing
        Dim sqlite_cmd As SQLiteCommand = Nothing
        Dim query As String
        Dim iNumOfRecs
        Dim TmpX As String
        Try

            sqlite_conn = New SQLiteConnection()
            sqlite_conn.ConnectionString = My.Settings.ConnectionString
            sqlite_conn.Open()
            sqlite_cmd = sqlite_conn.CreateCommand


            TmpX = """"
            query = "Insert into " & tablename & " values (" & DataToSend & ")"

            sqlite_cmd.CommandText = query
            iNumOfRecs = sqlite_cmd.ExecuteNonQuery()
            sqlite_cmd.Dispose()
            sqlite_conn.Close()
        Finally
            If sqlite_cmd IsNot Nothing Then sqlite_cmd.Dispose()
            If sqlite_conn IsNot Nothing Then sqlite_conn.Close()
        End Try


    End Sub


End Class
