''' <summary>
''' Shows the update history from new.rtf in the startup folder and keeps old.rtf as a copy of it. A
''' registry flag under REGKEY_APPNAME is read into the checkbox on load and written on each click.
''' Load restores the checkbox first, then LoadHistoryFile syncs the copy and fills the rich text
''' box.
''' </summary>
Public Class fmUpdateHistory
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub fmUpdateHistory_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnExit_Click(sender, e)
        End If
    End Sub

    Private Sub fmUpdateHistory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        chkNoAutoView.Checked = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "NOAUTOVIEW_UPDATE_HISTORY", "0")
        LoadHistoryFile()
    End Sub

    Private Sub LoadHistoryFile()
        Dim FILE_NEW As System.IO.FileInfo
        Dim FILE_OLD As System.IO.FileInfo

        Try
            FILE_NEW = My.Computer.FileSystem.GetFileInfo(Application.StartupPath & "\new.rtf")
        Catch ex As Exception

        End Try

        Try
            FILE_OLD = My.Computer.FileSystem.GetFileInfo(Application.StartupPath & "\old.rtf")
        Catch ex As Exception

        End Try

        Try
            ' Length throws if either file is missing, and the catch then skips the delete; e.g.
            ' new at 2048 bytes and old at 1024 deletes old.rtf so the copy below can replace it.
            If FILE_NEW.Length <> FILE_OLD.Length Then
                Try
                    My.Computer.FileSystem.DeleteFile(Application.StartupPath & "\old.rtf")
                Catch ex As Exception

                End Try
            End If
        Catch ex As Exception

        End Try

        Try
            ' With no overwrite argument this fails when old.rtf still exists, as when the lengths
            ' were equal, and that error is ignored.
            My.Computer.FileSystem.CopyFile(Application.StartupPath & "\new.rtf", Application.StartupPath & "\old.rtf")
        Catch ex As Exception

        End Try

        Try
            Me.rtxtBox.LoadFile(Application.StartupPath & "\new.rtf")
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            ' Disposal is queued through BeginInvoke so it runs after Load returns instead of
            ' during it.
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Dispose))
        End Try
    End Sub

    Private Sub chkNoAutoView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNoAutoView.Click
        If chkNoAutoView.Checked = True Then
            Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "NOAUTOVIEW_UPDATE_HISTORY", "1")
        Else
            Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "NOAUTOVIEW_UPDATE_HISTORY", "0")
        End If
    End Sub
End Class
