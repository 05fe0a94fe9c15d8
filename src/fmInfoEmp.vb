''' <summary>
''' Maintains employee records through a C1FlexGrid list and an edit panel of text boxes and three
''' status radio buttons. Load points the table adapter at the shared connection string; Shown then
''' fills the grid and copies the selected row into the panel. The radio buttons write a status code
''' of 0, 1 or 2 into grpBox.Tag, and SaveEmp places that code in its SQL. Save tries an INSERT
''' first and, when the result says the ID already exists, asks before sending an UPDATE keyed on
''' that ID. On success the grid is reloaded and the panel cleared for a new entry.
''' </summary>
Public Class fmInfoEmp
    ''' <summary>
    ''' Each style is named after the status text the grid shows, so OwnerDrawCell can look a style
    ''' up by the cell's own value.
    ''' </summary>
    Private Sub InitGrid()
        fGrid.ShowCursor = True

        fGrid.Styles.Add("재직")
        fGrid.Styles("재직").BackColor = Color.LightBlue
        fGrid.Styles("재직").ForeColor = Color.Black

        fGrid.Styles.Add("휴직")
        fGrid.Styles("휴직").BackColor = Color.LightGreen
        fGrid.Styles("휴직").ForeColor = Color.Black

        fGrid.Styles.Add("퇴사")
        fGrid.Styles("퇴사").BackColor = Color.LightPink
        fGrid.Styles("퇴사").ForeColor = Color.Black

        ' OwnerDraw makes the grid raise OwnerDrawCell for each cell; without it the status
        ' colours are never applied.
        fGrid.DrawMode = C1.Win.C1FlexGrid.DrawModeEnum.OwnerDraw
    End Sub

    Private Sub LoadDataToGrid()
        ' ClearBeforeFill is set in Load, so each call replaces the rows rather than appending to
        ' them.
        Me.사용자TableAdapter.Fill(Me.LightERPDataSet.사용자)
        fGrid.AutoSizeCols()
    End Sub

    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        ' Disposing the form closes it.
        Me.Dispose()
    End Sub

    Private Sub btnNew_Click(sender As System.Object, e As System.EventArgs) Handles btnNew.Click
        If Not UserPermission.P_BASE_INFO_ADD Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' FillDataBox locks the ID box when showing an existing row, because the ID is the key for
        ' updates; a new entry must unlock it.
        txtUserID.Enabled = True

        txtUserName.Text = ""
        txtUserID.Text = ""
        txtUserTel.Text = ""
        txtUserTelExtension.Text = ""
        rdoBtnWorking.Checked = True

        txtUserName.Focus()
    End Sub

    Private Sub rdoBtnWorking_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdoBtnWorking.CheckedChanged
        If rdoBtnWorking.Checked Then
            ' grpBox.Tag carries the status code that SaveEmp writes to EMP_STATUS: 0 here, 1 and
            ' 2 in the two handlers below.
            grpBox.Tag = 0
            Debug.Print(grpBox.Tag)
        End If
    End Sub

    Private Sub rdoBtnWrokSuspend_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdoBtnWrokSuspend.CheckedChanged
        If rdoBtnWrokSuspend.Checked Then
            grpBox.Tag = 1
            Debug.Print(grpBox.Tag)
        End If
    End Sub

    Private Sub rdoBtnWorkRetire_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rdoBtnWorkRetire.CheckedChanged
        If rdoBtnWorkRetire.Checked Then
            grpBox.Tag = 2
            Debug.Print(grpBox.Tag)
        End If
    End Sub

    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click
        Dim bRet As Boolean

        '입력사항 확인
        bRet = InputDataOK()
        If bRet = False Then
            Exit Sub
        End If

        If Not UserPermission.P_BASE_INFO_ADD Then
            MessageBox.Show("권한이 부족합니다. 관리자에게 문의하세요.", "권한 부족", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        If SaveEmp() Then
            ' Setting rdoBtnWorking.Checked when it is already checked raises no event, so the tag
            ' is reset directly as well.
            grpBox.Tag = 0

            LoadDataToGrid()

            txtUserID.Enabled = True
            txtUserName.Text = ""
            txtUserID.Text = ""
            txtUserTel.Text = ""
            txtUserTelExtension.Text = ""
            rdoBtnWorking.Checked = True

            txtUserName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Checks the fields in order (name, then ID, then phone) and stops at the first blank one
    ''' after trimming, showing a message and moving focus there. The extension may be left empty.
    ''' It returns True only when all three are filled.
    ''' </summary>
    Private Function InputDataOK() As Boolean
        InputDataOK = False

        If Trim(txtUserName.Text) = "" Then
            MessageBox.Show("사용자 이름을 입력하세요")
            txtUserName.Focus()
        Else
            If Trim(txtUserID.Text) = "" Then
                MessageBox.Show("사용자 ID를 입력하세요")
                txtUserID.Focus()
            Else
                If Trim(txtUserTel.Text) = "" Then
                    MessageBox.Show("연락처를 입력하세요")
                    txtUserTel.Focus()
                Else
                    InputDataOK = True
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns True only when the INSERT, or the confirmed UPDATE, reports a result of 0. A result
    ''' of -1 shows nothing and returns False. Single quotes in the input are doubled so they stay
    ''' inside the SQL string literals.
    ''' </summary>
    Private Function SaveEmp() As Boolean
        SaveEmp = False
        Dim strSql As String

        strSql = ""
        strSql = strSql & "INSERT INTO TBL_EMP                        " & vbCrLf
        strSql = strSql & "    (                                      " & vbCrLf
        strSql = strSql & "        EMP_NAME                           " & vbCrLf
        strSql = strSql & "       ,EMP_ID                             " & vbCrLf
        strSql = strSql & "       ,EMP_PS                             " & vbCrLf
        strSql = strSql & "       ,EMP_TEL                            " & vbCrLf
        strSql = strSql & "       ,EMP_TEL_EXTENSION                  " & vbCrLf
        strSql = strSql & "       ,EMP_STATUS                         " & vbCrLf
        strSql = strSql & "    )                                      " & vbCrLf
        strSql = strSql & "    VALUES                                 " & vbCrLf
        strSql = strSql & "    (                                      " & vbCrLf
        strSql = strSql & "        '" & Replace(Trim(txtUserName.Text), "'", "''") & "'   " & vbCrLf
        strSql = strSql & "       ,'" & Replace(Trim(txtUserID.Text), "'", "''") & "'     " & vbCrLf
        strSql = strSql & "       ,'1111'                             " & vbCrLf
        strSql = strSql & "       ,'" & Replace(txtUserTel.Text, "'", "''") & "'          " & vbCrLf
        strSql = strSql & "       ,'" & Replace(txtUserTelExtension.Text, "'", "''") & "' " & vbCrLf
        ' The status code goes in unquoted as a number. For example, with "휴직" selected the tag is
        ' 1 and the value is written as ,1.
        strSql = strSql & "       ," & grpBox.Tag & "                 " & vbCrLf
        strSql = strSql & "    );                                     " & vbCrLf

        Select Case RunQryInsert(strSql)
            Case -1
            Case 0
                SaveEmp = True
                Try
                    ' A failure while writing the history entry is ignored, so the save still
                    ' counts as successful and the message still appears.
                    Add_Emp_His(Uid, "사용자 정보 추가", "TBL_EMP", Trim(txtUserName.Text) & " 저장 성공")
                Catch ex As Exception

                End Try
                MessageBox.Show("사용자 정보 저장 성공", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Case 1
                ' A result of 1 means the ID is already registered. Cancel, which is the default
                ' button, leaves SaveEmp False and nothing is changed.
                If (MessageBox.Show("이미 등록된 사용자 ID입니다. 나머지 정보를 업데이트 하시겠습니까?", _
                                "중복데이타 업데이트 확인", MessageBoxButtons.OKCancel, _
                                MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = _
                                System.Windows.Forms.DialogResult.OK) Then

                    strSql = ""
                    strSql = strSql & "UPDATE TBL_EMP                                                   " & vbCrLf
                    strSql = strSql & "    SET                                                          " & vbCrLf
                    strSql = strSql & "        EMP_NAME          = '" & Replace(txtUserName.Text, "'", "''") & "'           " & vbCrLf
                    strSql = strSql & "       ,EMP_TEL           = '" & Replace(txtUserTel.Text, "'", "''") & "'            " & vbCrLf
                    strSql = strSql & "       ,EMP_TEL_EXTENSION = '" & Replace(txtUserTelExtension.Text, "'", "''") & "'   " & vbCrLf
                    strSql = strSql & "       ,EMP_STATUS        =  " & grpBox.Tag & "                  " & vbCrLf
                    strSql = strSql & "WHERE                                                            " & vbCrLf
                    ' The UPDATE changes name, phone, extension and status for the row with this
                    ' ID. The ID and the fixed EMP_PS value are left as they are.
                    strSql = strSql & "    EMP_ID    = '" & Replace(Trim(txtUserID.Text), "'", "''") & "'                         " & vbCrLf
                    Try
                        Select Case RunQryUpdate(strSql)
                            Case -1
                            Case 0
                                SaveEmp = True
                                Try
                                    Add_Emp_His(Uid, "사용자 정보 수정", "TBL_EMP", Trim(txtUserName.Text) & " 수정 성공")
                                Catch ex As Exception

                                End Try
                                MessageBox.Show("사용자 정보 저장 성공", "저장성공", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Case 3
                                MessageBox.Show("입력한 자료의 길이가 지정된 자리수를 초과합니다.")
                        End Select
                    Catch ex As Exception
                        MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
                    End Try
                End If
            Case 3
                MessageBox.Show("입력한 자료의 길이가 지정된 자리수를 초과합니다.")
            Case Else
                MessageBox.Show("오류에 의해 처리가 중지되었습니다.")
        End Select
    End Function

    Private Sub fGrid_AfterRowColChange(sender As System.Object, e As C1.Win.C1FlexGrid.RangeEventArgs) Handles fGrid.AfterRowColChange
        ' Both ranges must be valid, which skips the events raised while the grid is being emptied
        ' or refilled.
        If e.OldRange.IsValid AndAlso e.NewRange.IsValid Then
            FillDataBox()
        End If
    End Sub

    Private Sub fGrid_GotFocus(sender As Object, e As System.EventArgs) Handles fGrid.GotFocus
        FillDataBox()
    End Sub

    Private Sub fGrid_OwnerDrawCell(sender As System.Object, e As C1.Win.C1FlexGrid.OwnerDrawCellEventArgs) Handles fGrid.OwnerDrawCell
        ' Header rows and header columns keep their default style.
        If e.Row < fGrid.Rows.Fixed OrElse e.Col < fGrid.Cols.Fixed Then Exit Sub
        Try
            ' ToString on an empty cell throws. The empty Catch then leaves the default style for
            ' that cell.
            Select Case fGrid(e.Row, e.Col).ToString
                Case "재직"
                    e.Style = fGrid.Styles("재직")
                    Exit Sub
                Case "휴직"
                    e.Style = fGrid.Styles("휴직")
                    Exit Sub
                Case "퇴사"
                    e.Style = fGrid.Styles("퇴사")
                    Exit Sub
            End Select
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A count of 1 or less leaves only the header row, so there is no data row to show.
    ''' </summary>
    Private Sub FillDataBox()
        If fGrid.Rows.Count <= 1 Then
            Exit Sub
        End If
        ' Setting a radio button raises its CheckedChanged handler, which updates grpBox.Tag. An
        ' unknown code clears all three buttons, and the tag keeps its previous value.
        Select Case fGrid.GetData(fGrid.RowSel, "상태코드")
            Case 0
                rdoBtnWorking.Checked = True
            Case 1
                rdoBtnWrokSuspend.Checked = True
            Case 2
                rdoBtnWorkRetire.Checked = True
            Case Else
                rdoBtnWorking.Checked = False
                rdoBtnWrokSuspend.Checked = False
                rdoBtnWorkRetire.Checked = False
        End Select

        txtUserName.Text = fGrid.GetData(fGrid.RowSel, "사용자명")
        txtUserID.Enabled = False
        txtUserID.Text = fGrid.GetData(fGrid.RowSel, "사용자ID")
        txtUserTel.Text = fGrid.GetData(fGrid.RowSel, "연락처")
        txtUserTelExtension.Text = fGrid.GetData(fGrid.RowSel, "내선")
    End Sub

    Private Sub fmInfoEmp_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' The tag is set before the grid loads because FillDataBox may leave it unchanged when the
        ' status code is unknown. Load runs before Shown, so the connection string is already in
        ' place for the fill.
        grpBox.Tag = 0
        InitGrid()
        LoadDataToGrid()
        FillDataBox()
    End Sub

    Private Sub txtUserID_GotFocus(sender As Object, e As System.EventArgs) Handles txtUserID.GotFocus
        ' Switches the input method to alphabetic mode so user IDs are typed in Latin characters.
        ' KeyDown applies it again in case it was changed while the box had focus.
        txtUserID.ImeMode = Windows.Forms.ImeMode.Alpha
    End Sub
    Private Sub txtUserID_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtUserID.KeyDown
        If txtUserID.ImeMode <> Windows.Forms.ImeMode.Alpha Then
            txtUserID.ImeMode = Windows.Forms.ImeMode.Alpha
        End If
    End Sub
    ''' <summary>
    ''' One handler is shared by all entry controls. Enter moves focus to the next control in tab
    ''' order, and marking the key as handled stops the default Enter behaviour.
    ''' </summary>
    Private Sub txtUserID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                        Handles txtUserName.KeyPress, txtUserID.KeyPress, txtUserTel.KeyPress, txtUserTelExtension.KeyPress, _
                                    rdoBtnWorkRetire.KeyPress, rdoBtnWrokSuspend.KeyPress, rdoBtnWorking.KeyPress

        If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then
            e.Handled = True
            SelectNextControl(ActiveControl, True, True, True, True)
        End If
    End Sub

    Private Sub fmInfoEmp_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' Font name and size come from the registry, with 굴림 and 9 as defaults. A stored size that
        ' is not a number makes CSng throw.
        fGrid.Font = New Font(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTNAME", "굴림"), _
                      CSng(Reg_Get_Value("SOFTWARE", REGKEY_APPNAME, "REPORT_GRID_FONTSIZE", CStr(9))))

        Me.사용자TableAdapter.Connection.ConnectionString = SqlConnectString.ConnectionString
        Me.사용자TableAdapter.ClearBeforeFill = True
    End Sub

    Private Sub fGrid_AfterSort(sender As Object, e As C1.Win.C1FlexGrid.SortColEventArgs) Handles fGrid.AfterSort
        ' Sorting changes which record sits at RowSel, so the panel is refreshed to match it.
        FillDataBox()
    End Sub
End Class
