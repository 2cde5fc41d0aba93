Imports System
Imports System.Collections.Generic

''' <summary>
''' Holds settings in a DataSet where each category is a table with a single row and each field is a
''' column. The whole DataSet is written to the XML file, with its schema, after every change.
''' </summary>
Public Class INI
#Region "Dataset Methods"
    Dim DS As New DataSet
    Dim mXmlFile As String
    ''' <summary>
    ''' A missing category or field is first created with DefaultValue and saved, and row 0 is then
    ''' read. Example: on a new file, GetSettings("Window","Width",800,GetType(Integer)) adds table
    ''' Window, column Width and a row holding 800, saves it, and returns 800.
    ''' </summary>
    Public Function GetSettings(ByVal Category As String, ByVal Field As String, ByVal DefaultValue As Object, ByVal xDataType As System.Type) As Object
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
        ' Reached only after an exception has been logged, so callers get Nothing.
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns True only when the column existed, was removed and the file was rewritten.
    ''' </summary>
    Public Function DeleteSettings(ByVal Category As String, ByVal Field As String) As Boolean
        Try
            If Not DS.Tables.Contains(Category) Then
                ' Leaving here returns the Boolean default, False.
                Exit Function
            End If
            If Not DS.Tables(Category).Columns.Contains(Field) Then
                Exit Function
            End If

            DS.Tables(Category).Columns.Remove(Field)
            DS.WriteXml(mXmlFile, XmlWriteMode.WriteSchema)
            Return True

        Catch ex As Exception
            WriteToErrorLog(ex)
        End Try
        Return Nothing
    End Function
    Public Function WriteSettings(ByVal Category As String, ByVal Field As String, ByVal Value As Object, ByVal xDataType As System.Type) As Boolean
        Try
            If Not DS.Tables.Contains(Category) Then
                DS.Tables.Add(Category)
            End If
            If Not DS.Tables(Category).Columns.Contains(Field) Then
                ' A new column takes xDataType; an existing column keeps its type. Value must
                ' convert to that type, or the assignment throws and is logged.
                DS.Tables(Category).Columns.Add(Field, xDataType)
            End If
            ' A table holds at most one row: the first write adds it and later writes update row
            ' 0.
            If DS.Tables(Category).Rows.Count = 0 Then
                Dim dr As DataRow = DS.Tables(Category).NewRow
                dr.BeginEdit()
                dr.Item(Field) = Value
                dr.EndEdit()
                DS.Tables(Category).Rows.Add(dr)
            Else
                DS.Tables(Category).Rows(0).Item(Field) = Value
            End If
            ' Writing the schema too lets column types survive the ReadXml in the constructor.
            DS.WriteXml(mXmlFile, XmlWriteMode.WriteSchema)
            Return True
        Catch ex As Exception
            WriteToErrorLog(ex)
        End Try

    End Function
    Public Sub New(ByVal XmlFile As String)
        Try
            ' Dir returns an empty string when no file matches. The empty DataSet is then written
            ' so that ReadXml has a file to load.
            If Dir(XmlFile) = "" Then
                DS.WriteXml(XmlFile, XmlWriteMode.WriteSchema)
            End If
            DS.ReadXml(XmlFile, XmlReadMode.ReadSchema)
            ' mXmlFile is set only after a successful read. The later writes depend on it.
            mXmlFile = XmlFile
        Catch ex As Exception
            WriteToErrorLog(ex)
        End Try
    End Sub

#End Region

End Class
