''' <summary>
''' Answers the save-file dialogs that the form opens while a test drives it, as a user would: the
''' next file name is typed into the dialog's file name box and Save is pressed.
''' </summary>
Public Class SaveAs
    Implements IDisposable

    Private ReadOnly _names As New Queue(Of String)
    Private ReadOnly _timer As New Timer With {.Interval = 50}

    Public Sub New(ParamArray fileNames As String())
        For Each n In fileNames
            _names.Enqueue(n)
        Next
        AddHandler _timer.Tick, AddressOf Tick
        _timer.Start()
    End Sub

    Private Shared Function All(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    Private Sub Tick(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Modal OrElse _names.Count = 0 Then Continue For
            Dim box = All(f).FirstOrDefault(Function(c) c.GetType() Is GetType(ComboBox) AndAlso DirectCast(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown)
            Dim save = All(f).OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Save")
            If box Is Nothing OrElse save Is Nothing Then Continue For
            box.Text = _names.Dequeue()
            save.PerformClick()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class
