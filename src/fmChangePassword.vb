''' <summary>
''' Lets the signed-in user replace their password: the Shown handler displays Uid, and Save runs
''' InputDataOK and then SavePassword, so the success message and closing happen only when both
''' return True. Validation trims all three boxes, requires non-empty entries with new ones of at
''' least four characters, and checks the current entry against Ups and the two new entries against
''' each other, stopping at the first failure with focus on that box. SavePassword writes the new
''' value to the TBL_EMP row whose EMP_ID equals Uid and, when the update returns 0, copies it into
''' Ups so later checks compare against it.
''' </summary>
Public Class fmChangePassword

    Private Sub fmChangePassword_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        lblCurrentID.Text = Uid

    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Dispose()

    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        If InputDataOK() = False Then Exit Sub

        If SavePassword() = True Then
            MessageBox.Show("비밀번호가 변경되었습니다." & vbCrLf & vbCrLf & _
                            "다음 로그인부터 적용됩니다.", "비밀번호 변경 성공", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ' Reuses the cancel handler so the form is disposed after success; on a False result
            ' the form stays open with the typed text.
            btnCancel_Click(sender, e)

        End If

    End Sub

    Private Function InputDataOK() As Boolean
        Dim ret As Boolean = False

        ' Trimmed text is written back into the boxes, so the length checks below count only the
        ' inner characters; for example '  ab ' becomes 'ab' and fails the four-character rule.
        txtCurrentPass.Text = Trim(txtCurrentPass.Text)
        txtChangePass1.Text = Trim(txtChangePass1.Text)
        txtChangePass2.Text = Trim(txtChangePass2.Text)

        If txtCurrentPass.Text = "" Then
            MessageBox.Show("비밀번호가 입력되지 않았습니다.")
            txtCurrentPass.Focus()
            Exit Function
        End If

        If txtChangePass1.Text = "" Then
            MessageBox.Show("비밀번호가 입력되지 않았습니다.")
            txtChangePass1.Focus()
            Exit Function
        End If

        If txtChangePass2.Text = "" Then
            MessageBox.Show("비밀번호가 입력되지 않았습니다.")
            txtChangePass2.Focus()
            Exit Function
        End If

        If txtChangePass1.TextLength < 4 Then
            MessageBox.Show("비밀번호는 최소 4자 이상입니다.")
            txtChangePass1.Focus()
            Exit Function
        End If

        If txtChangePass2.TextLength < 4 Then
            MessageBox.Show("비밀번호는 최소 4자 이상입니다.")
            txtChangePass2.Focus()
            Exit Function
        End If

        ' Checked only after the emptiness and length tests, so a too-short new password is
        ' reported before a wrong current one.
        If txtCurrentPass.Text <> Ups Then
            MessageBox.Show("현재 비밀번호가 틀렸습니다.")
            txtCurrentPass.Focus()
            Exit Function
        End If

        If txtChangePass1.Text <> txtChangePass2.Text Then
            MessageBox.Show("변경할 비밀번호가 서로 다릅니다.")
            txtChangePass1.Focus()
            Exit Function
        End If

        ret = True

        Return ret
    End Function

    Private Function SavePassword() As Boolean
        Dim ret As Boolean = False
        Dim vQuery As String = ""

        vQuery = ""
        vQuery += "UPDATE TBL_EMP                                                " & vbCrLf
        vQuery += "    SET                                                       " & vbCrLf
        ' Single quotes are doubled so the value stays inside the SQL string literal; O'k becomes
        ' O''k.
        vQuery += "         EMP_PS          ='" & Replace(txtChangePass1.Text, "'", "''") & "'       " & vbCrLf
        vQuery += "WHERE                                                         " & vbCrLf
        vQuery += "     EMP_ID              ='" & Replace(Uid, "'", "''") & "'                       " & vbCrLf

        Try
            ' Only 0 counts as success; -1, 3 and any other code leave ret False, and only 3 shows
            ' a message.
            Select Case RunQryUpdate(vQuery)
                Case -1

                Case 0
                    Ups = txtChangePass1.Text

                    ret = True
                Case 3
                    'The statement has been terminated.
                    'String or binary data would be truncated.
                    MessageBox.Show("입력한 자료의 길이가 지정된 자리수를 초과합니다.")
            End Select

        Catch ex As Exception
            MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            ' Leaves with the function's default value of False.
            Exit Function
        End Try

        Return ret
    End Function

    Private Sub txtCurrentPass_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtChangePass1.KeyPress, txtChangePass2.KeyPress, txtCurrentPass.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' Enter moves focus to the next tab stop instead of being typed, and wrapping sends
            ' focus from the last box back to the first.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)
        End If

    End Sub

End Class
