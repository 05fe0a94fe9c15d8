''' <summary>
''' Login form that checks a user ID and password against the employee table and, on success, loads
''' that user's details and permission flags into shared globals. On load it decides whether to show
''' the update history dialog, sets up tooltips and shows the current database path, name and server
''' address. The login button calls LoginTry, which runs the query, checks the password and the
''' employee status, and writes registry values. The button handler then logs the result with
''' Add_Emp_His and closes the form after a success or after the third failed attempt.
''' Double-clicking the path or name labels opens a change dialog and reconnects only when the value
''' actually changed.
''' </summary>
Public Class fmLogin
    ''' <summary>
    ''' Counts calls to LoginTry on this form instance; it is never reset, not even when the
    ''' database is changed.
    ''' </summary>
    Dim LoginTryCnt As Integer = 0
    Private Sub fmLogin_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Runs before any login attempt, so UserPermission starts from its initial state before
        ' LoginTry can fill it.
        InitUserPermission()

        Try
            ' Dir returns an empty string when no file matches, so this block runs only when
            ' new.rtf exists. The dialog is shown when old.rtf is missing, when the
            ' NOAUTOVIEW_UPDATE_HISTORY value is "0" (also the default when it is absent), or when
            ' the two files differ in length.
            If Dir(Application.StartupPath & "\new.rtf", FileAttribute.Normal) <> "" Then
                If Dir(Application.StartupPath & "\old.rtf", FileAttribute.Normal) = "" Then
                    fmUpdateHistory.ShowDialog()
                Else
                    If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "NOAUTOVIEW_UPDATE_HISTORY", "0") = "0" Then
                        fmUpdateHistory.ShowDialog()
                    Else
                        Dim finfo1 As System.IO.FileInfo
                        Dim finfo2 As System.IO.FileInfo
                        ' If either GetFileInfo call fails, its variable stays Nothing, the Length
                        ' comparison below throws, and the silent catch skips the dialog.
                        Try
                            finfo1 = My.Computer.FileSystem.GetFileInfo(Application.StartupPath & "\new.rtf")
                        Catch ex As Exception

                        End Try
                        Try
                            finfo2 = My.Computer.FileSystem.GetFileInfo(Application.StartupPath & "\old.rtf")
                        Catch ex As Exception

                        End Try
                        Try
                            If finfo1.Length <> finfo2.Length Then
                                fmUpdateHistory.ShowDialog()
                            End If
                        Catch ex As Exception

                        End Try

                    End If
                End If
            End If
        Catch ex As Exception

        End Try

        ' Delays are in milliseconds: a tip stays for 5 seconds and appears after half a second.
        ' ShowAlways shows tips even when the form is not the active window.
        tip.AutoPopDelay = 5000
        tip.InitialDelay = 500
        tip.ReshowDelay = 500
        tip.ShowAlways = True
        tip.SetToolTip(lblDbPath1, "수정하려면 서버주소를" + vbCrLf + "더블클릭하세요")
        tip.SetToolTip(lblDbPath2, "수정하려면 서버주소를" + vbCrLf + "더블클릭하세요")
        tip.SetToolTip(stbar, "날짜/시간을 수정하려면 더블클릭하세요")

        ' Now is converted to text with the current culture's format; the tm timer keeps
        ' refreshing this label.
        tslbl.Text = Now
        ' LoginTryResult stays False unless btnLogin_Click gets a successful LoginTry before the
        ' form closes.
        LoginTryResult = False

        ' The login button stays disabled until a reconnect in one of the double-click handlers
        ' succeeds.
        If DbConnectStatus = False Then
            MessageBox.Show("현재 데이타베이스와 연결되어 있지 않습니다.", "DB연결오류", MessageBoxButtons.OK)
            btnLogin.Enabled = False
        End If
        lblDbPath2.Text = GetDbPathString()
        ' IIf evaluates both branches, so GetDbNameString is called twice. An empty name is shown
        ' as the fixed default label, and lblDbName_DoubleClick compares against this displayed
        ' text.
        lblDbName.Text = IIf(GetDbNameString() = "", "기본", GetDbNameString())


        Me.Text = GetProgramName() & GetProgramVersion()

        ' Falls back to "Localhost" when the DATABASEPATH registry value is missing.
        lbl서버주소.Text = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "DATABASEPATH", "Localhost")
    End Sub

    Private Sub fmLogin_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        ' Puts the input method in alphanumeric mode, so the ID and password are typed as plain
        ' Latin characters rather than composed script.
        txtID.ImeMode = Windows.Forms.ImeMode.Alpha
        txtPassword.ImeMode = Windows.Forms.ImeMode.Alpha

        ' Both sides are upper-cased, so "true", "True" and "TRUE" all count. A missing value
        ' defaults to "False", which leaves the ID box empty.
        If UCase(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "LAST_USERID_KEEP", "False")) = UCase("True") Then

            ' LAST_USERID is written by LoginTry after every successful login. Here the saved ID
            ' is preselected and focus moves to the password box.
            txtID.Text = Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "LAST_USERID", "")
            chkKeepLastUserID.Checked = True
            txtID.SelectAll()
            txtPassword.Focus()

        Else


            chkKeepLastUserID.Checked = False
            txtID.Text = ""


        End If
    End Sub

    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click

        Me.Dispose()

    End Sub
    ''' <summary>
    ''' LoginTry shows its own message for each failure reason, so this handler only logs the
    ''' result, counts toward the lockout and closes the form.
    ''' </summary>
    Private Sub btnLogin_Click(sender As System.Object, e As System.EventArgs) Handles btnLogin.Click

        If DbConnectStatus = True Then

            Try

                ' The trimmed ID is written back to the box, so both the query and the history log
                ' use the value without surrounding spaces.
                txtID.Text = Trim(txtID.Text)

                ' An empty ID returns before LoginTry, so it does not count toward the
                ' three-attempt limit.
                If txtID.Text = "" Then
                    MessageBox.Show("ID는 필수 입력항목입니다.", "입력오류", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    txtID.Focus()
                    Exit Sub
                End If

                If LoginTry(txtID.Text, txtPassword.Text) = True Then
                    DbConnectStatus = True
                    LoginTryResult = True
                    Try
                        ' History logging is wrapped in its own Try, so a logging failure cannot
                        ' undo or block a successful login.
                        Add_Emp_His(txtID.Text, "로그인", "TBL_EMP", "성공")
                    Catch ex As Exception

                    End Try
                    Me.Dispose()
                Else

                    Try
                        Add_Emp_His(txtID.Text, "로그인", "TBL_EMP", "실패")
                    Catch ex As Exception

                    End Try


                    ' LoginTryCnt is incremented inside LoginTry. Three failures in a row give
                    ' counts 1, 2, 3, so the third failed attempt shows this message and closes
                    ' the form with LoginTryResult still False.
                    If LoginTryCnt >= 3 Then
                        MessageBox.Show("로그인시도가 3회 틀렸읍니다. 프로그램을 종료합니다.", "로그인시도 초과", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        DbConnectStatus = False
                        Me.Dispose()
                    End If

                End If

            Catch ex As Exception

            End Try

        Else
            MessageBox.Show("현데 데이타베이스와 연결되어 있지 않습니다.", "DB연결오류", MessageBoxButtons.OK)
        End If

    End Sub
    ''' <summary>
    ''' Returns True only when exactly one row comes back, the trimmed stored password equals USRPS
    ''' and EMP_STATUS is 0. Every False path shows a message box and, in most cases, closes the
    ''' shared OleRdr.
    ''' </summary>
    Private Function LoginTry(ByVal USRID As String, ByVal USRPS As String) As Boolean


        Dim sql As String = ""


        sql = sql & "SELECT                                      " & vbCrLf
        sql = sql & "     A.EMP_ID                               " & vbCrLf
        sql = sql & "    ,A.EMP_PS                               " & vbCrLf
        sql = sql & "    ,A.EMP_NAME                             " & vbCrLf
        sql = sql & "    ,A.EMP_TEL                              " & vbCrLf
        sql = sql & "    ,A.EMP_TEL_EXTENSION                    " & vbCrLf
        sql = sql & "    ,A.EMP_STATUS                           " & vbCrLf
        sql = sql & "    ,P_ADMIN                                                                                " & vbCrLf
        sql = sql & "    ,P_SLIP_매출_VIEW, P_SLIP_매출_ADD, P_SLIP_매출_MOD, P_SLIP_매출_DEL                    " & vbCrLf
        sql = sql & "    ,P_SLIP_매입_VIEW, P_SLIP_매입_ADD, P_SLIP_매입_MOD, P_SLIP_매입_DEL                    " & vbCrLf
        sql = sql & "    ,P_SLIP_구매발주_VIEW, P_SLIP_구매발주_ADD, P_SLIP_구매발주_MOD, P_SLIP_구매발주_DEL    " & vbCrLf
        sql = sql & "    ,P_SLIP_생산의뢰_VIEW, P_SLIP_생산의뢰_ADD, P_SLIP_생산의뢰_MOD, P_SLIP_생산의뢰_DEL    " & vbCrLf
        sql = sql & "    ,P_SLIP_생산완료_VIEW, P_SLIP_생산완료_ADD, P_SLIP_생산완료_MOD, P_SLIP_생산완료_DEL    " & vbCrLf
        sql = sql & "    ,P_SLIP_반품_VIEW, P_SLIP_반품_ADD, P_SLIP_반품_MOD, P_SLIP_반품_DEL                    " & vbCrLf
        sql = sql & "    ,P_SLIP_출고_VIEW, P_SLIP_출고_ADD, P_SLIP_출고_MOD, P_SLIP_출고_DEL                    " & vbCrLf
        sql = sql & "    ,P_SLIP_입금_VIEW, P_SLIP_입금_ADD, P_SLIP_입금_MOD, P_SLIP_입금_DEL                    " & vbCrLf
        sql = sql & "    ,P_SLIP_출금_VIEW, P_SLIP_출금_ADD, P_SLIP_출금_MOD, P_SLIP_출금_DEL                    " & vbCrLf
        sql = sql & "    ,P_BASE_INFO_VIEW, P_BASE_INFO_ADD, P_BASE_MECH_INFO_ADD, P_BASE_NORRAVIA_INFO_ADD, P_REPORTVIEW, P_REPORTPRINT, P_EXPORT, P_IMPORT     " & vbCrLf
        sql = sql & "FROM                                        " & vbCrLf
        ' The LEFT JOIN returns the employee row even when TBL_EMP_PERMISSION has no matching row;
        ' the permission columns are then empty.
        sql = sql & "    TBL_EMP A LEFT JOIN                     " & vbCrLf
        sql = sql & "    TBL_EMP_PERMISSION AS PER               " & vbCrLf
        sql = sql & "    ON A.EMP_ID = PER.EMP_ID                " & vbCrLf
        sql = sql & "where                                       " & vbCrLf
        ' Single quotes in the ID are doubled so the value stays inside the SQL literal: O'Neil
        ' becomes 'O''Neil'.
        sql = sql & "    A.EMP_ID = '" & USRID.Replace("'", "''") & "'              " & vbCrLf

        ' Debug.Print is compiled only into debug builds, so the query text is printed only there.
        Debug.Print(sql)

        Try
            ' The counter rises before the query runs, so unknown IDs, wrong passwords, bad
            ' statuses and query failures all count as attempts.
            LoginTryCnt += 1
            ' A return of 0 means the ID was not found and 1 means a row was read. -1 and any
            ' other value are reported as a search failure.
            Select Case RunQrySelect(sql, OleRdr)

                Case Is = 0
                    txtID.Focus()
                    OleRdr.Close()
                    OleRdr = Nothing
                    MessageBox.Show("등록되지 않은 사용자입니다.", "로그인 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    LoginTry = False
                    Exit Function
                Case Is = 1
                    Dim sha256 As New System.Security.Cryptography.SHA256Managed()

                    OleRdr.Read()
                    ' Only the stored value is trimmed, so padding from the column is ignored, but
                    ' spaces typed in the password box still cause a mismatch. The comparison is
                    ' case-sensitive.
                    If Trim(OleRdr("EMP_PS")) <> USRPS Then
                        txtPassword.Focus()
                        OleRdr.Close()
                        OleRdr = Nothing
                        MessageBox.Show("Password 가 틀렸습니다.", "로그인 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        LoginTry = False
                        Exit Function
                    Else
                        ' 0 lets the user in. 1 and 2 are rejected with the on-leave and resigned
                        ' messages, and any other value is reported as a badly stored status.
                        Select Case OleRdr("EMP_STATUS")
                            Case Is = 0
                                ' All fields are copied into the globals before the reader is
                                ' closed, because they cannot be read after Close.
                                Uid = OleRdr("EMP_ID")
                                Ups = OleRdr("EMP_PS")
                                Unm = OleRdr("EMP_NAME")
                                UTel = OleRdr("EMP_TEL")
                                UTelExt = OleRdr("EMP_TEL_EXTENSION")

                                UserPermission.P_ADMIN = OleRdr("P_ADMIN")

                                UserPermission.P_SLIP_매출_VIEW = OleRdr("P_SLIP_매출_VIEW")
                                UserPermission.P_SLIP_매출_ADD = OleRdr("P_SLIP_매출_ADD")
                                UserPermission.P_SLIP_매출_MOD = OleRdr("P_SLIP_매출_MOD")
                                UserPermission.P_SLIP_매출_DEL = OleRdr("P_SLIP_매출_DEL")

                                UserPermission.P_SLIP_매입_VIEW = OleRdr("P_SLIP_매입_VIEW")
                                UserPermission.P_SLIP_매입_ADD = OleRdr("P_SLIP_매입_ADD")
                                UserPermission.P_SLIP_매입_MOD = OleRdr("P_SLIP_매입_MOD")
                                UserPermission.P_SLIP_매입_DEL = OleRdr("P_SLIP_매입_DEL")

                                UserPermission.P_SLIP_구매발주_VIEW = OleRdr("P_SLIP_구매발주_VIEW")
                                UserPermission.P_SLIP_구매발주_ADD = OleRdr("P_SLIP_구매발주_ADD")
                                UserPermission.P_SLIP_구매발주_MOD = OleRdr("P_SLIP_구매발주_MOD")
                                UserPermission.P_SLIP_구매발주_DEL = OleRdr("P_SLIP_구매발주_DEL")

                                UserPermission.P_SLIP_생산의뢰_VIEW = OleRdr("P_SLIP_생산의뢰_VIEW")
                                UserPermission.P_SLIP_생산의뢰_ADD = OleRdr("P_SLIP_생산의뢰_ADD")
                                UserPermission.P_SLIP_생산의뢰_MOD = OleRdr("P_SLIP_생산의뢰_MOD")
                                UserPermission.P_SLIP_생산의뢰_DEL = OleRdr("P_SLIP_생산의뢰_DEL")

                                UserPermission.P_SLIP_생산완료_VIEW = OleRdr("P_SLIP_생산완료_VIEW")
                                UserPermission.P_SLIP_생산완료_ADD = OleRdr("P_SLIP_생산완료_ADD")
                                UserPermission.P_SLIP_생산완료_MOD = OleRdr("P_SLIP_생산완료_MOD")
                                UserPermission.P_SLIP_생산완료_DEL = OleRdr("P_SLIP_생산완료_DEL")

                                UserPermission.P_SLIP_반품_VIEW = OleRdr("P_SLIP_반품_VIEW")
                                UserPermission.P_SLIP_반품_ADD = OleRdr("P_SLIP_반품_ADD")
                                UserPermission.P_SLIP_반품_MOD = OleRdr("P_SLIP_반품_MOD")
                                UserPermission.P_SLIP_반품_DEL = OleRdr("P_SLIP_반품_DEL")

                                UserPermission.P_SLIP_출고_VIEW = OleRdr("P_SLIP_출고_VIEW")
                                UserPermission.P_SLIP_출고_ADD = OleRdr("P_SLIP_출고_ADD")
                                UserPermission.P_SLIP_출고_MOD = OleRdr("P_SLIP_출고_MOD")
                                UserPermission.P_SLIP_출고_DEL = OleRdr("P_SLIP_출고_DEL")

                                UserPermission.P_SLIP_입금_VIEW = OleRdr("P_SLIP_입금_VIEW")
                                UserPermission.P_SLIP_입금_ADD = OleRdr("P_SLIP_입금_ADD")
                                UserPermission.P_SLIP_입금_MOD = OleRdr("P_SLIP_입금_MOD")
                                UserPermission.P_SLIP_입금_DEL = OleRdr("P_SLIP_입금_DEL")

                                UserPermission.P_SLIP_출금_VIEW = OleRdr("P_SLIP_출금_VIEW")
                                UserPermission.P_SLIP_출금_ADD = OleRdr("P_SLIP_출금_ADD")
                                UserPermission.P_SLIP_출금_MOD = OleRdr("P_SLIP_출금_MOD")
                                UserPermission.P_SLIP_출금_DEL = OleRdr("P_SLIP_출금_DEL")

                                UserPermission.P_BASE_INFO_VIEW = OleRdr("P_BASE_INFO_VIEW")
                                UserPermission.P_BASE_INFO_ADD = OleRdr("P_BASE_INFO_ADD")

                                UserPermission.P_BASE_MECH_INFO_ADD = OleRdr("P_BASE_MECH_INFO_ADD")
                                UserPermission.P_BASE_NORRAVIA_INFO_ADD = OleRdr("P_BASE_NORRAVIA_INFO_ADD")

                                UserPermission.P_REPORTVIEW = OleRdr("P_REPORTVIEW")
                                UserPermission.P_REPORTPRINT = OleRdr("P_REPORTPRINT")
                                UserPermission.P_IMPORT = OleRdr("P_IMPORT")
                                UserPermission.P_EXPORT = OleRdr("P_EXPORT")


                                ULoginDateTime = Date.Now

                                OleRdr.Close()
                                OleRdr = Nothing

                                ' The last ID is always saved on success. The keep flag follows
                                ' the checkbox, which decides in fmLogin_Shown whether the saved
                                ' ID is shown again.
                                Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "LAST_USERID", Uid.ToString)

                                If chkKeepLastUserID.Checked = True Then
                                    Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "LAST_USERID_KEEP", "True")
                                Else
                                    Reg_Set_Value("SOFTWARE", REGKEY_APPNAME, "LAST_USERID_KEEP", "False")
                                End If

                                LoginTry = True
                                Exit Function

                            Case Is = 1
                                OleRdr.Close()
                                OleRdr = Nothing
                                MessageBox.Show("현재 휴직중인 사용자의 ID입니다.", "로그인 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                LoginTry = False
                                Exit Function
                            Case Is = 2
                                OleRdr.Close()
                                OleRdr = Nothing
                                MessageBox.Show("현재 퇴사한 사용자의 ID입니다.", "로그인 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                LoginTry = False
                                Exit Function
                            Case Else
                                OleRdr.Close()
                                OleRdr = Nothing
                                MessageBox.Show("사용자의 상태값이 잘못 저장되어 있습니다", "로그인 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                LoginTry = False
                                Exit Function
                        End Select
                    End If

                Case Is = -1
                    MessageBox.Show("검색이 실패하였습니다.", "로그인 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    LoginTry = False
                    Exit Function
                Case Else
                    MessageBox.Show("검색이 실패하였습니다.", "로그인 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    LoginTry = False
                    Exit Function
            End Select


        Catch ex As Exception
            ' Shows the generic failure message followed by the exception text. The reader is
            ' closed only if an earlier path has not already cleared it.
            MessageBox.Show("검색이 실패하였습니다.", "로그인 실패", MessageBoxButtons.OK, MessageBoxIcon.Error)
            MessageBox.Show(ex.Message)
            If OleRdr IsNot Nothing Then
                OleRdr.Close()
                OleRdr = Nothing
            End If
            LoginTry = False
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Shared by both path labels and the server address label. The new path is compared to the old
    ''' label text, so cancelling the dialog or saving the same path skips the reconnect.
    ''' </summary>
    Private Sub lblDbPath2_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblDbPath2.DoubleClick, lblDbPath1.DoubleClick, lbl서버주소.DoubleClick
        Dim OldPath As String = lblDbPath2.Text
        fmChangeDbPath.ShowDialog()
        lblDbPath2.Text = GetDbPathString()

        If OldPath = lblDbPath2.Text Then
            Exit Sub
        End If

        ' Both flags are cleared before reconnecting, so a failed reconnect leaves login disabled
        ' and no earlier login counted as successful.
        LoginTryResult = False
        DbConnectStatus = False

        If funcDataBaseConnect() = True Then
            DbConnectStatus = True
            btnLogin.Enabled = True

        Else
            DbConnectStatus = False
            btnLogin.Enabled = False

        End If


    End Sub

    Private Sub tm_Tick(sender As System.Object, e As System.EventArgs) Handles tm.Tick
        tslbl.Text = Now
    End Sub

    Private Sub tslbl_DoubleClick(sender As Object, e As System.EventArgs) Handles tslbl.DoubleClick
        ' Opens the Windows date and time control panel applet from the system folder.
        System.Diagnostics.Process.Start(Environment.GetFolderPath(Environment.SpecialFolder.System) & "\timedate.cpl")
    End Sub

    Private Sub txtID_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtID.KeyPress
        ' Enter moves focus to the next control in tab order, wrapping and including nested
        ' controls. Marking the key handled stops the textbox from processing the Enter character
        ' further.
        If e.KeyChar <> ControlChars.Cr Then Return
        SelectNextControl(ActiveControl, True, True, True, True)
        e.Handled = True
    End Sub
    Private Sub txtPassword_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtPassword.KeyPress
        If e.KeyChar <> ControlChars.Cr Then Return
        SelectNextControl(ActiveControl, True, True, True, True)
        e.Handled = True
    End Sub
    ''' <summary>
    ''' Both text boxes share the focus-colour helpers, so they highlight the same way.
    ''' </summary>
    Private Sub txtID_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtID.GotFocus, txtPassword.GotFocus
        txtBoxGotFocusColor(sender, e)
    End Sub

    Private Sub txtID_LostFocus(sender As System.Object, e As System.EventArgs) Handles txtID.LostFocus, txtPassword.LostFocus
        txtBoxLostFocusColor(sender, e)
    End Sub
    Private Sub PictureBox1_DoubleClick(sender As System.Object, e As System.EventArgs) Handles PictureBox1.DoubleClick
    End Sub
    ''' <summary>
    ''' A missing LOGO_FILE_PATH reads as "None", which means no logo. Any load error is swallowed
    ''' and the picture box is left unchanged.
    ''' </summary>
    Private Sub LoadLogoImage()
        Try
            If Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "LOGO_FILE_PATH", "None").Equals("None") = False Then
                PictureBox1.Load(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "LOGO_FILE_PATH", "None"))
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Works like lblDbPath2_DoubleClick but for the database name. The comparison uses the
    ''' displayed text, so an empty name and the default label count as the same value.
    ''' </summary>
    Private Sub lblDbName_DoubleClick(sender As System.Object, e As System.EventArgs) Handles lblDbName.DoubleClick
        Dim OldPath As String = lblDbName.Text

        fmChangeDbName.ShowDialog()

        lblDbName.Text = IIf(GetDbNameString() = "", "기본", GetDbNameString())

        If OldPath = lblDbName.Text Then
            Exit Sub
        End If

        LoginTryResult = False
        DbConnectStatus = False

        ' The login button is re-enabled only when funcDataBaseConnect reports success.
        If funcDataBaseConnect() = True Then
            DbConnectStatus = True
            btnLogin.Enabled = True

        Else
            DbConnectStatus = False
            btnLogin.Enabled = False
        End If




    End Sub
End Class
