' Edits the single company registration record. On load, DisplayComInfo fills the text boxes from
' the shared CM fields. Saving requires admin permission, checks the name and business number, and
' rewrites the number as 3-2-5 digits. SaveComInfo then replaces the table's contents with one
' row. After a successful save, the shared fields are reloaded and shown, and the form closes.
Imports System.Drawing.Printing
Imports C1.C1Excel
Imports C1.Win.C1FlexGrid
Imports System.EventArgs
Imports C1.C1Pdf
Public Class fmRegistrationProgram
    ''' <summary>
    ''' Disposing the form closes it; the save handler also calls this after a successful save.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' The permission check comes before any trimming or validation, so a user without admin
        ' rights changes nothing on the form.
        If UserPermission.P_ADMIN = False Then
            MessageBox.Show("관리자 권한이 필요합니다.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The trimmed text is written back to the boxes, so the checks below and the stored values
        ' see the same text.
        txtComName.Text = Trim(txtComName.Text)
        txtComNum1.Text = Trim(txtComNum1.Text)

        If txtComName.Text = "" Then
            MessageBox.Show("상호를 입력하세요.", "입력값 오류")
            txtComName.Focus()
            Exit Sub
        ElseIf Trim(txtComNum1.Text) = "" Then
            MessageBox.Show("사업자 번호를 입력하세요.", "입력값 오류")
            txtComNum1.Focus()
            Exit Sub
        ElseIf ChkCompanyNumber(Replace(txtComNum1.Text.ToString, "-", "").ToString) = False Then
            MessageBox.Show("잘못된 사업자번호입니다.", "입력값 오류")
            Exit Sub
        End If
        ' Existing hyphens are stripped first, so re-saving an already formatted number does not
        ' double them.
        txtComNum1.Text = Replace(txtComNum1.Text.ToString, "-", "")
        ' Example: "1234567890" becomes "123" + "-" + "45" + "-" + "67890" = "123-45-67890". Mid
        ' with start 6 and length 5 takes the last five digits.
        txtComNum1.Text = Mid(txtComNum1.Text, 1, 3) + "-" + Mid(txtComNum1.Text, 4, 2) + "-" + Mid(txtComNum1.Text, 6, 5) ' 123-45-67890

        '사업자번호 완성......

        If SaveComInfo() = True Then
            ' LoadCompanyInfo must run before DisplayComInfo, because DisplayComInfo reads the
            ' shared CM fields rather than the boxes just saved.
            LoadCompanyInfo()

            DisplayComInfo()
            MessageBox.Show("사용 업체 등록 정보가 저장되었습니다.", "저장 성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Call btnExit_Click(sender, e)
        End If

    End Sub

    Private Function SaveComInfo() As Boolean

        ' The result starts False, so the -1 branch and the Catch path both report failure to
        ' btnSave_Click.
        SaveComInfo = False
        Dim strQry As String = ""

        strQry = ""
        ' DELETE and INSERT are sent as one batch, so the table holds exactly one company row
        ' after a successful save.
        strQry = strQry + "DELETE  FROM TBL_COMPANY_INFO;                                      " & vbCrLf
        strQry = strQry + "INSERT INTO TBL_COMPANY_INFO                                            " & vbCrLf
        strQry = strQry + "    (                                                                   " & vbCrLf
        strQry = strQry + "      CMNAME                                                            " & vbCrLf
        strQry = strQry + "     ,CMNUM                                                             " & vbCrLf
        strQry = strQry + "     ,CMOWNER                                                           " & vbCrLf
        strQry = strQry + "     ,CMADDR                                                            " & vbCrLf
        strQry = strQry + "     ,CMCONDITIONS                                                      " & vbCrLf
        strQry = strQry + "     ,CMTYPE                                                            " & vbCrLf
        strQry = strQry + "     ,CMTEL                                                              " & vbCrLf
        strQry = strQry + "     ,CMFAX                                                            " & vbCrLf
        strQry = strQry + "     ,CMEMAIL                                                            " & vbCrLf
        strQry = strQry + "     ,CMBANK                                                            " & vbCrLf
        strQry = strQry + "     ,CMREGKEY                                                          " & vbCrLf
        strQry = strQry + "     ,CMREGSTATUS                                                       " & vbCrLf
        strQry = strQry + "     ,CMREGDATE                                                         " & vbCrLf
        strQry = strQry + "    )                                                                   " & vbCrLf
        strQry = strQry + "    VALUES                                                              " & vbCrLf
        strQry = strQry + "    (                                                                   " & vbCrLf
        ' Each single quote in user text is doubled, so a name like O'Neil stays inside its SQL
        ' string literal.
        strQry = strQry + "        '" & Replace(Trim(txtComName.Text), "'", "''") & "'             " & vbCrLf
        strQry = strQry + "       ,'" & Replace(Trim(txtComNum1.Text), "'", "''") & "'             " & vbCrLf
        strQry = strQry + "       ,'" & Replace(Trim(txtComOwner.Text), "'", "''") & "'            " & vbCrLf
        strQry = strQry + "       ,'" & Replace(Trim(txtComAddr.Text), "'", "''") & "'             " & vbCrLf
        strQry = strQry + "       ,'" & Replace(Trim(txtComConditions.Text), "'", "''") & "'       " & vbCrLf
        strQry = strQry + "       ,'" & Replace(Trim(txtComType.Text), "'", "''") & "'             " & vbCrLf
        strQry = strQry + "       ,'" & Replace(Trim(txtComTel.Text), "'", "''") & "'             " & vbCrLf
        strQry = strQry + "       ,'" & Replace(Trim(txtComFax.Text), "'", "''") & "'             " & vbCrLf
        strQry = strQry + "       ,'" & Replace(Trim(txtComEmail.Text), "'", "''") & "'             " & vbCrLf
        strQry = strQry + "       ,'" & Replace(Trim(txtComBank.Text), "'", "''") & "'             " & vbCrLf
        ' CMREGKEY, CMREGSTATUS and CMREGDATE are written blank. Because the DELETE removes the
        ' old row, their previous values do not carry over.
        strQry = strQry + "       ,''                                                              " & vbCrLf
        strQry = strQry + "       ,''                                                              " & vbCrLf
        strQry = strQry + "       ,''                                                              " & vbCrLf
        strQry = strQry + "    );                                                                  " & vbCrLf

        Debug.Print(strQry)

        Dim intResult As Integer
        Try
            intResult = RunQryInsert(strQry)
            ' A result of -1 ends silently with False, 0 counts as success, and any other value
            ' shows an error message.
            If intResult = -1 Then
            ElseIf intResult = 0 Then
                SaveComInfo = True
            Else
                MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Function

    Private Sub fmRegistrationProgram_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        '라인입력
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            ' The arguments mean: move forward, tab stops only, include nested controls, and wrap
            ' from the last control to the first.
            Me.SelectNextControl(Me.ActiveControl, True, True, True, True)       '탭
        End If
    End Sub

    Private Sub fmRegistrationProgram_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        DisplayComInfo()
    End Sub

    ''' <summary>
    ''' Copies the shared CM fields into the text boxes. It is used both at form load and after a
    ''' save.
    ''' </summary>
    Private Sub DisplayComInfo()
        txtComName.Text = CMNAME
        txtComNum1.Text = CMNUM
        txtComOwner.Text = CMOWNER
        txtComAddr.Text = CMADDR
        txtComConditions.Text = CMCONDITIONS
        txtComType.Text = CMTYPE
        txtComTel.Text = CMTEL
        txtComFax.Text = CMFAX
        txtComEmail.Text = CMEMAIL
        txtComBank.Text = CMBANK
    End Sub
End Class
