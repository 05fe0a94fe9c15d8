''' <summary>
''' Makes a full backup of the connected database into DBBACKUP.DAT in a DBBACKUP folder under the
''' application path and reports the outcome in message boxes. It uses the shared command,
''' connection and reader objects, and the second button only closes the form.
''' </summary>
Public Class fmDBDeviceConfig

    Private Sub btnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFullBackup.Click

        Dim sSql As String = ""
        ' WITH INIT overwrites any backup sets already in DBBACKUP.DAT, so each run replaces the
        ' previous backup.
        sSql = "backup database " & SqlConnectString.InitialCatalog & " TO DISK='" & REGKEY_APPPATH & "\DBBACKUP\" & "DBBACKUP.DAT' with init"
        Debug.Print(sSql)
        Try

            OleCmd.CommandText = sSql
            OleCmd.Connection = OleCon
            Try
                Try
                    ' A reader still open on the shared connection is closed first, and any error
                    ' from that close is ignored.
                    OleRdr.Close()
                Catch ex As Exception
                End Try
                OleRdr = OleCmd.ExecuteReader()
                OleRdr.Close()
                MessageBox.Show("전체 백업이 성공하였습니다.", "전체 백업 성공", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Catch ex As Exception
                MessageBox.Show("전체 백업이 실패하였습니다.", "전체 백업 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                MessageBox.Show(ex.Message)
            End Try

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub

    Private Sub btnDropBackupDevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDropBackupDevice.Click
        Me.Dispose()
    End Sub
End Class
