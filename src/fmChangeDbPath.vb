''' <summary>
''' Shows the database host and port stored under the application's registry key, lets the user edit
''' them or pick a preset, and writes both back on save unless the host is blank.
''' </summary>
Public Class fmChangeDbPath
    Private Sub fmChangeDbPath_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        txtChangeDbPath.Focus()
    End Sub

    Private Sub fmChangeDbPath_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' A disposed form cannot be shown again, so each showing needs a new instance.
        Me.Dispose()
    End Sub

    Private Sub fmChangeDbPath_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' With no stored path, "None" also fills the text box, so saving unchanged stores "None"
        ' as the path.
        lblCurrentDbPath.Text = Reg_Get_Value("SOFTWARE", modGlobalVal.REGKEY_APPNAME, "DATABASEPATH", "None")
        txtChangeDbPath.Text = lblCurrentDbPath.Text

        txtChangeDbPort.Text = Reg_Get_Value("SOFTWARE", modGlobalVal.REGKEY_APPNAME, "DATABASEPORT", "")

        txtChangeDbPath.Focus()
        txtChangeDbPath.SelectAll()

    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' Only the host is required; a blank port is still saved.
        If Trim(txtChangeDbPath.Text) = "" Then
            MessageBox.Show("경로를 입력하세요.", "필수입력오류", MessageBoxButtons.OK)
        Else
            Reg_Set_Value("SOFTWARE", modGlobalVal.REGKEY_APPNAME, "DATABASEPATH", Trim(txtChangeDbPath.Text))
            Reg_Set_Value("SOFTWARE", modGlobalVal.REGKEY_APPNAME, "DATABASEPORT", Trim(txtChangeDbPort.Text))

            Me.Close()

        End If
    End Sub

    Private Sub lblTestServer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTestServer.Click
        txtChangeDbPath.Text = "localhost"
        ' The local preset clears the port, so it is saved with an empty port.
        txtChangeDbPort.Text = ""
        btnSave.Focus()
    End Sub

    Private Sub lblAlps21Server_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblAlps21Server.Click
        ' This preset leaves the port box unchanged, keeping any port already typed.
        txtChangeDbPath.Text = "erp-server.example"
        btnSave.Focus()
    End Sub


End Class
