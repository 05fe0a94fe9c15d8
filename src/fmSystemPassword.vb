''' <summary>
''' Gates fmDatabaseInit behind a fixed password; whichever button is pressed, this form is
''' disposed, and only a match opens fmDatabaseInit.
''' </summary>
Public Class fmSystemPassword

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Dispose()
    End Sub

    Private Sub fmSystemPassword_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Trim and UCase are applied, so surrounding spaces and letter case in the typed text are
        ' ignored; a mismatch just closes the form with no message.
        If UCase(Trim(TextBox1.Text)) = UCase("<SYSTEM_PASSWORD>") Then
            Call Button2_Click(sender, e)
            fmDatabaseInit.ShowDialog()
        Else
            Call Button2_Click(sender, e)
        End If
    End Sub

    Private Sub fmSystemPassword_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Top = 0
        Me.Left = 0
    End Sub
End Class
