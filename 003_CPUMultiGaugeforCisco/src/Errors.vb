' Logs exceptions to a text file and keeps application settings in an XML-backed DataSet. The
' WriteToErrorLog overload that takes an Exception hands its message, stack trace and source to
' the string overload. That overload appends a record to errlog.txt, in a folder named after the
' main form's caption. The INI class loads its XML file once when constructed, holds each category
' as a table with a single row, and rewrites the whole file on each change. All of its methods
' report exceptions through WriteToErrorLog.
Imports System.IO
Imports System.Security.Permissions
Imports System.Reflection
Imports System.Object

Module Errors
    Public Sub WriteToErrorLog(ByVal ex As Exception, Optional ByVal NotifyUser As Boolean = True)
        ' The exception's Source becomes the record's title.
        WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source, NotifyUser)
    End Sub

    Public Sub WriteToErrorLog(ByVal msg As String, ByVal stkTrace As String, ByVal title As String, Optional ByVal NotifyUser As Boolean = True)
        NotifyUser = False
        ' Messages containing "SQLite error" take a separate path: the database is reset, the user
        ' is offered an immediate exit, and nothing is written to the log file.
        If msg.Contains("SQLite error") Then
            ResetSqliteDB()
            If MessageBox.Show("The SQL Database appears to have been deleted or become corrupted. In an attempt to repair the database you must restart this Application, Press yes to close the application now, or No to manualy close. If this error persits please contact garlaVo at support@vendor.example", "SQLite Databae Error", MessageBoxButtons.YesNo, MessageBoxIcon.Error) = DialogResult.Yes Then
                Application.Exit()
            End If
            Exit Sub
        End If
        Try
            Dim res As Integer
            Dim fs As FileStream
            Dim sr As StreamWriter
            Dim fs2 As FileStream
            Dim sr2 As StreamWriter

            UserAppData.Main_AppPath()
            ' Main_AppPath is called before SettingsPath is read. The log folder is
            ' SettingsPath\LogFiles\Errors\ plus the main form's caption, and it is created when
            ' missing.
            If Not Directory.Exists(UserAppData.SettingsPath & "\LogFiles\Errors\" & MainForm.Text & "\") Then
                Directory.CreateDirectory(UserAppData.SettingsPath & "\LogFiles\Errors\" & MainForm.Text & "\")
            End If
            ' Opening with OpenOrCreate and closing at once creates an empty errlog.txt when none
            ' exists and leaves an existing one untouched.
            fs = New FileStream(UserAppData.SettingsPath & "\LogFiles\Errors\" & MainForm.Text & "\errlog.txt", FileMode.OpenOrCreate, FileAccess.ReadWrite)
            sr = New StreamWriter(fs)
            sr.Close()
            fs.Close()
            fs2 = New FileStream(UserAppData.SettingsPath & "\LogFiles\Errors\" & MainForm.Text & "\errlog.txt", FileMode.Append, FileAccess.Write)
            ' The stream is closed in Finally so the file is released even when a write throws;
            ' that exception then reaches the outer Catch.
            Try
            sr2 = New StreamWriter(fs2)
            ' Each record is five lines: title, message, stack trace, local date and time, then a
            ' separator.
            sr2.Write("Title: " & title & vbCrLf)
            sr2.Write("Message: " & msg & vbCrLf)
            sr2.Write("StackTrace: " & stkTrace & vbCrLf)
            sr2.Write("Date/Time: " & Date.Now.ToString & vbCrLf)
            sr2.Write("================================================" & vbCrLf)
            sr2.Close()
            Finally
            fs2.Close()
            End Try
            If NotifyUser Then
                res = MessageBox.Show("An error occurred. Would you like to open your web browser to report this error anonymously" & vbCrLf & "Error: " & vbCrLf & msg, "garlaVo N.E.T. Error", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                If res = vbYes Then
                    Process.Start("www.vendor.example/fb/er.asp?P=" & Uri.EscapeDataString(MainForm.Text) & "&V=" & My.Application.Info.Version.ToString & "&E=" & Uri.EscapeDataString("Error:  " & msg))
                End If
            End If
        Catch ex As Exception
            If NotifyUser Then
                Dim result As Integer = MessageBox.Show("An error occurred. Would you like to open your web browser to report this error anonymously" & vbCrLf & "Error: " & vbCrLf & msg, "garlaVo N.E.T. Error", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                If result = vbYes Then
                    Process.Start("www.vendor.example/fb/er.asp?P=" & Uri.EscapeDataString(MainForm.Text) & "&V=" & My.Application.Info.Version.ToString & "&E=" & Uri.EscapeDataString("Error:  " & msg))
                End If
            End If
        End Try
    End Sub
End Module

Public Class INI
    ''' <summary>
    ''' Each category is a DataTable in DS, and each field is a column of that table's single row.
    ''' The file holds the DataSet with its schema, so column types survive a reload.
    ''' </summary>
    Private DS As New DataSet
    Private mXmlFile As String

    Public Function GetSettings(ByVal Category As String, ByVal Field As String, ByVal DefaultValue As Object, ByVal xDataType As Type) As Object
        Try
            ' A missing category or field is first created with DefaultValue and saved, so the
            ' first read of a setting persists its default. Row 0's value is then returned, or
            ' Nothing when anything throws.
            If Not DS.Tables.Contains(Category) Then
                WriteSettings(Category, Field, DefaultValue, xDataType)
            End If

            If Not DS.Tables(Category).Columns.Contains(Field) Then
                WriteSettings(Category, Field, DefaultValue, xDataType)
            End If
            Return DS.Tables(Category).Rows(0)(Field)
        Catch ex As Exception
            WriteToErrorLog(ex)
        End Try
        Return Nothing
    End Function
    Public Function DeleteSettings(ByVal Category As String, ByVal Field As String) As Boolean
        Try
            ' Exit Function leaves the Boolean result at its default, so a missing category or
            ' field returns False, as does a logged exception.
            If Not DS.Tables.Contains(Category) Then Exit Function
            If Not DS.Tables(Category).Columns.Contains(Field) Then Exit Function
            DS.Tables(Category).Columns.Remove(Field)
            DS.WriteXml(mXmlFile, XmlWriteMode.WriteSchema)
            Return True
        Catch ex As Exception
            WriteToErrorLog(ex)
        End Try
    End Function
    Public Function WriteSettings(ByVal Category As String, ByVal Field As String, ByVal Value As Object, ByVal xDataType As Type) As Boolean
        Try
            If Not DS.Tables.Contains(Category) Then
                DS.Tables.Add(Category)
            End If
            ' A column gets xDataType only when first added; later calls with another type keep
            ' the existing column type.
            If Not DS.Tables(Category).Columns.Contains(Field) Then
                DS.Tables(Category).Columns.Add(Field, xDataType)
            End If
            ' An empty table gets a new row; otherwise row 0 is overwritten. For example,
            ' WriteSettings("Gauge", "Max", 100, GetType(Integer)) on an empty DataSet adds table
            ' Gauge, an Integer column Max and one row holding 100.
            If DS.Tables(Category).Rows.Count = 0 Then
                Dim dr As DataRow = DS.Tables(Category).NewRow
                dr.BeginEdit()
                dr(Field) = Value
                dr.EndEdit()
                DS.Tables(Category).Rows.Add(dr)
            Else
                DS.Tables(Category).Rows(0)(Field) = Value
            End If

            ' Every successful write rewrites the entire file.
            DS.WriteXml(mXmlFile, XmlWriteMode.WriteSchema)
            Return True
        Catch ex As Exception
            WriteToErrorLog(ex)
        End Try
    End Function
    Public Sub New(ByVal XmlFile As String)
        Try
            ' When Dir finds no such file, the empty DataSet is written there first so that
            ' ReadXml has a file to load.
            If Dir(XmlFile, FileAttribute.Normal) = "" Then DS.WriteXml(XmlFile, XmlWriteMode.WriteSchema)

            DS.ReadXml(XmlFile, XmlReadMode.ReadSchema)
            ' The path is stored only after the read succeeds.
            mXmlFile = XmlFile
        Catch ex As Exception
            WriteToErrorLog(ex)
        End Try
    End Sub
End Class
