''' <summary>
''' Handles clicks on btnSave with an empty handler, so clicking it has no effect.
''' </summary>
Public Class fmInfoClientMech

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

    End Sub
End Class
