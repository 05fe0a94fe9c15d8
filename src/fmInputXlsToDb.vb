''' <summary>
''' A menu form that opens the two Excel input forms modally through their default instances;
''' exiting or closing disposes it.
''' </summary>
Public Class fmInputXlsToDb

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub fmInputXlsToDb_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub btnInputXlsGds_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInputXlsGds.Click
        ' Since that form disposes itself on close, the default instance is recreated here, so
        ' each click shows a fresh form.
        fmInputXlsGds.ShowDialog()
    End Sub

    Private Sub btnInputXlsClient_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInputXlsClient.Click
        fmInputXlsClient.ShowDialog()
    End Sub
End Class
