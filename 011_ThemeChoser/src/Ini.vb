''' <summary>
''' Stores settings in a DataSet saved as an XML file with its schema. Each category is a table,
''' each field is a typed column, and row 0 holds the values. The constructor loads the file,
''' creating an empty one first if it is absent. GetSettings falls back to WriteSettings to add a
''' missing category or field with its default, and every change rewrites the whole file. Any
''' exception goes to WriteToErrorLog, after which the function returns Nothing or False.
''' </summary>
Public Class INI
    Private DS As New DataSet
    Private mXmlFile As String
    Function GetSettings(Category As String, Field As String, DefaultValue As Object, ByVal xDataType As Type) As Object

        Try
            If Not DS.Tables.Contains(Category) Then
                WriteSettings(Category, Field, DefaultValue, xDataType)
            End If

            If Not DS.Tables(Category).Columns.Contains(Field) Then
                WriteSettings(Category, Field, DefaultValue, xDataType)
            End If

            Return DS.Tables(Category).Rows(0)(Field)

        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try
    End Function

    Function DeleteSettings(Category As String, Field As String) As Boolean
        Try
            If DS.Tables.Contains(Category) Then
                If DS.Tables(Category).Columns.Contains(Field) Then
                    DS.Tables(Category).Columns.Remove(Field)
                    DS.WriteXml(mXmlFile, XmlWriteMode.WriteSchema)
                    Return True
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try
    End Function

    Function WriteSettings(Category As String, Field As String, Value As Object, ByVal xDataType As Type) As Boolean
        Try
            If Not DS.Tables.Contains(Category) Then
                DS.Tables.Add(Category)
            End If

            If Not DS.Tables(Category).Columns.Contains(Field) Then
                ' xDataType is used only when the column is first created; later calls keep the
                ' existing column type.
                DS.Tables(Category).Columns.Add(Field, xDataType)
            End If

            ' A new table gets its single row here, and later writes update row 0, so this class
            ' never adds a second row.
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
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try
    End Function

    Sub New(XmlFile As String)
        Try
            ' When Dir finds no file, an empty schema file is written first so that ReadXml has
            ' something to load.
            If Dir(XmlFile) = "" Then
                DS.WriteXml(XmlFile, XmlWriteMode.WriteSchema)
            End If
            DS.ReadXml(XmlFile, XmlReadMode.ReadSchema)
            mXmlFile = XmlFile
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try
    End Sub
End Class
