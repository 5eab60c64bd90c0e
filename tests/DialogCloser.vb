''' <summary>
''' Closes the message boxes and dialogs that the program shows while a test runs (under Xvfb no one
''' clicks them) with the answer given (Cancel unless told), and keeps their texts for the test to check.
''' </summary>
Public NotInheritable Class DialogCloser
    Implements IDisposable

    Private ReadOnly _timer As New Timer With {.Interval = 50}
    Private ReadOnly _keep As Form()
    Private ReadOnly _answer As DialogResult
    Public ReadOnly Texts As New List(Of String)

    Public Sub New(Optional ByVal answer As DialogResult = DialogResult.Cancel)
        _answer = answer
        _keep = Application.OpenForms.Cast(Of Form)().ToArray()
        AddHandler _timer.Tick, AddressOf CloseDialogs
        _timer.Start()
    End Sub

    Private Sub CloseDialogs(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If f.Modal AndAlso Not _keep.Contains(f) Then
                Texts.Add(f.Text & ": " & String.Join(" ", f.Controls.Cast(Of Control)().Select(Function(c) c.Text)))
                f.DialogResult = _answer
                f.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
    End Sub
End Class
