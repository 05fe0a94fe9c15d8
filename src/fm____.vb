''' <summary>
''' Disposes itself when its cancel button is clicked and has no other code.
''' </summary>
Public Class fm코드관리

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub


End Class
