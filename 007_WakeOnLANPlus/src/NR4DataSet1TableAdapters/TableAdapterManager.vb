Namespace NR4DataSet1TableAdapters

    ''' <summary>
    ''' Saves the changes of an NR4DataSet1 through its table adapters (the data set has one
    ''' table, Basic) in the order UpdateOrder names.
    ''' </summary>
    Public Class TableAdapterManager
        Inherits Global.System.ComponentModel.Component

        Public Enum UpdateOrderOption
            InsertUpdateDelete = 0
            UpdateInsertDelete = 1
        End Enum

        Public Property UpdateOrder As UpdateOrderOption
        Public Property BackupDataSetBeforeUpdate As Boolean
        Public Property BasicTableAdapter As BasicTableAdapter

        ''' <summary>Writes the added, changed and deleted rows of Basic; returns the rows written.</summary>
        Public Function UpdateAll(ByVal dataSet As NR4DataSet1) As Integer
            If dataSet Is Nothing OrElse Not dataSet.HasChanges() OrElse BasicTableAdapter Is Nothing Then Return 0
            Dim backup As DataSet = If(BackupDataSetBeforeUpdate, dataSet.Copy(), Nothing)
            Try
                Return BasicTableAdapter.Update(dataSet.Basic)
            Catch
                If backup IsNot Nothing Then
                    dataSet.Clear()
                    dataSet.Merge(backup)
                End If
                Throw
            End Try
        End Function
    End Class

End Namespace
