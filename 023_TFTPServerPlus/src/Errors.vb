' Keeps an error log and a settings store for the server. WriteToErrorLog appends an exception's
' title, message, stack trace and time to errlog.txt under UserAppData.SettingsPath, creating the
' folder first. INI holds settings in a DataSet loaded from an XML file with its schema. Each
' category is a table with one row, and each field is a column of that row. Every change rewrites
' the whole file.
Option Strict Off

Imports System.IO

Module Errors
    ' The shared mainModule logs with an exception or a notify flag; this log never notifies.
    Public Sub WriteToErrorLog(ByVal ex As Exception, Optional ByVal NotifyUser As Boolean = False)
        WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
    End Sub
    Public Sub WriteToErrorLog(ByVal msg As String, ByVal stkTrace As String, ByVal title As String, Optional ByVal NotifyUser As Boolean = False)
        ' Any failure while logging is swallowed, so a call never throws back to its caller.
        Try
            UserAppData.Main_AppPath()
            Dim fs As FileStream
            Dim s As StreamWriter

            If Not Directory.Exists(UserAppData.SettingsPath & "\LogFiles\Errors\TFTPServer\") Then
                Directory.CreateDirectory(UserAppData.SettingsPath & "\LogFiles\Errors\TFTPServer\")
            End If

            fs = New FileStream(UserAppData.SettingsPath & "\LogFiles\Errors\TFTPServer\errlog.txt", FileMode.OpenOrCreate, FileAccess.ReadWrite)
            s = New StreamWriter(fs)
            s.Close()
            fs.Close()

            ' Append mode adds each entry at the end of the file, and the entry ends with a
            ' separator line.
            fs = New FileStream(UserAppData.SettingsPath & "\LogFiles\Errors\TFTPServer\errlog.txt", FileMode.Append, FileAccess.Write)
            Try
                s = New StreamWriter(fs)
                s.Write("Title: " & title & vbNewLine)
                s.Write("Message: " & msg & vbNewLine)
                s.Write("StackTrace: " & stkTrace & vbNewLine)
                s.Write("Date/Time: " & DateTime.Now.ToString & vbNewLine)
                s.Write("================================================" & vbNewLine)
                s.Close()
            Finally
                fs.Close()
            End Try


        Catch
        End Try
    End Sub

End Module

Public Class INI
    Dim DS As New DataSet
    Private mXmlFile As String
    ''' <summary>
    ''' A missing category or field is first saved with DefaultValue, so asking for a field that
    ''' does not exist yet returns the default and adds it to the file. The value always comes from
    ''' row 0.
    ''' </summary>
    Function GetSettings(ByVal Category As String, ByVal Field As String, ByVal DefaultValue As Object, ByVal xDataType As Type) As Object
        If Not DS.Tables.Contains(Category) Then
            WriteSettings(Category, Field, DefaultValue, xDataType)
        End If
        ' For a new table the first call already added the column, so this write only runs when
        ' the table existed without the field.
        If Not DS.Tables(Category).Columns.Contains(Field) Then
            WriteSettings(Category, Field, DefaultValue, xDataType)
        End If
        Return DS.Tables(Category).Rows(0).Item(Field)
    End Function
    Function DeleteSettings(ByVal Category As String, ByVal Field As String) As Boolean
        If Not DS.Tables.Contains(Category) Then Exit Function
        If Not DS.Tables(Category).Columns.Contains(Field) Then Exit Function
        ' Dropping the column removes the field's value from the file.
        DS.Tables(Category).Columns.Remove(Field)
        DS.WriteXml(mXmlFile, XmlWriteMode.WriteSchema)
        Return True
    End Function
    Function WriteSettings(ByVal Category As String, ByVal Field As String, ByVal Value As Object, ByVal xDataType As Type) As Boolean
        If Not DS.Tables.Contains(Category) Then
            DS.Tables.Add(Category)
        End If
        If Not DS.Tables(Category).Columns.Contains(Field) Then
            DS.Tables(Category).Columns.Add(Field, xDataType)
        End If
        ' The first write to a category creates its only row, and later writes overwrite row 0.
        If DS.Tables(Category).Rows.Count = 0 Then
            Dim r As DataRow = DS.Tables(Category).NewRow
            r.BeginEdit()
            r(Field) = Value
            r.EndEdit()
            DS.Tables(Category).Rows.Add(r)
        Else
            DS.Tables(Category).Rows(0).Item(Field) = Value
        End If
        DS.WriteXml(mXmlFile, XmlWriteMode.WriteSchema)
        Return True
    End Function
    Sub New(ByVal XmlFile As String)
        If Not FileIO.FileSystem.FileExists(XmlFile) Then
            ' A file that does not exist is first written from the empty DataSet, so the ReadXml
            ' below has a file to load.
            DS.WriteXml(XmlFile, XmlWriteMode.WriteSchema)
        End If
        mXmlFile = XmlFile
        DS.ReadXml(XmlFile, XmlReadMode.ReadSchema)
    End Sub
End Class
