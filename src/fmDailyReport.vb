''' <summary>
''' A data-entry form for one daily report: a date, a title and a body, written as a new row in
''' TBL_DAYREPORT. btnSave_Click checks that the title and body are filled in, then calls
''' SaveDailyReport, which builds a single T-SQL batch and passes it to modDatabase.RunQryInsert.
''' After a successful save, the form either clears itself for another entry (chkContinueSave) or
''' disposes itself through btnExit_Click. Pressing Enter in the title box or the date picker moves
''' focus forward instead of being typed.
''' </summary>
Public Class fmDailyReport

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub fmDailyReport_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Trim makes a whitespace-only field count as empty. The title is checked before the body, and
    ''' each failed check focuses the offending control and stops before anything is written.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        If Trim(txtSlipTitle.Text) = "" Then
            MessageBox.Show("보고서 제목이 없습니다.", "제목을 입력하세요", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            txtSlipTitle.Focus()
            txtSlipTitle.SelectAll()
            Exit Sub
        End If

        If Trim(rTxt.Text) = "" Then
            MessageBox.Show("보고서 내용이 없습니다.", "내용을 입력하세요", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            rTxt.Focus()
            Exit Sub
        End If

        ' A failed save returns False, so neither branch runs and the typed text stays on the form
        ' for another attempt.
        If SaveDailyReport() Then
            If chkContinueSave.Checked Then
                txtSlipTitle.Text = ""
                rTxt.Text = ""
                txtSlipTitle.Focus()
            Else
                btnExit_Click(sender, e)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Returns True only when RunQryInsert returns 0 and nothing throws. Every other path shows a
    ''' message and returns False.
    ''' </summary>
    Private Function SaveDailyReport() As Boolean
        Dim functionReturnValue As Boolean = False

        Dim sSQL As String = ""

        sSQL = sSQL & "DECLARE @NEW_SLIP_DATE       DATE;                           " & vbCrLf
        sSQL = sSQL & "DECLARE @NEW_SLIP_ID         DECIMAL(18,0);                  " & vbCrLf
        sSQL = sSQL & "DECLARE @EMP_ID              NVARCHAR(15);                   " & vbCrLf
        sSQL = sSQL & "DECLARE @DAYREPORT_TITLE     NVARCHAR(50);                   " & vbCrLf
        sSQL = sSQL & "DECLARE @DAYREPORT_CONTENT   NVARCHAR(300);                  " & vbCrLf
        sSQL = sSQL & "DECLARE @SERVER_DATETIME     DATETIME;                       " & vbCrLf

        ' ToShortDateString follows the client's culture, so SQL Server must be able to parse that
        ' format into a DATE.
        sSQL = sSQL & "SET @NEW_SLIP_DATE      = '" & dtSlipDate.Value.ToShortDateString & "';    " & vbCrLf
        ' The ID is numbered separately for each date: if a date already has IDs 1, 2 and 3, the
        ' new row gets 4; a date with no rows gets 1, through ISNULL. UPDLOCK with HOLDLOCK keeps
        ' locks on the rows read until the enclosing transaction ends.
        sSQL = sSQL & "SET @NEW_SLIP_ID = (                                                      " & vbCrLf
        sSQL = sSQL & "           SELECT                                                         " & vbCrLf
        sSQL = sSQL & "               ISNULL( MAX(DAYREPORT_ID) + 1 , 1 )                        " & vbCrLf
        sSQL = sSQL & "           FROM                                                           " & vbCrLf
        sSQL = sSQL & "               TBL_DAYREPORT WITH (UPDLOCK, HOLDLOCK)                     " & vbCrLf
        sSQL = sSQL & "           WHERE                                                          " & vbCrLf
        sSQL = sSQL & "               DAYREPORT_DATE = @NEW_SLIP_DATE                            " & vbCrLf
        sSQL = sSQL & "       );                                                                 " & vbCrLf
        ' Doubling single quotes keeps a value such as O'Neil inside the string literal as
        ' O''Neil.
        sSQL = sSQL & "SET @EMP_ID             = '" & modGlobalVal.Uid.ToString.Replace("'", "''") & "';                         " & vbCrLf
        sSQL = sSQL & "SET @DAYREPORT_TITLE    = '" & Trim(txtSlipTitle.Text).ToString.Replace("'", "''") & "';     " & vbCrLf
        sSQL = sSQL & "SET @DAYREPORT_CONTENT  = '" & Trim(rTxt.Text).ToString.Replace("'", "''") & "';             " & vbCrLf
        ' GETDATE() stamps the row with the server's clock rather than the client's.
        sSQL = sSQL & "SET @SERVER_DATETIME    = GETDATE();                                      " & vbCrLf

        sSQL = sSQL & "INSERT INTO TBL_DAYREPORT                  " & vbCrLf
        sSQL = sSQL & "           (                               " & vbCrLf
        sSQL = sSQL & "            DAYREPORT_DATE                 " & vbCrLf
        sSQL = sSQL & "           ,DAYREPORT_ID                   " & vbCrLf
        sSQL = sSQL & "           ,EMP_ID                         " & vbCrLf
        sSQL = sSQL & "           ,DAYREPORT_TITLE                " & vbCrLf
        sSQL = sSQL & "           ,DAYREPORT_CONTENT              " & vbCrLf
        sSQL = sSQL & "           ,SERVER_DATETIME                " & vbCrLf
        sSQL = sSQL & "            )                              " & vbCrLf
        sSQL = sSQL & "     VALUES                                " & vbCrLf
        sSQL = sSQL & "           (                               " & vbCrLf
        sSQL = sSQL & "            @NEW_SLIP_DATE                 " & vbCrLf
        sSQL = sSQL & "           ,@NEW_SLIP_ID                   " & vbCrLf
        sSQL = sSQL & "           ,@EMP_ID                        " & vbCrLf
        sSQL = sSQL & "           ,@DAYREPORT_TITLE               " & vbCrLf
        sSQL = sSQL & "           ,@DAYREPORT_CONTENT             " & vbCrLf
        sSQL = sSQL & "           ,@SERVER_DATETIME               " & vbCrLf
        sSQL = sSQL & "            );                             " & vbCrLf

        ' Returns the ID that was just assigned as a one-column result set named _NEW_SLIP_ID.
        sSQL = sSQL & "SELECT @NEW_SLIP_ID AS _NEW_SLIP_ID;       " & vbCrLf

        Debug.Print(sSQL)

        Try

            ' Only a return value of 0 counts as success; any other value gets the same generic
            ' error message.
            Select Case modDatabase.RunQryInsert(sSQL)

                Case 0
                    functionReturnValue = True
                    Debug.Print(modGlobalVal.ReciveValue1)
                    MessageBox.Show("업무일지 저장 성공하였습니다.", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

                Case Else

                    MessageBox.Show("오류에 의해 처리가 중지되었습니다.")

            End Select

        Catch ex As Exception

            MessageBox.Show(ex.Message)
        End Try

        Return functionReturnValue
    End Function

    ''' <summary>
    ''' This one handler serves both the title box and the date picker. The body box is not wired to
    ''' it, so Enter still adds new lines there.
    ''' </summary>
    Private Sub txtSlipTitle_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSlipTitle.KeyPress, dtSlipDate.KeyPress

        If e.KeyChar = ChrW(Keys.Enter) Then
            ' Marking the key as handled stops the single-line box from acting on Enter itself, so
            ' the only effect is the focus move.
            e.Handled = True
            SelectNextControl(ActiveControl, True, True, True, True)
        End If

    End Sub

End Class
