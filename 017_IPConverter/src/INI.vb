''' <summary>
''' Keeps settings in a DataSet saved as an XML file with its schema. Each category is a table with
''' a single row, and each field is a typed column in that row. The constructor creates the file if
''' it is missing and then loads it. Each successful write or delete saves the whole file again.
''' GetSettings calls WriteSettings when a category or field is missing, so the default value is
''' stored before it is read.
''' </summary>
Public Class INI
    Private DS As New DataSet
    Private mXmlFile As String
    Function GetSettings(ByVal Category As String, ByVal Field As String, ByVal DefaultValue As Object, ByVal xDataType As Type) As Object
        Try
            If DS.Tables.Contains(Category) = False Then
                WriteSettings(Category, Field, DefaultValue, xDataType)
            End If
            If DS.Tables(Category).Columns.Contains(Field) = False Then
                WriteSettings(Category, Field, DefaultValue, xDataType)
            End If
            ' For example, GetSettings("Window", "Width", 800, GetType(Integer)) on an empty file
            ' adds the table and column, saves 800 and returns 800.
            Return DS.Tables(Category).Rows(0)(Field)
        Catch ex As Exception
            WriteToErrorLog(ex)
        End Try
        ' Reached only after an error has been logged.
        Return Nothing
    End Function
    Function DeleteSettings(ByVal Category As String, ByVal Field As String) As Boolean
        Try
            If DS.Tables.Contains(Category) = True Then
                If DS.Tables(Category).Columns.Contains(Field) = True Then
                    ' Removing the column also discards its value from row 0.
                    DS.Tables(Category).Columns.Remove(Field)
                    DS.WriteXml(mXmlFile, XmlWriteMode.WriteSchema)
                    Return True
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(ex)
        End Try
    End Function
    Function WriteSettings(ByVal Category As String, ByVal Field As String, ByVal Value As Object, ByVal xDataType As Type) As Boolean
        Try
            If DS.Tables.Contains(Category) = False Then
                DS.Tables.Add(Category)
            End If
            If DS.Tables(Category).Columns.Contains(Field) = False Then
                DS.Tables(Category).Columns.Add(Field, xDataType)
            End If
            ' Only row 0 is ever used. The first field written creates that row, and later fields
            ' update it in place.
            If DS.Tables(Category).Rows.Count = 0 Then
                Dim dr As DataRow = DS.Tables(Category).NewRow
                dr.BeginEdit()
                dr(Field) = Value
                dr.EndEdit()
                DS.Tables(Category).Rows.Add(dr)
            Else
                DS.Tables(Category).Rows(0)(Field) = Value
            End If
            DS.WriteXml(mXmlFile, XmlWriteMode.WriteSchema)
            Return True
        Catch ex As Exception
            WriteToErrorLog(ex)
        End Try
    End Function
    Sub New(ByVal XmlFile As String)
        Try
            ' Dir returns an empty string when no matching file exists. Saving the empty DataSet
            ' then creates a file that ReadXml can load.
            If CType(Dir(XmlFile, FileAttribute.Normal), String) = "" Then
                DS.WriteXml(XmlFile, XmlWriteMode.WriteSchema)
            End If
            DS.ReadXml(XmlFile, XmlReadMode.ReadSchema)
            ' Set only after a successful read, so the path stays Nothing if loading fails.
            mXmlFile = XmlFile
        Catch ex As Exception
            WriteToErrorLog(ex)
        End Try
    End Sub
End Class
