''' <summary>
''' Stores named settings in a DataSet that is saved to an XML file together with its schema. Each
''' Category is a DataTable and each Field is a column of it; only the first row holds values. The
''' constructor loads the file and creates an empty one when it is missing. GetSettings creates a
''' missing category or field with its default value through WriteSettings. Every successful write
''' or delete saves the whole DataSet back to the file.
''' </summary>
Public Class INI
    Private DS As New DataSet
    Private mXmlFile As String
    ''' <summary>
    ''' Example: on an empty file, GetSettings("Window", "Width", 800, GetType(Integer)) creates the
    ''' table and an Integer column, stores 800 in a new row, saves the file and returns 800. If an
    ''' error occurs, it is logged and the function returns Nothing.
    ''' </summary>
    Public Function GetSettings(ByVal Category As String, ByVal Field As String, _
    ByVal DefaultValue As Object, ByVal xDataType As Type) As Object
        Try
            If DS.Tables.Contains(Category) = False Then
                WriteSettings(Category, Field, DefaultValue, xDataType)
            End If
            If DS.Tables(Category).Columns.Contains(Field) = False Then
                WriteSettings(Category, Field, DefaultValue, xDataType)
            End If
            Return DS.Tables(Category).Rows(0).Item(Field)
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try

    End Function

    ''' <summary>
    ''' Returns True only when the column existed and was removed and saved. The early exits return
    ''' False, the default value for Boolean.
    ''' </summary>
    Public Function DeleteSettings(ByVal Category As String, ByVal Field As String) As Boolean

        Try
            If DS.Tables.Contains(Category) = False Then Exit Function
            If DS.Tables(Category).Columns.Contains(Field) = False _
            Then Exit Function
            DS.Tables(Category).Columns.Remove(Field)
            DS.WriteXml(mXmlFile, XmlWriteMode.WriteSchema)
            Return True
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try

    End Function

    Public Function WriteSettings(ByVal Category As String, ByVal Field As String, _
    ByVal Value As Object, ByVal xDataType As Type) As Boolean
        Try
            If DS.Tables.Contains(Category) = False Then
                DS.Tables.Add(Category)
            End If

            If DS.Tables(Category).Columns.Contains(Field) = False Then
                DS.Tables(Category).Columns.Add(Field, xDataType)
            End If

            ' A table with no rows gets its first row here. Other columns in that new row are left
            ' null.
            If DS.Tables(Category).Rows.Count = 0 Then
                Dim dr As DataRow
                dr = DS.Tables(Category).NewRow
                dr.BeginEdit()
                dr.Item(Field) = Value
                dr.EndEdit()
                DS.Tables(Category).Rows.Add(dr)
            Else
                ' Only row 0 is updated, so each category holds a single value per field.
                DS.Tables(Category).Rows(0).Item(Field) = Value
            End If
            DS.WriteXml(mXmlFile, XmlWriteMode.WriteSchema)
            Return True
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try

    End Function

    Public Sub New(ByVal XmlFile As String)
        MyBase.New()
        Try
            ' Dir returns an empty string when no file matches the path. Writing the empty DataSet
            ' first gives ReadXml a file to read.
            If Dir(XmlFile) = "" Then DS.WriteXml(XmlFile, XmlWriteMode.WriteSchema)
            ' The path is set only after reading, so a failed read does not let a write
            ' replace the file.
            DS.ReadXml(XmlFile, XmlReadMode.ReadSchema)
            mXmlFile = XmlFile
        Catch ex As Exception
            WriteToErrorLog(ex.Message, ex.StackTrace, ex.Source)
        End Try

    End Sub


End Class
