' Keeps settings in a DataSet saved as XML with its schema. Each category is a DataTable, each
' field a typed column, and values sit in the table's first row. The constructor must run first,
' since it creates the file if missing and loads it; GetSettings fills gaps through WriteSettings,
' and every change rewrites the whole file.
Imports System.Data

Public Class INI
    Private DS As New DataSet
    Private mXmlFile As String

    ''' <summary>
    ''' A missing category or field is first saved with DefaultValue, so
    ''' GetSettings("General","Theme","Dark",GetType(String)) on an empty file creates table
    ''' General, column Theme and row 0, then returns "Dark". On an exception the error is logged
    ''' and Nothing returned.
    ''' </summary>
    Public Function GetSettings(ByVal Category As String, ByVal Field As String, ByVal DefaultValue As Object, ByVal xDataType As Type) As Object
        Try
            If Not DS.Tables.Contains(Category) Then
                WriteSettings(Category, Field, DefaultValue, xDataType)
            End If
            If Not DS.Tables(Category).Columns.Contains(Field) Then
                WriteSettings(Category, Field, DefaultValue, xDataType)
            End If
            Return DS.Tables(Category).Rows(0).Item(Field)
        Catch ex As Exception
            WriteToErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Returns True only when the column existed and was removed; otherwise False.
    ''' </summary>
    Public Function DeleteSettings(ByVal Category As String, ByVal Field As String) As Boolean
        Try
            If DS.Tables.Contains(Category) Then
                If DS.Tables(Category).Columns.Contains(Field) Then
                    DS.Tables(Category).Columns.Remove(Field)
                    DS.WriteXml(mXmlFile, XmlWriteMode.WriteSchema)
                    Return True
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(ex)
        End Try
    End Function

    Public Function WriteSettings(ByVal Category As String, ByVal Field As String, ByVal Value As Object, ByVal xDataType As Type) As Boolean
        Try
            If Not DS.Tables.Contains(Category) Then
                DS.Tables.Add(Category)
            End If
            If Not DS.Tables(Category).Columns.Contains(Field) Then
                DS.Tables(Category).Columns.Add(Field, xDataType)
            End If
            ' The first value creates row 0; later writes update that row.
            If DS.Tables(Category).Rows.Count = 0 Then
                Dim row As DataRow = DS.Tables(Category).NewRow()
                row.BeginEdit()
                row.Item(Field) = Value
                row.EndEdit()
                DS.Tables(Category).Rows.Add(row)
            Else
                DS.Tables(Category).Rows(0).Item(Field) = Value
            End If
            DS.WriteXml(mXmlFile, XmlWriteMode.WriteSchema)
            Return True
        Catch ex As Exception
            WriteToErrorLog(ex)
        End Try
    End Function
    Public Sub New(ByVal XmlFile As String)
        Try

            ' Dir returns an empty string for a missing file; writing the empty DataSet first lets
            ' ReadXml succeed.
            If Dir(XmlFile) = "" Then
                DS.WriteXml(XmlFile, XmlWriteMode.WriteSchema)
            End If
            DS.ReadXml(XmlFile, XmlReadMode.ReadSchema)
            mXmlFile = XmlFile
        Catch ex As Exception
            WriteToErrorLog(ex)
        End Try
    End Sub

End Class
