''' <summary>
''' Lets the user view and replace the database name kept in the DATABASENAME registry value. Load
''' shows the stored name, and Save writes the trimmed, upper-cased text back and closes. The form
''' disposes itself once closed.
''' </summary>
Public Class fmChangeDbName

    Private Sub fmChangeDbName_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        Me.txtChangeDbName.Focus()
    End Sub

    Private Sub fmChangeDbName_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub fmChangeDbName_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

        '레지스트리에서 DBNAME 가져오기
        Me.lblCurrentDbName.Text = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "DATABASENAME", "")
        ' Copied before the label is rewritten, so the text box holds the raw stored name and
        ' never the 기본 placeholder.
        Me.txtChangeDbName.Text = Me.lblCurrentDbName.Text
        Me.lblCurrentDbName.Text = IIf(Trim(Me.lblCurrentDbName.Text) = "", "기본", Trim(Me.lblCurrentDbName.Text))

        Me.txtChangeDbName.Focus()
        Me.txtChangeDbName.SelectAll()


    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' An empty box saves an empty name, which Load then shows as 기본.
    ''' </summary>
    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        'DBNAME 레지스트리에 저장
        Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "DATABASENAME", Trim(UCase(Me.txtChangeDbName.Text)))
        Me.Close()
    End Sub
End Class
