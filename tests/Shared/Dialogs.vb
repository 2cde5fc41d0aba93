''' <summary>
''' Answers the modal dialogs (MessageBox, a form shown with ShowDialog) that a part opens while a
''' test drives it, as a user would: each dialog that opens is closed with the next answer, and
''' its text is kept for the test to check.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Private ReadOnly _answers As New Queue(Of DialogResult)
    Private ReadOnly _timer As New Timer With {.Interval = 50}
    Private ReadOnly _known As New HashSet(Of Form)

    ''' <summary>The title and text of each dialog answered, in order.</summary>
    Public ReadOnly Seen As New List(Of String)

    ''' <summary>Answers: what each next dialog returns; when they run out, dialogs get the last one (or OK).</summary>
    Public Sub New(ParamArray answers As DialogResult())
        For Each a In answers
            _answers.Enqueue(a)
        Next
        For Each f As Form In Application.OpenForms
            _known.Add(f)
        Next
        AddHandler _timer.Tick, AddressOf Tick
        _timer.Start()
    End Sub

    Private _last As DialogResult = DialogResult.OK

    Private Sub Tick(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If _known.Contains(f) OrElse Not f.Modal Then Continue For
            _known.Add(f)
            Seen.Add(f.Text & ": " & TextOf(f))
            If _answers.Count > 0 Then _last = _answers.Dequeue()
            f.DialogResult = _last
            f.Close()
        Next
    End Sub

    Private Shared Function TextOf(c As Control) As String
        Dim parts As New List(Of String)
        For Each child As Control In c.Controls
            If child.Text <> "" Then parts.Add(child.Text)
            Dim inner = TextOf(child)
            If inner <> "" Then parts.Add(inner)
        Next
        Return String.Join(" ", parts)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class
