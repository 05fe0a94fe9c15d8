' A form that refuses to close when the user closes it or its MDI parent closes, and is removed
' only by disposing it from its exit menu item.
Imports System.Windows.Forms
Imports C1.Win.C1FlexGrid
Imports C1.C1Excel

Public Class fmMessenger

    
    Private Sub fmMessenger_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Close requests for any other reason, such as application exit or a Windows shutdown, are
        ' let through.
        If e.CloseReason = CloseReason.MdiFormClosing Or e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

    
    Private Sub 종료ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 종료ToolStripMenuItem.Click
        ' This is the form's exit path, since a user close request is cancelled above.
        MyBase.Dispose()
    End Sub
End Class
